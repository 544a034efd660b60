''' <summary>
''' Help window that switches between a how-to-play page of notes and a keys page, and has a link
''' label that opens a fixed web address in the default handler. The toggle button's own caption
''' records which page is showing, so no separate flag is kept.
''' </summary>
Public Class Form4

    Private Sub LblCanal_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblCanal.LinkClicked
        ' Set before the launch attempt, so the link shows as visited even when opening fails.
        LblCanal.LinkVisited = True
        Try
            ' Any failure to start a handler for the address lands in the Catch and shows a
            ' critical message box instead of an unhandled exception.
            System.Diagnostics.Process.Start("https://www.videochannel.example/creator")
        Catch ex As System.Exception
            MsgBox("Error. No se encuentra dirección", MsgBoxStyle.Critical, "CreaTetris 2")
        End Try
    End Sub

    Private Sub LblCanal_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCanal.MouseEnter
        LblCanal.LinkColor = Color.Yellow
    End Sub

    Private Sub LblCanal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LblCanal.MouseLeave
        LblCanal.LinkColor = Color.LightSkyBlue
    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the visited state so a reopened instance of this form starts with an unvisited
        ' link.
        LblCanal.LinkVisited = False
    End Sub

    Private Sub BtnOpcion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpcion.Click
        ' The caption names the page the button switches to: "Teclas" means the notes are showing,
        ' so show the keys and relabel the button for going back.
        If BtnOpcion.Text = "Teclas" Then
            Me.Text = "Teclas"
            BtnOpcion.Text = "Como jugar"
            LblNota1.Visible = False
            LblNota2.Visible = False
            LblNota3.Visible = False
            PicTeclas.Visible = True
            LblTeclado.Visible = True
        Else
            Me.Text = "Como jugar"
            BtnOpcion.Text = "Teclas"
            LblNota1.Visible = True
            LblNota2.Visible = True
            LblNota3.Visible = True
            PicTeclas.Visible = False
            LblTeclado.Visible = False
        End If
    End Sub

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        Me.Close()
    End Sub

End Class

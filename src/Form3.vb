''' <summary>
''' Lets the user spell a three-character name by cycling each position through a 40-symbol
''' alphabet. Up and Down move one shared index that wraps at both ends, and write the symbol into
''' the label chosen by the current step. Ok moves to the next step, shifts the border highlight and
''' resets the index; it closes the form after the third position. While the form is open, a timer
''' sets a music file on Form2's player, and closing the form stops the timer and, when music is on,
''' that player.
''' </summary>
Public Class Form3
    '------------------------------ LETRAS DE NOMBRES
    Private NombreI() As String = New String() _
    {"_", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", _
     "L", "M", "N", "Ñ", "O", "P", "Q", "R", "S", "T", "U", "V", _
     "W", "X", "Y", "Z", "0", "1", "2", "3", "4", "5", "6", "7", _
     "8", "9", " ", "."}
    ''' <summary>
    ''' Shared by all three positions and kept in 0..39 by the wraps in BtnUp and BtnDown.
    ''' </summary>
    Private ContaNom As Short
    ''' <summary>
    ''' Step 1, 2 or 3 picks LblN1, LblN2 or LblN3; step 4 closes the form.
    ''' </summary>
    Private Paso As Byte
    Private Conta As Short

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TmrLapsus.Enabled = False
        If SoMU = True Then
            Form2.ocxMJuego.Ctlcontrols.stop()
        End If
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ContaNom = 0
        Paso = 1
        Conta = 0
        LblN1.Text = NombreI(ContaNom)
        LblN2.Text = NombreI(ContaNom)
        LblN3.Text = NombreI(ContaNom)
        TmrLapsus.Enabled = True
    End Sub

    Private Sub BtnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUp.Click
        ContaNom += 1
        ' Wraps forward, so 39 plus 1 gives 40 and becomes 0 ("_").
        If ContaNom = 40 Then ContaNom = 0
        If Paso = 1 Then LblN1.Text = NombreI(ContaNom)
        If Paso = 2 Then LblN2.Text = NombreI(ContaNom)
        If Paso = 3 Then LblN3.Text = NombreI(ContaNom)
    End Sub

    Private Sub BtnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDown.Click
        ContaNom -= 1
        ' Wraps backward, so 0 minus 1 gives -1 and becomes 39 (".").
        If ContaNom = -1 Then ContaNom = 39
        If Paso = 1 Then LblN1.Text = NombreI(ContaNom)
        If Paso = 2 Then LblN2.Text = NombreI(ContaNom)
        If Paso = 3 Then LblN3.Text = NombreI(ContaNom)
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If SoFX = True Then My.Computer.Audio.Play(My.Resources.BotonOk, AudioPlayMode.Background)
        Paso += 1
        If Paso = 2 Then
            LblN1.BorderStyle = BorderStyle.None
            LblN2.BorderStyle = BorderStyle.FixedSingle
            ' Only the index resets; the new label keeps "_" from Load until Up or Down is
            ' pressed.
            ContaNom = 0
        End If
        If Paso = 3 Then
            LblN2.BorderStyle = BorderStyle.None
            LblN3.BorderStyle = BorderStyle.FixedSingle
            ContaNom = 0
        End If
        If Paso = 4 Then
            LblN3.BorderStyle = BorderStyle.None
            LblN1.BorderStyle = BorderStyle.FixedSingle
            Me.Close()
        End If
    End Sub
    Private Sub TmrLapsus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrLapsus.Tick
        Conta += 1
        ' Conta runs 0..42, so the music branch repeats every 43 ticks, not only once.
        If Conta = 43 Then Conta = 0
        If Conta = 3 Then ' Con Conta en 3 "Inicio Musica"
            If SoMU = True And MC = 1 Then
                Form2.ocxMJuego.URL = "Music\Clasi1.mid"
            End If
            If SoMU = True And MC = 2 Then
                Form2.ocxMJuego.URL = "Music\Clasi2.mid"
            End If
        End If
    End Sub
End Class

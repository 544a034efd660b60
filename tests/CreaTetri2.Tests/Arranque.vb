''' <summary>
''' Checks the first start: creating the main form through the application's protected
''' OnCreateMainForm must give My.Forms' Form1. Once it is shown, the new score file must hold the
''' default table, and all 24 position labels must show it. A Form1 shown later must read its rows
''' from the file again.
''' </summary>
Public Class Arranque
    <Fact>
    Sub ElPrimerArranqueEscribeLaTablaYElSiguienteLaLee()
        EnHilo(Sub()
                   Dim app As Object = CreaTetri2.My.MyProject.Application
                   Protegido(app.GetType(), "OnCreateMainForm").Invoke(app, Nothing)
                   Dim principal As Form1 = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
                   Assert.Same(Formularios.Form1, principal)
                   principal.Show()
                   ' 24 rows of 4 + 4 + 2 bytes and three initials, "ÑÑÑ" taking three bytes more.
                   Assert.Equal(24 * 14 + 3, New IO.FileInfo(Application.StartupPath + "\CreaTetri2.dat").Length)
                   Assert.Equal(" 0005       02        01       AAA", principal.LblPos1.Text)
                   Assert.Equal(" 0001      0001       01       ZZZ", principal.LblPos24.Text)
                   For i As Integer = 1 To 24
                       Assert.EndsWith(Ini(i - 1), principal.Controls.Find("LblPos" & i, True)(0).Text)
                   Next
                   principal.Close()

                   ' Row 24 is written to the file and then cleared in memory, so the label can
                   ' show XYZ only if Form1 reads the file when it opens.
                   Ini(23) = "XYZ" : APuntos(23) = 3
                   Crear_ArchivoScore()
                   Ini(23) = "" : APuntos(23) = 0
                   Formularios.Form1.Show()
                   Assert.Equal(" 0003      0001       01       XYZ", Formularios.Form1.LblPos24.Text)
               End Sub)
    End Sub
End Class

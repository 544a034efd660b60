''' <summary>
''' Covers the high-score table: Module1's parallel arrays APuntos, ALineas, Vel and Ini, the binary
''' file CreaTetri2.dat, and how a finished game enters a record. Filas seeds rows with recognisable
''' values, Iniciales answers the initials form, and Terminar clears chosen rows and then ends the
''' game. With these, each test checks where a record lands, what the file holds, what is read back,
''' and what happens when the file is cut short.
''' </summary>
Public Class Puntuaciones
    ''' <summary>
    ''' Seeds rows desde to hasta. Each row takes its points from puntos by offset, lines and speed
    ''' equal to the row index, and initials "R" plus the index. For example, Filas(8, 15, p) puts
    ''' p(0) in row 8 with initials R8.
    ''' </summary>
    Private Shared Sub Filas(ByVal desde As Integer, ByVal hasta As Integer, ByVal puntos() As Integer)
        For i As Integer = desde To hasta
            APuntos(i) = puntos(i - desde) : ALineas(i) = i : Vel(i) = i : Ini(i) = "R" & i
        Next
    End Sub

    <Fact>
    Sub UnArchivoCortadoAvisaYLasFilasLeidasAntesQuedan()
        EnHilo(Sub()
                   Filas(0, 23, Enumerable.Range(100, 24).ToArray())
                   Crear_ArchivoScore()
                   ' Each row takes 4 + 4 + 2 + 1 + 2 bytes with two initials: cut after two rows.
                   Using archivo As IO.FileStream = IO.File.Open(Application.StartupPath + "\CreaTetri2.dat", IO.FileMode.Open)
                       ' Two whole 13-byte rows are left, so reading must fail partway through the
                       ' third row.
                       archivo.SetLength(2 * 13)
                   End Using
                   ' The arrays are cleared first, so any non-zero points shown afterwards came
                   ' from the file.
                   Filas(0, 23, New Integer(23) {})
                   Dim aviso As Form = Nothing
                   AlAbrir(Sub(f)
                               aviso = f
                               f.Close()
                           End Sub)
                   Formularios.Form1.Show()
                   Assert.Equal("CreaTetris 2. ERROR", aviso.Text)
                   ' Index 1 was read before the cut and keeps 101 points. Index 2 lies past the
                   ' cut and keeps what Filas left in memory: zero points, lines and speed 2,
                   ' initials R2.
                   Assert.Equal(" 0101       01        01       R1", Formularios.Form1.LblPos2.Text)
                   Assert.Equal(" 0000       02        02       R2", Formularios.Form1.LblPos3.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Answers Form3 as a user does: Down from the first character wraps to the last ("."), Up
    ''' wraps back to "_" and goes on to "A"; OK moves to the next initial and closes after the
    ''' third. Its music timer is ticked three times first.
    ''' </summary>
    Private Shared Sub Iniciales(ByVal f As Form)
        Dim f3 As Form3 = f
        For i As Integer = 1 To 3
            Tic(f3.TmrLapsus)
        Next
        ' Down on the first character gives "." and two Ups go through "_" to "A". Two Ups then
        ' give "B" and one Down gives ".", so the initials entered are "AB.".
        f3.BtnDown.PerformClick()
        Assert.Equal(".", f3.LblN1.Text)
        f3.BtnUp.PerformClick() : f3.BtnUp.PerformClick()
        f3.BtnOk.PerformClick()
        f3.BtnUp.PerformClick() : f3.BtnUp.PerformClick()
        f3.BtnOk.PerformClick()
        f3.BtnDown.PerformClick()
        f3.BtnOk.PerformClick()
    End Sub

    ''' <summary>
    ''' Clears the given full rows with one piece, then ends the game: a settled cell at the spawn
    ''' cell stops the next piece from entering.
    ''' </summary>
    Private Shared Sub Terminar(ByVal b As Form2, ByVal ParamArray llenas() As Integer)
        ' The full rows are tagged before the lock, so the lock clears them and scores.
        Vaciar(b, llenas)
        Soltar(b)
        ' Three Downs move the new piece off the top rows before the cell at column COLU \ 2, row
        ' 1 is settled. That cell then blocks the next piece rather than the current one.
        Tecla(b, Keys.Down, Keys.Down, Keys.Down)
        Celdas(b)(COLU \ 2, 1).Tag = 0
        Soltar(b)
        ' Game over must show PicGOver and stop the timer.
        Assert.True(b.PicGOver.Visible)
        Assert.False(b.TmrTetri.Enabled)
    End Sub

    <Fact>
    Sub UnRecordPideInicialesYEntraOrdenadoEnSuBloqueYEnElArchivo()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             ' In Lineas, four rows cleared by one piece score 12, so the record
                             ' belongs between 15 and 10 in this eight-row block.
                             Filas(8, 15, {20, 15, 10, 5, 0, 0, 0, 0})
                             Dim tono As String = Nothing
                             ' tono keeps the game player's track as it stands while Form3 asks
                             ' for the initials.
                             AlAbrir(Sub(f)
                                         Iniciales(f)
                                         tono = b.ocxMJuego.URL
                                     End Sub)
                             Terminar(b, FILA - 4, FILA - 3, FILA - 2, FILA - 1)
                             Assert.Equal(1, MC)
                             Assert.Equal("Music\Clasi1.mid", tono)
                         End Sub)
                   ' 12 points went in third, and the rows below moved down whole.
                   Dim esperado As String = "20 8 8 R8|15 9 9 R9|12 4 2 AB.|10 10 10 R10|5 11 11 R11|0 12 12 R12|0 13 13 R13|0 14 14 R14"
                   ' Reads rows 8 to 15 as points, lines, speed and initials, with rows joined by
                   ' "|".
                   Dim bloque = Function() String.Join("|", Enumerable.Range(8, 8).Select(Function(i) APuntos(i) & " " & ALineas(i) & " " & Vel(i) & " " & Ini(i)))
                   Assert.Equal(esperado, bloque())
                   Assert.Equal(" 0012      0004       02       AB.", Formularios.Form1.LblPos11.Text)
                   ' The block is cleared and the file read again; it must give the same rows, so
                   ' the record was written in its sorted place.
                   Filas(8, 15, New Integer(7) {})
                   Leer_ArchivoScore()
                   Assert.Equal(esperado, bloque())
               End Sub)
    End Sub

    <Fact>
    Sub ElClasicoGuardaLaPantallaConMusicaDePrimeroYTodasNoGuarda()
        EnHilo(Sub()
                   Dim tono As String = Nothing
                   Jugar(Function(f1) f1.MnuJuegosClasico,
                         Sub(b)
                             ' Clasico waits for Intro before each screen. Intro restarts the
                             ' timer, which is stopped again so that the test moves the piece.
                             Intro(b)
                             b.TmrTetri.Enabled = False
                             ' Rows 0 to 7 are zeroed, so any score enters first in this block.
                             Filas(0, 7, New Integer(7) {})
                             AlAbrir(Sub(f)
                                         Iniciales(f)
                                         tono = b.ocxMJuego.URL
                                     End Sub)
                             Terminar(b, FILA - 2, FILA - 1)
                         End Sub)
                   Assert.Equal(2, MC)
                   Assert.Equal("Music\Clasi2.mid", tono)
                   ' Two lines on screen 1: the row keeps the screen.
                   Assert.Equal("4 1 1 AB.", APuntos(0) & " " & ALineas(0) & " " & Vel(0) & " " & Ini(0))

                   ' Todas must open no initials form. After game over, events are pumped for one
                   ' second and no modal form may appear.
                   Dim abierto As Form = Nothing
                   Jugar(Function(f1) f1.MnuJuegosTodas,
                         Sub(b)
                             Filas(0, 23, New Integer(23) {})
                             AlAbrir(Sub(f)
                                         abierto = f
                                         f.Close()
                                     End Sub)
                             Terminar(b, FILA - 1)
                             Dim limite As Date = Now.AddSeconds(1)
                             While Now < limite
                                 Application.DoEvents()
                             End While
                         End Sub)
                   Assert.Null(abierto)
               End Sub)
    End Sub

    <Fact>
    Sub ElArchivoGuardaCadaFilaEnSuOrdenYSeLeeIgual()
        EnHilo(Sub()
                   Filas(0, 23, Enumerable.Range(1000, 24).ToArray())
                   ' Each "Ñ" takes two bytes in BinaryWriter's UTF-8, so this row's string is
                   ' longer than the others. Reading must follow each string's length prefix to
                   ' stay aligned.
                   Ini(5) = "ÑÑÑ"
                   Crear_ArchivoScore()
                   ' The first row must be written as Int32 points, Int32 lines, Int16 speed and
                   ' then the string, that is 1000, 0, 0 and "R0".
                   Using lector As New IO.BinaryReader(IO.File.OpenRead(Application.StartupPath + "\CreaTetri2.dat"))
                       Assert.Equal(1000, lector.ReadInt32())
                       Assert.Equal(0, lector.ReadInt32())
                       Assert.Equal(0S, lector.ReadInt16())
                       Assert.Equal("R0", lector.ReadString())
                   End Using
                   ' The arrays are cleared, so every value checked afterwards was read from the
                   ' file.
                   Filas(0, 23, New Integer(23) {})
                   Ini(5) = ""
                   Leer_ArchivoScore()
                   Assert.Equal(Enumerable.Range(1000, 24), APuntos)
                   Assert.Equal(Enumerable.Range(0, 24), ALineas)
                   Assert.Equal("ÑÑÑ", Ini(5))
                   Assert.Equal("R23", Ini(23))
               End Sub)
    End Sub
End Class

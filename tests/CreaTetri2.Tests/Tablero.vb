''' <summary>
''' Plays the board, Form2, from Form1 with its timer mostly stopped, so each key press or tick is a
''' single step. The tests cover opening a board and refusing one that does not fit, movement,
''' rotation, blocking and fast fall, and the next-piece previews. They also cover line scoring with
''' level and speed, the pieces of each game type, the Clasico screens, the silver cells that come
''' at higher levels, pause, Esc, and music that follows the sound keys and the stack's height.
''' Cells are located by position and read by Tag, where -1 is empty.
''' </summary>
Public Class Tablero
    <Fact>
    Sub JugarAbreElTableroALaIzquierdaYUnoQueNoCabeAvisaYNoSeAbre()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' With 12 columns, 22 rows and size 20, the board must measure 20·12 + 12 by
                   ' 20·25 + 25 pixels. Each cell takes TAM plus a one-pixel gap, and the height
                   ' counts 25 cells for 22 rows.
                   f1.NudColu.Value = 12 : f1.NudFila.Value = 22 : f1.NudTam.Value = 20
                   Dim abierto As Form = Nothing
                   AlAbrir(Sub(f)
                               abierto = f
                               Assert.Equal(New Size(20 * 12 + 12, 20 * 25 + 25), f.ClientSize)
                               ' The board must sit with its right edge on Form1's left edge.
                               Assert.Equal(f.Right, f1.Left)
                               Tecla(f, Keys.Escape)
                           End Sub)
                   f1.MnuInicioJugar.PerformClick()
                   Assert.IsType(Of Form2)(abierto)

                   ' 40 rows of 42 pixels must not fit, so Jugar has to show an error box instead
                   ' of the board.
                   f1.NudFila.Value = 40 : f1.NudTam.Value = 42
                   AlAbrir(Sub(f)
                               abierto = f
                               f.Close()
                           End Sub)
                   f1.MnuInicioJugar.PerformClick()
                   Assert.StartsWith("ERROR. Resolución Area", Aviso(abierto))
               End Sub)
    End Sub

    <Fact>
    Sub LasTeclasMuevenLaPiezaQueSeFijaYDaPasoALaSiguienteDeLaVista()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Dim f1 As Form1 = Formularios.Form1
                             ' The square (piece 4) looks the same in every rotation.
                             While Forma(Pieza(b)) = "0,0 0,1 1,0 1,1"
                                 ' Each square is locked and then cleared away, until a piece
                                 ' whose shape rotation changes comes up.
                                 Soltar(b) : Vaciar(b)
                             End While
                             Dim antes() As String = Pieza(b)
                             ' Down, two Rights and a Left must leave the piece one cell down and
                             ' one cell right.
                             Tecla(b, Keys.Down, Keys.Right, Keys.Right, Keys.Left)
                             Assert.Equal(Mover(antes, 1, 1), Pieza(b))
                             ' Up must change the shape, since squares were skipped. Up followed
                             ' by three R presses must bring the piece back to how it was before
                             ' Up.
                             Tecla(b, Keys.Up)
                             Dim girada() As String = Pieza(b)
                             Assert.NotEqual(Forma(antes), Forma(girada))
                             Tecla(b, Keys.R, Keys.R, Keys.R)
                             Assert.Equal(Mover(antes, 1, 1), Pieza(b))

                             ' A settled cell beside the piece stops it.
                             Dim derecha As String = Pieza(b).OrderBy(Function(c) CInt(c.Split(","c)(0))).Last()
                             Dim d() As String = derecha.Split(","c)
                             ' d holds strings; adding 1 converts d(0) to a number, so the cell to
                             ' the right is tagged.
                             Celdas(b)(d(0) + 1, d(1)).Tag = 0
                             antes = Pieza(b)
                             Tecla(b, Keys.Right)
                             Assert.Equal(antes, Pieza(b))
                             ' Vaciar removes the blocking cell again.
                             Vaciar(b)

                             ' Space falls fast on the timer until the piece locks.
                             Dim siguiente As Color, despues As Color
                             ' Both previews are read before the drop: Pic01 to Pic12 show the
                             ' next piece, and Pic13 to Pic24 the one after it.
                             Dim primera As String = Vista(f1, 1, siguiente)
                             Dim segunda As String = Vista(f1, 13, despues)
                             Tecla(b, Keys.Space)
                             ' Space must cut the timer to 20 ms. The real timer then runs until
                             ' any cell is tagged, with 20 seconds as the bound.
                             Assert.Equal(20, b.TmrTetri.Interval)
                             b.TmrTetri.Enabled = True
                             Dim limite As Date = Now.AddSeconds(20)
                             While Marcadas(b) = 0 AndAlso Now < limite
                                 Application.DoEvents()
                             End While
                             b.TmrTetri.Enabled = False
                             ' After the lock the interval must be 850 ms. The cells sharing the
                             ' first tag found form the locked piece, and all four must lie in the
                             ' bottom four rows.
                             Assert.Equal(850, b.TmrTetri.Interval)
                             Assert.Equal(4, Marcadas(b, CInt(Celdas(b).Cast(Of PictureBox).First(Function(p) p.Tag <> -1).Tag)))
                             Assert.True(Celdas(b).Cast(Of PictureBox).Where(Function(p) p.Tag <> -1).All(Function(p) p.Top \ (TAM + 1) >= FILA - 4))

                             ' The next piece comes from the first preview, and the second moves up.
                             Assert.Equal(primera, Forma(Pieza(b)))
                             Assert.Equal(siguiente, Tono(b, Pieza(b)(0)))
                             Dim ahora As Color
                             ' Read again, the first preview must show the shape and colour that
                             ' the second one showed.
                             Assert.Equal(segunda, Vista(f1, 1, ahora))
                             Assert.Equal(despues, ahora)
                         End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub LasLineasLlenasSeBorranYPuntuanSubiendoNivelYVelocidad()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Dim f1 As Form1 = Formularios.Form1
                             Dim puntos As Integer = 0, lineas As Integer = 0
                             ' Clears of 1, 2, 3 and 4 lines must add 1, 4, 7 and 12 points. These
                             ' six clears give 1 + 4 + 7 + 12 + 12 + 12 = 48 points and 18 lines.
                             For Each n As Integer In {1, 2, 3, 4, 4, 4}
                                 Vaciar(b, Enumerable.Range(FILA - n, n).ToArray())
                                 Celdas(b)(0, FILA - n - 1).Tag = 3
                                 Soltar(b)
                                 puntos += {0, 1, 4, 7, 12}(n) : lineas += n
                                 Assert.Equal(Format(puntos, "0000"), f1.LblPuntos.Text)
                                 Assert.Equal(Format(lineas, "0000"), f1.LblLineas.Text)
                                 ' The row above the full ones moved down to the floor.
                                 Assert.Equal(3, Celdas(b)(0, FILA - 1).Tag)
                             Next
                             ' 48 points: level 5, and 650 ms from the next lock on.
                             Assert.Equal("05", f1.LblSpeed.Text)
                             ' An empty board lets one more piece lock without scoring, so the new
                             ' speed can be read after a lock.
                             Vaciar(b)
                             Soltar(b)
                             Assert.Equal(650, b.TmrTetri.Interval)
                         End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Locks 40 pieces on an empty board and tells, of each, its number of cells and its colour
    ''' where that names the piece: "R" the red of piece 1, "D" the dark red of piece 8 and "Y"
    ''' the yellow of pieces 2 and 9. Each new piece has the shape that the first preview showed.
    ''' </summary>
    Private Shared Function Piezas(ByVal juego As Func(Of Form1, ToolStripMenuItem)) As List(Of String)
        Dim r As New List(Of String)
        Jugar(juego, Sub(b)
                         For i As Integer = 1 To 40
                             ' The colour is read from pixel (1,1) of the first cell's image, with
                             ' alpha masked off so that only RGB is compared.
                             Dim c As Integer = Tono(b, Pieza(b)(0)).ToArgb() And &HFFFFFF
                             r.Add(Pieza(b).Length & If(c = &HFF0000, "R", If(c = &H8B0000, "D", If(c = &HFFFF00, "Y", ""))))
                             ' The first preview is read before the lock, so the piece that enters
                             ' next can be compared with it.
                             Dim visto As Color, muestra As String = Vista(Formularios.Form1, 1, visto)
                             Soltar(b) : Vaciar(b)
                             Assert.Equal(muestra, Forma(Pieza(b)))
                         Next
                     End Sub)
        Return r
    End Function

    <Fact>
    Sub CadaTipoDeJuegoSacaSusPiezas()
        EnHilo(Sub()
                   ' Lineas must give only four-cell pieces in red, yellow or another colour. New
                   ' must give 3, 4 or 5 cells with at least one five. Todas must show both fours
                   ' and fives among its 40 pieces.
                   Assert.All(Piezas(Function(f1) f1.MnuJuegosLineas), Sub(p) Assert.Contains(p, {"4R", "4Y", "4"}))
                   Dim nuevas As List(Of String) = Piezas(Function(f1) f1.MnuJuegosNew)
                   Assert.All(nuevas, Sub(p) Assert.Contains(p, {"3", "4D", "4Y", "5"}))
                   Assert.Contains("5", nuevas)
                   Dim todas As List(Of String) = Piezas(Function(f1) f1.MnuJuegosTodas)
                   Assert.Contains("5", todas) : Assert.Contains("4", todas)
               End Sub)
    End Sub

    <Fact>
    Sub ElClasicoEsperaIntroEnCadaPantallaYPoneSusObstaculos()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosClasico,
                         Sub(b)
                             ' Screens 1 to 3 ask for 5, 10 and 12 lines. Each waits with its
                             ' message shown and the timer off, and Down must not move the piece
                             ' until Intro.
                             For Each pantalla As Integer() In {({1, 5}), ({2, 10}), ({3, 12})}
                                 Assert.True(b.GroCla.Visible)
                                 Assert.Equal("PANTALLA " & pantalla(0) & vbCrLf & "REALIZAR " & pantalla(1) & " LÍNEAS", b.LblMensaje.Text)
                                 Assert.Equal(Format(pantalla(0), "00"), Formularios.Form1.LblScreen.Text)
                                 Assert.False(b.TmrTetri.Enabled)
                                 Dim quieta() As String = Pieza(b)
                                 Tecla(b, Keys.Down)
                                 Assert.Equal(quieta, Pieza(b))
                                 Intro(b)
                                 Assert.False(b.GroCla.Visible)
                                 Assert.True(b.TmrTetri.Enabled)
                                 b.TmrTetri.Enabled = False
                                 ' Exactly the asked number of full rows is tagged, so a single
                                 ' lock completes the screen.
                                 Vaciar(b, Enumerable.Range(FILA - pantalla(1), pantalla(1)).ToArray())
                                 Soltar(b)
                             Next
                             ' Screen 4 starts with its columns of blocks at both sides.
                             Assert.Equal("PANTALLA 4" & vbCrLf & "REALIZAR 10 LÍNEAS", b.LblMensaje.Text)
                             Intro(b)
                             ' Screen 4 must start with 16 settled cells: tag 0 in column 0 and
                             ' tag 5 in column 9.
                             Assert.Equal(16, Marcadas(b))
                             Assert.Equal(0, Celdas(b)(0, 22).Tag)
                             Assert.Equal(5, Celdas(b)(9, 15).Tag)
                         End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Drops pieces on a board emptied at each lock but for a settled cell at the bottom left,
    ''' and one in row 7 where alto, until silver cells appear; returns how many pieces locked
    ''' before and how many silver cells came.
    ''' </summary>
    Private Shared Function Plata(ByVal b As Form2, Optional ByVal alto As Boolean = False) As String
        ' Tag 7 marks silver cells. Up to nine locks are tried, each on a board cleared but for
        ' the corner cell, and Soltar stops as soon as a silver cell shows.
        For fijadas As Integer = 0 To 8
            Vaciar(b)
            Celdas(b)(0, FILA - 1).Tag = 0
            If alto Then Celdas(b)(0, 7).Tag = 0
            If Soltar(b, Function() Marcadas(b, 7) > 0) Then Return fijadas & ":" & Marcadas(b, 7)
        Next
        Return "no"
    End Function

    ''' <summary>
    ''' Each pass tags four full rows and locks one piece, which scores 12 points in Lineas.
    ''' </summary>
    Private Shared Sub CuatroLineas(ByVal b As Form2, ByVal veces As Integer)
        For i As Integer = 1 To veces
            Vaciar(b, FILA - 4, FILA - 3, FILA - 2, FILA - 1)
            Soltar(b)
        Next
    End Sub

    <Fact>
    Sub ElCuadraditoGrisYLaBarritaLleganEnSusNivelesYEsperanVariasPiezas()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             ' Six passes score 72 points, for which level 07 is expected.
                             CuatroLineas(b, 6)
                             Assert.Equal("07", Formularios.Form1.LblSpeed.Text)
                             ' With a settled cell in row 7, no silver cell may come within nine
                             ' locks. Without it, one comes before the first lock, in the cell
                             ' above the corner, and the next one after three locks.
                             Assert.Equal("no", Plata(b, alto:=True))
                             Assert.Equal("0:1", Plata(b))
                             Assert.Equal(7, Celdas(b)(0, FILA - 2).Tag)
                             Assert.Equal("3:1", Plata(b))
                             ' Five more passes raise the level to 10. There a bar of nine silver
                             ' cells comes at once, and the next bar after seven locks.
                             CuatroLineas(b, 5)
                             Assert.Equal("10", Formularios.Form1.LblSpeed.Text)
                             Assert.Equal("0:9", Plata(b))
                             ' The bar is the bottom row but for one gap, and the rows above rose.
                             Assert.Equal(9, Enumerable.Range(0, COLU).Count(Function(x) Celdas(b)(x, FILA - 1).Tag = 7))
                             Assert.Equal(0, Celdas(b)(0, FILA - 2).Tag)
                             Assert.Equal("7:9", Plata(b))
                             ' The gap may fall in any column, the last one too.
                             SoFX = False
                             ' Barrita_jodejode is called 200 times directly, with SoFX off,
                             ' collecting the column left empty in the bottom row each time.
                             Dim huecos As New HashSet(Of Integer)
                             For i As Integer = 1 To 200
                                 Protegido(GetType(Form2), "Barrita_jodejode").Invoke(b, Nothing)
                                 huecos.Add(Enumerable.Range(0, COLU).First(Function(x) Celdas(b)(x, FILA - 1).Tag = -1))
                             Next
                             Assert.Contains(COLU - 1, huecos)
                         End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub PPausaYReanudaConElPanelQueCabeEnElTablero()
        EnHilo(Sub()
                   ' Size 30 must use PanelPausa1, and size 12, whose board is narrower, must use
                   ' PanelPausa2. The other panel stays hidden.
                   For Each tam As Integer In {30, 12}
                       Formularios.Form1.Show()
                       ' Ten columns of 12 pixels make a board narrower than 200 pixels.
                       Formularios.Form1.NudTam.Value = tam
                       Jugar(Function(f1) f1.MnuJuegosLineas,
                             Sub(b)
                                 Dim panel As Panel = If(tam = 30, b.PanelPausa1, b.PanelPausa2)
                                 Dim quieta() As String = Pieza(b)
                                 ' After P the Down must not move the piece. A second P must hide
                                 ' the panel, re-enable the timer and let Down move one row.
                                 Tecla(b, Keys.P, Keys.Down)
                                 Assert.True(panel.Visible)
                                 Assert.False(If(tam = 30, b.PanelPausa2, b.PanelPausa1).Visible)
                                 Assert.False(b.TmrTetri.Enabled)
                                 Assert.Equal(quieta, Pieza(b))
                                 Tecla(b, Keys.P, Keys.Down)
                                 Assert.False(panel.Visible)
                                 Assert.True(b.TmrTetri.Enabled)
                                 Assert.Equal(Mover(quieta, 0, 1), Pieza(b))
                                 b.TmrTetri.Enabled = False
                             End Sub)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub EscCierraElTableroYVuelveAlPanelYALaMusicaDelMenu()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Panel5 is chosen before playing. It must be hidden during the game and shown
                   ' again after Esc, while Panel3 stays hidden.
                   f1.MnuInicioPLineas.PerformClick()
                   Dim tablero As Form2 = Nothing
                   Jugar(Function(x) x.MnuJuegosLineas,
                         Sub(b)
                             tablero = b
                             Assert.False(f1.Panel5.Visible)
                             ' The URL is cleared and the timer enabled, so the checks after Esc
                             ' prove that closing stops the timer and starts an intro track.
                             f1.ocxMPresenta.URL = Nothing
                             b.TmrTetri.Enabled = True
                         End Sub)
                   Assert.False(tablero.Visible)
                   Assert.False(tablero.TmrTetri.Enabled)
                   Assert.True(f1.Panel5.Visible)
                   Assert.False(f1.Panel3.Visible)
                   Assert.Matches("^Music\\Inicio[123]\.mid$", f1.ocxMPresenta.URL)
               End Sub)
    End Sub

    <Fact>
    Sub MYNCambianMusicaYEfectosDuranteElJuego()
        EnHilo(Sub()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Dim f1 As Form1 = Formularios.Form1
                             ' M and N toggle music and effects. From the defaults, both on, the
                             ' first pass turns both off and the second turns them back on, with
                             ' Form1's menu items following.
                             For Each activo As Boolean In {False, True}
                                 Tecla(b, Keys.M, Keys.N)
                                 Assert.Equal(activo, SoMU)
                                 Assert.Equal(activo, f1.MnuMusic.Checked)
                                 Assert.Equal("Sonido Música " & If(activo, "ON", "OFF"), f1.MnuMusic.Text)
                                 Assert.Equal(activo, f1.MnuBloque2.Enabled)
                                 Assert.Equal(activo, SoFX)
                                 Assert.Equal("Sonido FX   " & If(activo, "ON", "OFF"), f1.MnuFX.Text)
                                 ' Switched off, the music stops and the next tick starts no track.
                                 Tic(b.TmrTetri)
                                 Assert.Equal(If(activo, "Music\Tetris2.mid", "Music\Tetris1.mid"), b.ocxMJuego.URL)
                             Next
                         End Sub)
                   ' A game begun with the music off starts it on the tick after M.
                   Formularios.Form1.MnuMusic.PerformClick()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Tecla(b, Keys.M)
                             Tic(b.TmrTetri)
                             Assert.Equal("Music\Tetris3.mid", b.ocxMJuego.URL)
                         End Sub)
               End Sub)
    End Sub

    <Fact>
    Sub LaMusicaSigueTrasPararseYCambiaConElPeligro()
        EnHilo(Sub()
                   Formularios.Form1.Show()
                   ' With Bloque3 chosen, the game must start on Tetris11.
                   Formularios.Form1.MnuBloque3.PerformClick()
                   Jugar(Function(f1) f1.MnuJuegosLineas,
                         Sub(b)
                             Assert.Equal("Music\Tetris11.mid", b.ocxMJuego.URL)
                             ' A tick while the track is still playing must keep it.
                             Tic(b.TmrTetri)
                             Assert.Equal("Music\Tetris11.mid", b.ocxMJuego.URL)
                             ' After each stop the next tick starts a new track: Tetris12 with no
                             ' danger, TetrisP1 once a settled cell is in row 7, and TetrisP2 once
                             ' one is in row 4. The cell from the step before stays in place.
                             For Each paso As String() In {({"", "Tetris12"}), ({"0,7", "TetrisP1"}), ({"0,4", "TetrisP2"})}
                                 If paso(0) <> "" Then Celdas(b)(0, paso(0).Split(","c)(1)).Tag = 0
                                 b.ocxMJuego.Ctlcontrols.stop()
                                 Tic(b.TmrTetri)
                                 Assert.Equal("Music\" & paso(1) & ".mid", b.ocxMJuego.URL)
                             Next
                         End Sub)
               End Sub)
    End Sub
End Class

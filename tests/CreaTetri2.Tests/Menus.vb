''' <summary>
''' Drives Form1's menus through PerformClick and checks the state they leave behind. This covers
''' the panel that shows and the items that are checked, the values and limits each game type sets
''' on the board's numeric boxes, and board options seen on an opened board. It also covers the
''' sound switches, seen through Module1's flags and the player's PlayStateChange events, the two
''' views of the help form, the error boxes from the video and channel links, and the exit item.
''' Each test runs inside EnHilo, so it starts with fresh default forms, reset options and no score
''' file.
''' </summary>
Public Class Menus
    <Fact>
    Sub CadaPuntuacionMuestraSoloSuPanelYMarcaSoloSuMenu()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   Dim menus() As ToolStripMenuItem = {f1.MnuAyudaAutor, f1.MnuInicioPClasico, f1.MnuInicioPLineas, f1.MnuInicioPNew}
                   Dim paneles() As Panel = {f1.Panel3, f1.Panel4, f1.Panel5, f1.Panel6}
                   ' Each click must leave exactly one panel visible and one menu checked, the
                   ' pair at the same index. Walking from index 3 down to 0 also shows that the
                   ' choice made before is cleared.
                   For i As Integer = 3 To 0 Step -1
                       menus(i).PerformClick()
                       For j As Integer = 0 To 3
                           Assert.Equal(i = j, paneles(j).Visible)
                           Assert.Equal(i = j, menus(j).Checked)
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub LosJuegosPonenSusLimitesYElClasicoAjustaElTablero()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Values are set away from the Clasico ones first, so the click must visibly
                   ' reset them to 10 columns, 20 rows and size 23.
                   f1.NudColu.Value = 15 : f1.NudFila.Value = 30 : f1.NudTam.Value = 12
                   f1.MnuJuegosClasico.PerformClick()
                   Assert.Equal(1, TipJ)
                   Assert.Equal({10D, 20D, 23D}, {f1.NudColu.Value, f1.NudFila.Value, f1.NudTam.Value})
                   Assert.False(f1.MnuJuegosLineas.Checked)
                   ' TipJ must equal the item's position in the Juegos menu plus one. After each
                   ' click only one game item may stay checked, and the limits must be 20 columns
                   ' and 40 rows, with size no lower than 12.
                   For Each juego As ToolStripMenuItem In {f1.MnuJuegosLineas, f1.MnuJuegosNew, f1.MnuJuegosTodas}
                       juego.PerformClick()
                       Assert.Equal(f1.MnuJuegos.DropDownItems.IndexOf(juego) + 1, TipJ)
                       Assert.Equal({20D, 40D, 12D}, {f1.NudColu.Maximum, f1.NudFila.Maximum, f1.NudTam.Minimum})
                       Assert.Equal(1, f1.MnuJuegos.DropDownItems.Cast(Of ToolStripMenuItem).Count(Function(m) m.Checked))
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub LasOpcionesDelTableroCambianLineaCuadriculaFondoYFormaDeLasPiezas()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Fondo item i must give the board the colour at index i, in the order the
                   ' items are clicked.
                   Dim fondos() As Color = {Color.Black, Color.Silver, Color.Peru, Color.Indigo, Color.DarkKhaki, Color.Pink}
                   For i As Integer = 0 To 5
                       f1.MnuOpcionesFondo.DropDownItems(i).PerformClick()
                       ' The piece sets are clicked by i Mod 5, so the sixth pass (i = 5) uses the
                       ' first set again, whose tags must lie between 0 and 8.
                       f1.MnuOpcionesPiezas.DropDownItems(i Mod 5).PerformClick()
                       ' The line and grid items toggle on every pass, so the board is checked
                       ' against whatever their Checked now reports, not against a fixed value.
                       f1.MnuOpcionesLT.PerformClick()
                       f1.MnuOpcionesC.PerformClick()
                       Assert.Equal(1, f1.MnuOpcionesFondo.DropDownItems.Cast(Of ToolStripMenuItem).Count(Function(m) m.Checked))
                       ' A Lineas board is opened so the chosen options are seen on real cells;
                       ' every cell's border follows the grid item.
                       Jugar(Function(x) x.MnuJuegosLineas,
                             Sub(b)
                                 Assert.Equal(fondos(i), b.BackColor)
                                 Assert.Equal(f1.MnuOpcionesLT.Checked, b.LblLine.Visible)
                                 Assert.All(Celdas(b).Cast(Of PictureBox), Sub(p) Assert.Equal(If(f1.MnuOpcionesC.Checked, BorderStyle.FixedSingle, BorderStyle.None), p.BorderStyle))
                                 ' The locked piece is tagged with an image of the chosen set.
                                 Soltar(b)
                                 ' Tag -1 marks an empty cell. Every settled cell must carry a tag
                                 ' in its set's band of nine: set k gives 9k to 9k + 8, so set 2
                                 ' gives 18 to 26.
                                 Assert.All(Celdas(b).Cast(Of PictureBox).Where(Function(p) p.Tag <> -1), Sub(p) Assert.InRange(CInt(p.Tag), 9 * (i Mod 5), 9 * (i Mod 5) + 8))
                             End Sub)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub LosMenusDeSonidoCambianMusicaBloquesYEfectos()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' parada holds whether the last PlayStateChange reported state 1, the state
                   ' that stop raises.
                   Dim parada As Boolean = False
                   AddHandler f1.ocxMPresenta.PlayStateChange, Sub(s, e) parada = (e.newState = 1)
                   f1.MnuMusic.PerformClick()
                   Assert.True(parada)
                   Assert.Equal({False, False, False}, {SoMU, f1.MnuMusic.Checked, f1.MnuBloque3.Enabled})
                   Assert.Equal("Sonido Música OFF", f1.MnuMusic.Text)
                   ' The URL is cleared so that the next check proves that switching the music on
                   ' sets a fresh intro track rather than leaving an old one. Setting the URL
                   ' raises state 3 and resets parada.
                   f1.ocxMPresenta.URL = Nothing
                   f1.MnuMusic.PerformClick()
                   Assert.Equal({True, True, True}, {SoMU, f1.MnuMusic.Checked, f1.MnuBloque3.Enabled})
                   Assert.Equal("Sonido Música ON", f1.MnuMusic.Text)
                   Assert.Matches("^Music\\Inicio[123]\.mid$", f1.ocxMPresenta.URL)
                   ' The blocks are clicked 2, 1, 0 so that each click changes the choice. Music
                   ' must become six times the item index (12, 6, 0), with only one item checked.
                   For Each bloque As Integer In {2, 1, 0}
                       f1.MnuMusic.DropDownItems(bloque).PerformClick()
                       Assert.Equal(6 * bloque, Music)
                       Assert.Equal(1, f1.MnuMusic.DropDownItems.Cast(Of ToolStripMenuItem).Count(Function(m) m.Checked))
                   Next
                   ' FX starts on, as EnHilo sets it, so the first click turns it off and the
                   ' second turns it back on. The text keeps three spaces before ON or OFF.
                   f1.MnuFX.PerformClick()
                   Assert.False(SoFX)
                   Assert.Equal("Sonido FX   OFF", f1.MnuFX.Text)
                   f1.MnuFX.PerformClick()
                   Assert.True(SoFX)
                   Assert.Equal("Sonido FX   ON", f1.MnuFX.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' The view of Form4 that is showing: "Como jugar" shows the notes, "Teclas" the keys.
    ''' </summary>
    Private Shared Function Vista(ByVal f4 As Form4) As String
        ' The title names the view: all three notes show only under "Como jugar", and the key
        ' picture and its label show only under "Teclas". The button's text must always differ
        ' from the title.
        Assert.Equal(f4.Text = "Como jugar", f4.LblNota2.Visible AndAlso f4.LblNota3.Visible AndAlso f4.LblNota1.Visible)
        Assert.Equal(f4.Text = "Teclas", f4.PicTeclas.Visible AndAlso f4.LblTeclado.Visible)
        Assert.NotEqual(f4.Text, f4.BtnOpcion.Text)
        Return f4.Text
    End Function

    <Fact>
    Sub LaAyudaAbreSuVistaCambiaConElBotonYSeCierra()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Each help menu opens Form4 on its own view. The button must switch to the
                   ' other view and Cerrar must close the form, so the recorded order of views is
                   ' reversed between the two menus.
                   For Each menu As ToolStripMenuItem In {f1.MnuAyudaComo, f1.MnuAyudaTeclas}
                       Dim vistas As New List(Of String)
                       ' The watcher waits for Form4's Load, not for any new modal form, because
                       ' the second menu reopens the same default instance.
                       AlAbrir(Sub(f)
                                   Dim f4 As Form4 = f
                                   Assert.Contains("LÍNEAS", f4.LblNota2.Text.ToUpper())
                                   vistas.Add(Vista(f4))
                                   f4.BtnOpcion.PerformClick()
                                   vistas.Add(Vista(f4))
                                   f4.BtnCerrar.PerformClick()
                               End Sub, Formularios.Form4)
                       menu.PerformClick()
                       Assert.Equal(If(menu Is f1.MnuAyudaComo, {"Como jugar", "Teclas"}, {"Teclas", "Como jugar"}), vistas)
                   Next
               End Sub)
    End Sub

    <Fact>
    Sub ElCanalYElVideoAvisanSiNoSeAbreSuDireccion()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Both the video item and the channel link are expected to fail to open their
                   ' address and show the same error box. anotar records that box's title and
                   ' message, then closes it so the program goes on.
                   Dim avisos As New List(Of String)
                   Dim anotar As Action(Of Form) = Sub(f)
                                                       avisos.Add(f.Text & ": " & Aviso(f))
                                                       f.Close()
                                                   End Sub
                   AlAbrir(anotar)
                   f1.MnuAyudaVideo.PerformClick()
                   ' The channel link lives on Form4. A second watcher therefore waits for the
                   ' Como jugar form, arms anotar for the message box, and fires the link's
                   ' protected OnLinkClicked with its first link.
                   AlAbrir(Sub(f)
                               Dim f4 As Form4 = f
                               AlAbrir(anotar)
                               Protegido(GetType(LinkLabel), "OnLinkClicked").Invoke(f4.LblCanal, {New LinkLabelLinkClickedEventArgs(f4.LblCanal.Links(0))})
                               ' The link must be marked visited even though its address could not
                               ' be opened.
                               Assert.True(f4.LblCanal.LinkVisited)
                               f4.Close()
                           End Sub)
                   f1.MnuAyudaComo.PerformClick()
                   Assert.Equal({"CreaTetris 2: Error. No se encuentra dirección", "CreaTetris 2: Error. No se encuentra dirección"}, avisos)
               End Sub)
    End Sub

    <Fact>
    Sub SalirCierraElPrograma()
        EnHilo(Sub()
                   Dim f1 As Form1 = Formularios.Form1
                   f1.Show()
                   ' Salir must end the program, which shows here as the main form being disposed.
                   f1.MnuInicioSalir.PerformClick()
                   Assert.True(f1.IsDisposed)
               End Sub)
    End Sub
End Class

''' <summary>
''' Acts as the launcher window. On load it sizes and centres itself, picks a default cell size from
''' the screen height, and then either builds default score tables or reads them from
''' CreaTetri2.dat. Its menu handlers store choices in shared variables (TipJ, Fondo, Inc, Music,
''' SoMU, SoFX) and set limits on the numeric spinners. MnuInicioJugar_Click copies the spinners
''' into COLU, FILA and TAM, sizes Form2 to fit, places this form to its right and shows Form2
''' modally. The help items reuse one Form4, switching its labels before each showing.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Sets a 320x500 client area, then centres the window in the primary working area using
        ' the resulting outer Width and Height; integer division keeps the coordinates whole.
        Me.ClientSize = New System.Drawing.Size(320, 500) : Me.SetBounds((Screen.PrimaryScreen.WorkingArea.Width - Width) \ 2,
                                                                         (Screen.PrimaryScreen.WorkingArea.Height - Height) \ 2, Width, Height, BoundsSpecified.All)
        ' Working areas at least 715 pixels tall get 30-pixel cells and smaller ones get 23. The
        ' spinner and TAM are set together so they agree before the player changes anything.
        If Screen.PrimaryScreen.WorkingArea.Height >= 715 Then
            NudTam.Value = 30 : TAM = 30
        Else
            NudTam.Value = 23 : TAM = 23
        End If
        ' Music starts on load only when SoMU is already true.
        If SoMU Then Musica_Inicio()
        ' The score file is looked for beside the executable. When it is absent, three 24-entry
        ' arrays of points, lines and speeds plus 24 placeholder initials are built before
        ' Crear_ArchivoScore is called; otherwise Leer_ArchivoScore is called instead.
        If System.IO.File.Exists(Application.StartupPath & "\CreaTetri2.dat") = False Then
            '==== Crear Archivo con Matrices puntuaciones
            APuntos = New Integer() {5, 4, 3, 2, 1, 0, 0, 0, 8, 7, 6, 5, 4, 3, 2, 1, 8, 7, 6, 5, 4, 3, 2, 1}
            ALineas = New Integer() {2, 1, 1, 1, 1, 1, 1, 1, 8, 7, 6, 5, 4, 3, 2, 1, 8, 7, 6, 5, 4, 3, 2, 1}
            Vel = New Int16() {1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1, 1}
            ' The initials skip I, L and W but include Ñ, which gives exactly 24 entries to line
            ' up with the score arrays.
            Ini = New String() {"AAA", "BBB", "CCC", "DDD", "EEE", "FFF", "GGG", "HHH",
                                "JJJ", "KKK", "MMM", "NNN", "ÑÑÑ", "OOO", "PPP", "QQQ",
                                "RRR", "SSS", "TTT", "UUU", "VVV", "XXX", "YYY", "ZZZ"}
            Crear_ArchivoScore()
        Else
            Leer_ArchivoScore() ' Leer Archivo con matrices puntuaciones
        End If
        ' Runs after either branch, so the score arrays have been filled or read by the time it is
        ' called.
        Asignar_ArrayEtiquetas()
    End Sub

    Private Sub MnuInicioJugar_Click(sender As Object, e As EventArgs) Handles MnuInicioJugar.Click
        '-- inicia variables para crear juego
        COLU = NudColu.Value : FILA = NudFila.Value + 3 : TAM = NudTam.Value
        '-- Calcular Escala   Form1 a la derecha del Form2
        Dim Anch = Me.Width + TAM * COLU + COLU
        ' Anch is this form's width plus the board, with each column taking TAM pixels plus one;
        ' for example, 10 columns at TAM 30 add 310 pixels. FILA already holds three rows more
        ' than the spinner, so a 20-row setting is checked as 23 rows.
        If Anch > Screen.PrimaryScreen.WorkingArea.Width Then
            MsgBox("ERROR. Resolución Area " & Screen.PrimaryScreen.WorkingArea.Width & "x" & Screen.PrimaryScreen.WorkingArea.Height & ". Disminuir Tamaño Pieza o Columnas.")
        Else
            ' Height follows the same per-cell rule: 23 rows at TAM 30 need 713 pixels. This check
            ' runs only when the width fits, so each click shows at most one message.
            If TAM * FILA + FILA > Screen.PrimaryScreen.WorkingArea.Height Then
                MsgBox("ERROR. Resolución Area " & Screen.PrimaryScreen.WorkingArea.Width & "x" & Screen.PrimaryScreen.WorkingArea.Height & ". Disminuir Tamaño Pieza o Filas.")
            Else
                '-- Calcular Escala para visualizar Form1 Form2
                '-- Cambiar tamaño y posición   Form 2 (tablero juego)
                Form2.ClientSize = New System.Drawing.Size((TAM * COLU) + COLU, (TAM * FILA) + FILA)
                Dim AF As Int32
                ' AF is the taller of the two windows, and centring vertically on it keeps both
                ' windows inside the working area.
                If Me.Height > Form2.Height Then
                    AF = Me.Height
                Else
                    AF = Form2.Height
                End If
                ' The two windows are centred horizontally as one unit. This form is then placed
                ' at Form2's left edge plus the board's client width, sharing Form2's top.
                Form2.Location = New Point((Screen.PrimaryScreen.WorkingArea.Width - Form2.Width - Me.Width) \ 2,
                                      (Screen.PrimaryScreen.WorkingArea.Height - AF) \ 2)
                Me.Location = New Point((Form2.Location.X) + TAM * COLU + COLU, Form2.Location.Y)
                ' All four info panels are hidden before the board opens. ShowDialog blocks this
                ' handler until Form2 closes.
                Panel3.Visible = False : Panel4.Visible = False : Panel5.Visible = False : Panel6.Visible = False
                Form2.ShowDialog()
            End If
        End If
    End Sub

    Private Sub MnuInicioPClasico_Click(sender As Object, e As EventArgs) Handles MnuInicioPClasico.Click
        ' Each of the four info items, including MnuAyudaAutor for Panel3, shows exactly one of
        ' Panel3 to Panel6 and checks only its own entry, so they act as a radio group.
        Panel3.Visible = False : Panel4.Visible = True : Panel5.Visible = False : Panel6.Visible = False
        MnuAyudaAutor.Checked = False : MnuInicioPClasico.Checked = True
        MnuInicioPLineas.Checked = False : MnuInicioPNew.Checked = False
    End Sub

    Private Sub MnuInicioPLineas_Click(sender As Object, e As EventArgs) Handles MnuInicioPLineas.Click
        Panel3.Visible = False : Panel4.Visible = False : Panel5.Visible = True : Panel6.Visible = False
        MnuAyudaAutor.Checked = False : MnuInicioPClasico.Checked = False
        MnuInicioPLineas.Checked = True : MnuInicioPNew.Checked = False
    End Sub

    Private Sub MnuInicioPNew_Click(sender As Object, e As EventArgs) Handles MnuInicioPNew.Click
        Panel3.Visible = False : Panel4.Visible = False : Panel5.Visible = False : Panel6.Visible = True
        MnuAyudaAutor.Checked = False : MnuInicioPClasico.Checked = False
        MnuInicioPLineas.Checked = False : MnuInicioPNew.Checked = True
    End Sub

    Private Sub MnuJuegosClasico_Click(sender As Object, e As EventArgs) Handles MnuJuegosClasico.Click
        MnuJuegosLineas.Checked = False : MnuJuegosNew.Checked = False : MnuJuegosTodas.Checked = False
        ' TipJ holds the game type, 1 to 4. The classic type caps the board at 10 columns by 20
        ' rows and requires cells of at least 23 pixels, while the other three allow 20 by 40 with
        ' cells down to 12. Lowering a spinner's Maximum or raising its Minimum pulls its current
        ' value into range.
        MnuJuegosClasico.Checked = True : TipJ = 1
        NudColu.Maximum = 10 : NudFila.Maximum = 20 : NudTam.Minimum = 23
    End Sub

    Private Sub MnuJuegosLineas_Click(sender As Object, e As EventArgs) Handles MnuJuegosLineas.Click
        MnuJuegosClasico.Checked = False : MnuJuegosNew.Checked = False : MnuJuegosTodas.Checked = False
        MnuJuegosLineas.Checked = True : TipJ = 2
        NudColu.Maximum = 20 : NudFila.Maximum = 40 : NudTam.Minimum = 12
    End Sub

    Private Sub MnuJuegosNew_Click(sender As Object, e As EventArgs) Handles MnuJuegosNew.Click
        MnuJuegosClasico.Checked = False : MnuJuegosLineas.Checked = False : MnuJuegosTodas.Checked = False
        MnuJuegosNew.Checked = True : TipJ = 3
        NudColu.Maximum = 20 : NudFila.Maximum = 40 : NudTam.Minimum = 12
    End Sub

    Private Sub MnuJuegosTodas_Click(sender As Object, e As EventArgs) Handles MnuJuegosTodas.Click
        MnuJuegosClasico.Checked = False : MnuJuegosLineas.Checked = False : MnuJuegosNew.Checked = False
        MnuJuegosTodas.Checked = True : TipJ = 4
        NudColu.Maximum = 20 : NudFila.Maximum = 40 : NudTam.Minimum = 12
    End Sub

    Private Sub MnuOpcionesLT_Click(sender As Object, e As EventArgs) Handles MnuOpcionesLT.Click
        ' This option is kept only in the item's Checked state; no variable is set here.
        MnuOpcionesLT.Checked = Not (MnuOpcionesLT.Checked)
    End Sub

    Private Sub MnuOpcionesC_Click(sender As Object, e As EventArgs) Handles MnuOpcionesC.Click
        MnuOpcionesC.Checked = Not (MnuOpcionesC.Checked)
    End Sub

    Private Sub MnuColor1_Click(sender As Object, e As EventArgs) Handles MnuColor1.Click, MnuColor2.Click, MnuColor3.Click, MnuColor4.Click, MnuColor5.Click, MnuColor6.Click
        MnuColor1.Checked = False : MnuColor2.Checked = False : MnuColor3.Checked = False
        MnuColor4.Checked = False : MnuColor5.Checked = False : MnuColor6.Checked = False
        ' One handler serves all six colour items. sender is late-bound, so Checked and Tag are
        ' resolved at run time, and Fondo takes the clicked item's Tag.
        sender.Checked = True : Fondo = sender.Tag
    End Sub

    Private Sub MnuForma1_Click(sender As Object, e As EventArgs) Handles MnuForma1.Click, MnuForma2.Click, MnuForma3.Click, MnuForma4.Click, MnuForma5.Click
        MnuForma1.Checked = False : MnuForma2.Checked = False : MnuForma3.Checked = False : MnuForma4.Checked = False : MnuForma5.Checked = False
        sender.Checked = True
        ' Inc steps by 9 per shape item, from 0 for the first to 36 for the fifth. All items were
        ' cleared first, so only the clicked one matches.
        If MnuForma1.Checked Then Inc = 0
        If MnuForma2.Checked Then Inc = 9
        If MnuForma3.Checked Then Inc = 18
        If MnuForma4.Checked Then Inc = 27
        If MnuForma5.Checked Then Inc = 36
    End Sub

    Private Sub MnuMusic_Click(sender As Object, e As EventArgs) Handles MnuMusic.Click
        MnuMusic.Checked = Not (MnuMusic.Checked)
        ' Turning music on picks a random start track and enables the three block choices. Turning
        ' it off stops the player and disables them, leaving Music unchanged.
        If MnuMusic.Checked Then
            Musica_Inicio() : MnuMusic.Text = "Sonido Música ON" : SoMU = True
            MnuBloque1.Enabled = True : MnuBloque2.Enabled = True : MnuBloque3.Enabled = True
        Else
            ocxMPresenta.Ctlcontrols.stop() : MnuMusic.Text = "Sonido Música OFF" : SoMU = False
            MnuBloque1.Enabled = False : MnuBloque2.Enabled = False : MnuBloque3.Enabled = False
        End If
    End Sub

    Private Sub MnuBloque1_Click(sender As Object, e As EventArgs) Handles MnuBloque1.Click
        ' The block choices set Music to offsets 6 apart: 0, 6 or 12.
        MnuBloque1.Checked = True : MnuBloque2.Checked = False : MnuBloque3.Checked = False : Music = 0
    End Sub

    Private Sub MnuBloque2_Click(sender As Object, e As EventArgs) Handles MnuBloque2.Click
        MnuBloque1.Checked = False : MnuBloque2.Checked = True : MnuBloque3.Checked = False : Music = 6
    End Sub

    Private Sub MnuBloque3_Click(sender As Object, e As EventArgs) Handles MnuBloque3.Click
        MnuBloque1.Checked = False : MnuBloque2.Checked = False : MnuBloque3.Checked = True : Music = 12
    End Sub

    Sub MnuFX_Click(sender As Object, e As EventArgs) Handles MnuFX.Click
        MnuFX.Checked = Not (MnuFX.Checked)
        If MnuFX.Checked Then
            MnuFX.Text = "Sonido FX   ON" : SoFX = True
        Else
            MnuFX.Text = "Sonido FX   OFF" : SoFX = False
        End If
    End Sub

    Private Sub MnuAyudaAutor_Click(sender As Object, e As EventArgs) Handles MnuAyudaAutor.Click
        Panel3.Visible = True : Panel4.Visible = False : Panel5.Visible = False : Panel6.Visible = False
        MnuAyudaAutor.Checked = True : MnuInicioPClasico.Checked = False
        MnuInicioPLineas.Checked = False : MnuInicioPNew.Checked = False
    End Sub

    Private Sub MnuAyudaComo_Click(sender As Object, e As EventArgs) Handles MnuAyudaComo.Click
        ' Form4 is shared by both help topics. This item shows the three notes and hides the key
        ' picture and keyboard label, and BtnOpcion is labelled with the other topic.
        Form4.Text = "Como jugar" : Form4.BtnOpcion.Text = "Teclas" : Form4.LblNota1.Visible = True
        Form4.LblNota2.Visible = True : Form4.LblNota3.Visible = True
        Form4.PicTeclas.Visible = False : Form4.LblTeclado.Visible = False
        Form4.ShowDialog()
    End Sub

    Private Sub MnuAyudaTeclas_Click(sender As Object, e As EventArgs) Handles MnuAyudaTeclas.Click
        Form4.Text = "Teclas" : Form4.BtnOpcion.Text = "Como jugar" : Form4.LblNota1.Visible = False
        Form4.LblNota2.Visible = False : Form4.LblNota3.Visible = False
        Form4.PicTeclas.Visible = True : Form4.LblTeclado.Visible = True
        Form4.ShowDialog()
    End Sub

    Private Sub MnuAyudaVideo_Click(sender As Object, e As EventArgs) Handles MnuAyudaVideo.Click
        ' Any exception from Process.Start is turned into an error box instead of leaving the
        ' handler.
        Try
            Process.Start("https://www.youtube.com/watch?v=VIDEO_ID")
        Catch ex As Exception
            MsgBox("Error. No se encuentra dirección", MsgBoxStyle.Critical, "CreaTetris 2")
        End Try
    End Sub

    Sub Musica_Inicio()
        ' Rnd returns a value in [0,1), so Int(3 * Rnd()) + 1 is 1, 2 or 3; for example, 0.7 gives
        ' Int(2.1) + 1 = 3. Randomize reseeds before each pick.
        Dim Num As Int16 : Randomize() : Num = Int(3 * Rnd()) + 1
        If Num = 1 Then ocxMPresenta.URL = "Music\Inicio1.mid"
        If Num = 2 Then ocxMPresenta.URL = "Music\Inicio2.mid"
        If Num = 3 Then ocxMPresenta.URL = "Music\Inicio3.mid"
    End Sub

    Private Sub MnuInicioSalir_Click(sender As Object, e As EventArgs) Handles MnuInicioSalir.Click
        Me.Close()
    End Sub

End Class

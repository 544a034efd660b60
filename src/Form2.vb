''' <summary>
''' Runs a falling-block game on a grid of picture boxes. Form2_Load builds the grid, then either
''' starts play at once or, in mode TipJ = 1, shows a screen message that Enter dismisses. The timer
''' never moves a piece itself: each tick sends a Down keystroke, so timed drops, arrow moves and
''' rotation all go through Form2_KeyDown. That handler erases the piece, changes CX, CY or RT,
''' redraws through Pieza_Poner, Pinta_Pieza and Colisiones, and rolls back to CXA, CYA and RT2 when
''' SWC or SWT is raised. Landed blocks exist only in each cell's Tag, with -1 for empty, while the
''' falling piece exists only in cell images; on landing, tags are written, full rows are scored by
''' Tablero_Lineas, the queued piece spawns, and in mode 1 the line count can advance Scr to a
''' preset screen. An occupied spawn cell ends the game and may store a high score in the shared
''' arrays.
''' </summary>
Public Class Form2
    ''' <summary>
    ''' Board cells indexed as (column, row). A cell's Tag holds the image index of a landed block
    ''' or -1 when empty. The falling piece is drawn only through Image and never written to Tag, so
    ''' collision checks ignore the piece's own cells.
    ''' </summary>
    Dim Tabla(,) As PictureBox
    ''' <summary>
    ''' Position of the piece's anchor cell; the offsets from PiezaM(NumP, RT) are added to it to
    ''' reach the piece's other cells.
    ''' </summary>
    Dim CX, CY As Integer 'BloqueX, BloqueY
    ''' <summary>
    ''' Copied from CX and CY at the start of every key handled while GO is True, so a move that
    ''' collides can be undone in one step.
    ''' </summary>
    Dim CXA, CYA As Integer 'BloqueX, BloqueY ANTES del cambio del Timer
    ''' <summary>
    ''' RT cycles from 1 to 4 and selects the rotation passed to PiezaM; RT2 is its saved value for
    ''' rollback.
    ''' </summary>
    Dim RT, RT2 As Byte 'Rotación (CXA y RT2 Cambios antes Timer)
    ''' <summary>
    ''' Image index used by Cuadrado, the preview routines and landing tags; -1 makes Cuadrado
    ''' erase. Many routines overwrite it (Tablero_Pintar leaves it at the last tag painted), so
    ''' Asociar_Color(NumP) runs again before the piece is drawn.
    ''' </summary>
    Dim COL As Int16 'COLOR del papelón
    ''' <summary>
    ''' 0 means no piece is falling, which makes the next Pieza_Poner call promote the queued
    ''' pieces.
    ''' </summary>
    Dim NumP As Integer 'NUMERO Pieza
    Dim NumS As Integer 'NUMERO Siguien 
    Dim NumSS As Integer 'NUMERO SgteSgte
    ''' <summary>
    ''' Piece movement is ignored while this is False, but M, N, P and Escape are still handled.
    ''' </summary>
    Dim GO As Boolean 'JUEGO EN MARCHA (False en pausa, mensaje o GAME OVER)
    ''' <summary>
    ''' Raised by Colisiones when a cell would leave the sides or top, or would hit a landed block
    ''' on a sideways or rotating move. Form2_KeyDown clears it before each redraw.
    ''' </summary>
    Dim SWC As Boolean 'SWITCH lateral
    ''' <summary>
    ''' Raised by Colisiones when a cell would pass the bottom row or hit a landed block on a Down
    ''' move; Form2_KeyDown treats it as the piece landing.
    ''' </summary>
    Dim SWT As Boolean 'SWITCH TOPE
    ''' <summary>
    ''' Letter of the last move (D, I, A or R). Colisiones reads it to tell a landing, which needs
    ''' A, from a blocked side or rotation move.
    ''' </summary>
    Dim Te As Char = "" 'SWITCH
    ''' <summary>
    ''' True while a game song is playing; the timer starts a new song when it is False, and
    ''' ocxMJuego_PlayStateChange clears it.
    ''' </summary>
    Dim SWMusi As Boolean 'MUSICA 
    ''' <summary>
    ''' 0 lets Cuadradito_jodejode drop a block. The call sets it to 1, each landing adds one, and
    ''' at 4 it returns to 0, so three landings pass before the next drop.
    ''' </summary>
    Dim CuP As Byte                    'Cuadradito PUNTOS
    ''' <summary>
    ''' Same cycle for Barrita_jodejode, except that it returns to 0 at 8, so seven landings pass
    ''' between rising rows.
    ''' </summary>
    Dim Bar As Byte
    ''' <summary>
    ''' Enter in Form2_KeyPress acts only while this is True. Ganas_Pantalla sets it and the Enter
    ''' handler clears it.
    ''' </summary>
    Dim Men As Boolean    'Permite mensaje nuevo nivel (Pantallas)
    ''' <summary>
    ''' Set to 1 or 2 by form width in Form2_Load; it picks which pause panel the P key toggles.
    ''' </summary>
    Dim Pausa As Byte
    ''' <summary>
    ''' Cont counts the rows cleared by one landing and sets the score bonus. Conta is the running
    ''' line total, reset to 0 at each new screen in mode 1.
    ''' </summary>
    Dim Puntos, Cont, Conta As Int16 'PUNTOS
    ''' <summary>
    ''' Speed is the drop interval in milliseconds, derived from Puntos. Scr is the screen number;
    ''' only mode 1 changes it, so it stays 0 in the other modes.
    ''' </summary>
    Dim SpdV, Speed, Scr As Int16 'SpdV para Valores de Etiqueta
    'La etiqueta aunque diga velocidad contiene niveles de juego y pantallas
    'SpdV para Valores de Etiqueta   Scr para Valores de Pantallas 
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes every cell created in Form2_Load, using the same COLU and FILA bounds that
        ' built the grid.
        For B As Int16 = 0 To COLU - 1
            For A As Int16 = 0 To FILA - 1
                Tabla(B, A).Dispose()
            Next
        Next
    End Sub
    ''' <summary>
    ''' Resets all per-game state, builds the grid and places the overlays, then starts play. The
    ''' queue is filled before the first Pieza_Poner call because that call takes its first piece
    ''' from NumS.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReDim Tabla(COLU - 1, FILA - 1)
        Dim B, A As Int16
        If Form1.MnuOpcionesLT.Checked = True Then
            ' Spans the grid width including the one-pixel gap after each cell; for example, TAM
            ' 20 and COLU 10 give 210 pixels.
            LblLine.Size = (New Size((TAM * COLU) + COLU, LblLine.Height))
            LblLine.Location = (New Point(0, (TAM * 3) + 1))
            LblLine.Visible = True
        Else
            LblLine.Visible = False
        End If
        PicGOver.Visible = False
        ' Fondo values 1 to 6 pick the form colour; any other value leaves the colour unchanged.
        If Fondo = 1 Then BackColor = Color.Black
        If Fondo = 2 Then BackColor = Color.Silver
        If Fondo = 3 Then BackColor = Color.Peru
        If Fondo = 4 Then BackColor = Color.Indigo
        If Fondo = 5 Then BackColor = Color.DarkKhaki
        If Fondo = 6 Then BackColor = Color.Pink
        If SoMU = True Then Form1.ocxMPresenta.Ctlcontrols.stop()
        Randomize()
        ' Fills the two-piece queue. Rnd() is in [0, 1), so Int(Rnd() * 7) + 1 gives 1 to 7 for
        ' modes up to 2, + 8 gives 8 to 14 for mode 3, and Int(Rnd() * 14) + 1 gives 1 to 14 for
        ' mode 4.
        If TipJ <= 2 Then NumS = Int(Rnd() * 7) + 1   'NUMERO Siguien
        If TipJ <= 2 Then NumSS = Int(Rnd() * 7) + 1   'NUMERO SgteSgte
        If TipJ = 3 Then NumS = Int(Rnd() * 7) + 8   'NUMERO Siguien
        If TipJ = 3 Then NumSS = Int(Rnd() * 7) + 8   'NUMERO SgteSgte
        If TipJ = 4 Then NumS = Int(Rnd() * 14) + 1   'NUMERO Siguien
        If TipJ = 4 Then NumSS = Int(Rnd() * 14) + 1   'NUMERO SgteSgte
        ' Spawn point. Colisiones treats an occupied cell at exactly column COLU \ 2, row 1 as
        ' game over, and the landing code in Form2_KeyDown resets to the same point, so all three
        ' must change together.
        CX = COLU \ 2 'BloqueX - Mitad tablero
        CY = 1 'BloqueY - Tope del Tablero
        RT = 1 'Rotación
        NumP = 0
        SWC = False
        SWT = False
        GO = False
        CuP = 0
        Puntos = 0
        Conta = 0 'Líneas
        SpdV = 1
        Bar = 0
        SWMusi = False
        Scr = 0
        Men = True 'Mensaje nuevo Nivel
        ' The starting interval matches the Puntos <= 10 band in Tablero_Lineas.
        Speed = 850
        TmrTetri.Interval = Speed
        For B = 0 To COLU - 1
            For A = 0 To FILA - 1
                Tabla(B, A) = New PictureBox
                Tabla(B, A).Size = (New Size(TAM, TAM))
                If Form1.MnuOpcionesC.Checked = True Then Tabla(B, A).BorderStyle = BorderStyle.FixedSingle
                ' Each cell is TAM pixels wide with a one-pixel gap, so column B starts at B * TAM
                ' + B; with TAM 20, column 3 starts at x = 63.
                Tabla(B, A).Location = (New Point((B * TAM) + B, (A * TAM) + A))
                Tabla(B, A).BackColor = (Color.Transparent)
                Tabla(B, A).SizeMode = (PictureBoxSizeMode.Zoom)
                Tabla(B, A).Tag = -1 'Para marcar diferente a la imagen del papelón cuadradito X MARCA COLISIONES
                Controls.Add(Tabla(B, A))
            Next
        Next
        ' Forms at least 200 pixels wide get the 200-pixel game-over image and PanelPausa1.
        ' Narrower forms get a 130-pixel stretched image and PanelPausa2. Both are centred
        ' horizontally at row 8.
        If Me.Width >= 200 Then
            PicGOver.Size = (New Size(200, 50))
            PicGOver.SizeMode = PictureBoxSizeMode.Normal
            PicGOver.Location = (New Point((Me.Width - 200) \ 2, TAM * 8))
            PanelPausa1.Location = (New Point((Me.Width - 200) \ 2, TAM * 8))
            Pausa = 1
        Else  'Para pantallas pequeñas
            PicGOver.Size = (New Size(130, 40))
            PicGOver.SizeMode = PictureBoxSizeMode.StretchImage
            PicGOver.Location = (New Point((Me.Width - 130) \ 2, TAM * 8))
            PanelPausa2.Location = (New Point((Me.Width - 130) \ 2, TAM * 8))
            Pausa = 2
        End If

        Form1.LblPuntos.Text = Format(Puntos, "0000")
        Form1.LblLineas.Text = Format(Conta, "0000")
        Form1.LblSpeed.Text = Format(SpdV, "00")
        Form1.LblScreen.Text = Format(Scr, "00")
        ' Mode 1 waits at screen 1's message until Enter in Form2_KeyPress starts the timer; the
        ' other modes start play at once.
        If TipJ = 1 Then     'Juego Clásico
            Scr = 1
            Mensaje_Pantallas()
        Else                        'Resto de juegos
            GO = True
            TmrTetri.Enabled = True
            Pieza_Poner(False)
            If SoMU = True Then Musica()
        End If
    End Sub
    Private Sub Form2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim A, B As Int16
        ' Enter starts a screen only in mode 1 while a screen message is pending; every key also
        ' reaches Form2_KeyDown.
        If (TipJ = 1 And Men = True And e.KeyChar = Chr(13)) Then
            GO = True
            Men = False
            GroCla.Visible = False
            Form1.LblLineas.Text = Format(Conta, "0000")
            ' Clears every landed block before laying out the next screen. Images are cleared
            ' afterwards by Tablero_Pintar.
            For A = 0 To COLU - 1
                For B = 0 To FILA - 1
                    Tabla(A, B).Tag = -1
                Next
            Next
            ' Screens not listed here start empty. Several screens share a layout; for example,
            ' Scr 4, 19 and 22 all use Pantalla_4.
            If Scr = 4 Or Scr = 19 Or Scr = 22 Then Pantalla_4()
            If Scr = 5 Or Scr = 20 Or Scr = 23 Then Pantalla_5()
            If Scr = 6 Or Scr = 21 Or Scr = 24 Then Pantalla_6()
            If Scr = 13 Then Pantalla_13()
            If Scr = 14 Then Pantalla_14()
            If Scr = 15 Then Pantalla_15()
            If Scr = 16 Or Scr = 18 Or Scr = 28 Or Scr = 30 Then Pantalla_16()
            If Scr = 17 Or Scr = 29 Then Pantalla_17()
            If Scr = 31 Then Pantalla_31()
            ' Needed because the layouts and the clearing loop set only Tags.
            Tablero_Pintar()
            TmrTetri.Enabled = True
            ' Spawns the screen's first piece; Conta was already reset by Ganas_Pantalla.
            Pieza_Poner(False)
            If SoMU = True Then Musica()
        End If
    End Sub
    ''' <summary>
    ''' Handles every move, including the Down key sent on each timer tick. Only the GO = True block
    ''' moves the piece; M, N, P and Escape are checked after it in every case.
    ''' </summary>
    Private Sub Form2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Every move runs erase, change, redraw. Pieza_Poner(True) blanks the piece at its old
        ' cells, then the coordinate or RT changes, then Pieza_Poner(False) further down draws it
        ' at the new place.
        If GO = True Then
            CXA = CX
            CYA = CY
            RT2 = RT
            If e.KeyCode = Keys.Right Then
                Pieza_Poner(True)
                CX = CX + 1
                Te = "D"
            End If
            If e.KeyCode = Keys.Left Then
                Pieza_Poner(True)
                CX = CX - 1
                Te = "I"
            End If
            If e.KeyCode = Keys.Down Then
                Pieza_Poner(True)
                CY = CY + 1
                Te = "A"
            End If
            ' Space only shortens the interval, so the tick sends Down every 20 ms;
            ' Tablero_Asignar restores Speed when the piece lands.
            If e.KeyCode = Keys.Space Then
                TmrTetri.Interval = 20
            End If
            If e.KeyCode = Keys.R Or e.KeyCode = Keys.Up Then
                Pieza_Poner(True)
                RT = RT + 1
                ' Wraps after 4, so RT stays between 1 and 4.
                If RT = 5 Then RT = 1
                Te = "R"
            End If
            If e.KeyCode = Keys.Right Or e.KeyCode = Keys.Left Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.R Or e.KeyCode = Keys.Up Then
                ' Cleared so that only a collision from this redraw raises it; SWT is cleared only
                ' after a landing.
                SWC = False
                Pieza_Poner(False)
                ' Outside mode 1, at speed levels 7, 8 or 14 and up, this drops one extra block.
                ' The drop needs CuP to allow it, the piece below row 3, and no landed block in
                ' rows 3 to 9.
                If (SpdV = 7 Or SpdV = 8 Or SpdV >= 14) And CuP = 0 And CY > 3 And TipJ <> 1 And Tablero_Peligro1() = False And Tablero_Peligro2() = False Then Cuadradito_jodejode()
                ' Mode 1 uses the screen number for the same drop. TipJ is not tested here, but
                ' Scr stays 0 in the other modes, so the condition never holds there.
                If (Scr = 7 Or Scr = 8 Or Scr = 9 Or Scr = 19 Or Scr = 20 Or Scr = 21 Or Scr = 25 Or Scr = 26 Or Scr = 27 Or Scr >= 31) And CuP = 0 And CY > 3 And Tablero_Peligro1() = False And Tablero_Peligro2() = False Then Cuadradito_jodejode()
                ' Rising row at levels 10, 11 or 17 and up outside mode 1. Tablero_Pintar follows
                ' because Barrita_jodejode draws only the bottom row's images.
                If (SpdV = 10 Or SpdV = 11 Or SpdV >= 17) And Bar = 0 And CY > 4 And TipJ <> 1 And Tablero_Peligro1() = False And Tablero_Peligro2() = False Then Barrita_jodejode() : Tablero_Pintar()
                If (Scr = 10 Or Scr = 11 Or Scr = 12 Or Scr = 22 Or Scr = 23 Or Scr = 24 Or Scr = 25 Or Scr = 26 Or Scr = 27 Or Scr >= 31) And Bar = 0 And CY > 4 And Tablero_Peligro1() = False And Tablero_Peligro2() = False Then Barrita_jodejode() : Tablero_Pintar()
                ' A colliding redraw drew nothing, so restoring the saved position and redrawing
                ' puts the piece back. The redraw also resets COL through Asociar_Color before the
                ' landing below writes it as Tag.
                If SWC = True Or SWT = True Then
                    CX = CXA
                    CY = CYA
                    RT = RT2
                    Pieza_Poner(False)
                End If
                If SWT = True Then
                    If SoFX = True Then My.Computer.Audio.Play(My.Resources.Bloque, AudioPlayMode.Background)
                    ' Landing: the anchor cell and each offset cell get the piece's image index as
                    ' Tag, which makes them landed blocks.
                    Tabla(CX, CY).Tag = COL
                    Tablero_Asignar(CX, CY, PiezaM(NumP, RT))
                    ' Runs before the screen checks below so that Conta includes the rows cleared
                    ' by this piece.
                    Tablero_Lineas()
                    ' Resets to the spawn point with NumP 0, so Pieza_Poner promotes the queue and
                    ' draws the new piece. If the spawn cell is taken, Colisiones ends the game
                    ' during that call.
                    CX = COLU \ 2 'BloqueX
                    CY = 1 'BloqueY
                    SWC = False
                    SWT = False
                    RT = 1 'Rotación
                    NumP = 0 '**
                    Pieza_Poner(False)
                    ' The counters advance once per landing while active; see the CuP and Bar
                    ' fields.
                    If CuP <> 0 Then CuP = CuP + 1
                    If CuP = 4 Then CuP = 0
                    If Bar <> 0 Then Bar = Bar + 1
                    If Bar = 8 Then Bar = 0
                End If
                ' Screen goals for mode 1; for example, on Scr 3 the screen advances once Conta
                ' reaches 12. These thresholds must match the Lin values in Mensaje_Pantallas, and
                ' no rule advances past 32.
                If TipJ = 1 Then
                    If Scr = 1 And Conta >= 5 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If (Scr = 2 Or Scr = 4) And Conta >= 10 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If (Scr = 3 Or Scr = 7 Or Scr = 10 Or Scr = 13 Or Scr = 16 Or Scr = 19 Or Scr = 22 Or Scr = 25 Or Scr = 28) And Conta >= 12 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If Scr = 5 And Conta >= 13 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If (Scr = 8 Or Scr = 11 Or Scr = 14 Or Scr = 17 Or Scr = 20 Or Scr = 23 Or Scr = 26 Or Scr = 29) And Conta >= 15 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If Scr = 6 And Conta >= 16 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If (Scr = 9 Or Scr = 12 Or Scr = 15 Or Scr = 18 Or Scr = 21 Or Scr = 24 Or Scr = 27 Or Scr = 30) And Conta >= 18 Then Scr = Scr + 1 : Ganas_Pantalla()
                    If Scr = 31 And Conta >= 30 Then Scr = Scr + 1 : Ganas_Pantalla()
                End If
            End If
        End If
        'IMPORTANTE  Poner Focus en el Form, he tenido muchos problemas con el cambio MUSICA
        If e.KeyCode = Keys.M And PicGOver.Visible = False And GroCla.Visible = False And PanelPausa1.Visible = False And PanelPausa2.Visible = False Then   '77
            ' M toggles music only when no game-over, screen or pause panel is showing. It keeps
            ' Form1's music menu item, its text and the block items in step.
            SoMU = Not SoMU
            Form1.MnuMusic.Checked = Not Form1.MnuMusic.Checked
            If SoMU = True Then Form1.MnuMusic.Text = "Sonido Música ON" : Form1.MnuBloque1.Enabled = True : Form1.MnuBloque2.Enabled = True : Form1.MnuBloque3.Enabled = True
            If SoMU = False Then ocxMJuego.Ctlcontrols.stop() : Form1.MnuMusic.Text = "Sonido Música OFF" : Form1.MnuBloque1.Enabled = False : Form1.MnuBloque2.Enabled = False : Form1.MnuBloque3.Enabled = False
        End If
        'IMPORTANTE  Poner Focus en el Form, he tenido muchos problemas con el cambio FX
        If e.KeyCode = Keys.N And PicGOver.Visible = False And GroCla.Visible = False And PanelPausa1.Visible = False And PanelPausa2.Visible = False Then Form1.MnuFX_Click(Nothing, Nothing)
        ' P works while no game-over or screen message shows. It stops the timer and sets GO False
        ' so piece keys are ignored, and a second P undoes both. Only the panel chosen by Pausa is
        ' used.
        If e.KeyCode = Keys.P And PicGOver.Visible = False And GroCla.Visible = False Then   'P Pausa
            If (Pausa = 1 And PanelPausa1.Visible = False) Then
                TmrTetri.Enabled = False
                GO = False
                PanelPausa1.Visible = True
            ElseIf (Pausa = 2 And PanelPausa2.Visible = False) Then
                TmrTetri.Enabled = False
                GO = False
                PanelPausa2.Visible = True
            ElseIf (Pausa = 1 And PanelPausa1.Visible = True) Then
                TmrTetri.Enabled = True
                GO = True
                PanelPausa1.Visible = False
            ElseIf (Pausa = 2 And PanelPausa2.Visible = True) Then
                TmrTetri.Enabled = True
                GO = True
                PanelPausa2.Visible = False
            End If
        End If
        ' Escape ends the game in any state. The timer and music stop, the overlays hide, Form1
        ' shows the panels whose menu items are checked, and the form closes, which disposes the
        ' grid in Form2_FormClosing.
        If e.KeyCode = Keys.Escape Then
            TmrTetri.Enabled = False
            If SoMU = True Then ocxMJuego.Ctlcontrols.stop()
            If TipJ = 1 Then GroCla.Visible = False
            PanelPausa1.Visible = False
            PanelPausa2.Visible = False
            If Form1.MnuAyudaAutor.Checked = True Then Form1.Panel3.Visible = True
            If Form1.MnuInicioPClasico.Checked = True Then Form1.Panel4.Visible = True
            If Form1.MnuInicioPLineas.Checked = True Then Form1.Panel5.Visible = True
            If Form1.MnuInicioPNew.Checked = True Then Form1.Panel6.Visible = True
            Me.Close()
            If SoMU = True Then Form1.Musica_Inicio()
        End If
    End Sub
    Private Sub TmrTetri_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrTetri.Tick
        ' SendKeys delivers to the active window, so focus is taken first. The Down key then
        ' follows the same Form2_KeyDown path as a player move, including collisions and landing.
        Me.Focus()
        Try
            SendKeys.Send("{DOWN}")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "CreaTetris 2. ERROR")
        End Try
        ' Starts a new song whenever the last one has stopped, which ocxMJuego_PlayStateChange
        ' reports by clearing SWMusi.
        If SWMusi = False And SoMU = True Then Musica()
    End Sub
    'CREAR TABLERO Y PIEZAS
    Private Sub ocxMJuego_PlayStateChange(ByVal sender As Object, ByVal e As AxWMPLib._WMPOCXEvents_PlayStateChangeEvent) Handles ocxMJuego.PlayStateChange
        ' Any other state leaves SWMusi True, so no new song is chosen while one is still running.
        If e.newState = 1 Then SWMusi = False
    End Sub
    ''' <summary>
    ''' Draws the image at index COL, or with COL -1 clears both the image and the Tag. It never
    ''' writes a real index to Tag, so drawing the falling piece leaves the landed state untouched.
    ''' </summary>
    Private Sub Cuadrado(ByVal X As Integer, ByVal Y As Integer) 'Imagen del papelón
        If COL <> -1 Then
            Tabla(X, Y).Image = ImsPiezas.Images(COL)
        Else 'ELIMINAR
            Tabla(X, Y).Image = Nothing
            Tabla(X, Y).Tag = -1
        End If
    End Sub
    ''' <summary>
    ''' PP holds offset pairs from the anchor (X, Y). Four-cell pieces use pairs 0-1, 2-3 and 4-5;
    ''' piece 10 skips 4-5 and has three cells; pieces 11 and up add 6-7 for five cells. Every cell
    ''' is checked before any is drawn, so a colliding move draws nothing and only raises SWC or SWT
    ''' for Form2_KeyDown to roll back.
    ''' </summary>
    Private Sub Pinta_Pieza(ByVal X As Integer, ByVal Y As Integer, ByVal PP() As Integer) 'HACER COLISIONES
        If Colisiones(X, Y) = True Then Exit Sub
        If Colisiones(X + PP(0), Y + PP(1)) = True Then Exit Sub
        If Colisiones(X + PP(2), Y + PP(3)) = True Then Exit Sub
        If NumP <> 10 Then
            If Colisiones(X + PP(4), Y + PP(5)) = True Then Exit Sub
        End If
        If NumP >= 11 Then
            If Colisiones(X + PP(6), Y + PP(7)) = True Then Exit Sub
        End If
        Cuadrado(X, Y)
        Cuadrado(X + PP(0), Y + PP(1))
        Cuadrado(X + PP(2), Y + PP(3))
        If NumP <> 10 Then
            Cuadrado(X + PP(4), Y + PP(5))
        End If
        If NumP >= 11 Then
            Cuadrado(X + PP(6), Y + PP(7))
        End If
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order. Leaving the sides or top raises SWC, and passing the last row
    ''' raises SWT. An occupied spawn cell then ends the game, and any other occupied cell raises
    ''' SWT on a Down move or SWC otherwise. An empty in-range cell returns False.
    ''' </summary>
    Private Function Colisiones(ByVal X As Integer, ByVal Y As Integer) As Boolean
        If X < 0 Or X > COLU - 1 Or Y < 0 Then
            SWC = True
            Colisiones = True
            Exit Function
        End If
        If Y > FILA - 1 Then
            SWT = True
            Colisiones = True
            Exit Function
        End If
        ' Game over: stops the timer and music and shows the image. For modes 1 to 3, Form3 is
        ' shown when Puntos beats the lowest stored score of that mode's block (index 7, 15 or
        ' 23), and MC becomes 2 when it also beats the block's top entry (0, 8 or 16). Mode 4
        ' stores nothing.
        If X = COLU \ 2 And Y = 1 And Tabla(X, Y).Tag <> -1 Then
            TmrTetri.Enabled = False
            GO = False
            If SoMU = True Then ocxMJuego.Ctlcontrols.stop()
            PicGOver.Visible = True
            If SoFX = True Then My.Computer.Audio.Play(My.Resources.GameOver, AudioPlayMode.Background) 'Ojo con el FX GameOver
            Form3.Location = (New Point(Me.Location.X + (Me.Width - Form3.Width) \ 2, Me.Location.Y + (TAM * 12)))
            If TipJ = 1 And Puntos > APuntos(7) Then
                If Puntos > APuntos(0) Then MC = 2 Else MC = 1   'MC=2 Mensaje de 1er puesto
                Form3.ShowDialog() 'Formulario de iniciales
                Ini(7) = Form3.LblN1.Text + Form3.LblN2.Text + Form3.LblN3.Text
                Iniciales_Score()                                    'ENVIA A SCORE
            End If
            If TipJ = 2 And Puntos > APuntos(15) Then
                If Puntos > APuntos(8) Then MC = 2 Else MC = 1
                Form3.ShowDialog()
                Ini(15) = Form3.LblN1.Text + Form3.LblN2.Text + Form3.LblN3.Text
                Iniciales_Score()
            End If
            If TipJ = 3 And Puntos > APuntos(23) Then
                If Puntos > APuntos(16) Then MC = 2 Else MC = 1
                Form3.ShowDialog()
                Ini(23) = Form3.LblN1.Text + Form3.LblN2.Text + Form3.LblN3.Text
                Iniciales_Score()
            End If
            Colisiones = True
            Exit Function
        End If
        If Tabla(X, Y).Tag <> -1 And Te = "A" Then
            SWT = True
            Colisiones = True
            Exit Function
        End If
        If Tabla(X, Y).Tag <> -1 And Te <> "A" Then
            SWC = True
            Colisiones = True
            Exit Function
        End If
        Return False
    End Function
    ''' <summary>
    ''' BO True erases the piece by setting COL to -1; False draws it in its own colour. With NumP 0
    ''' it first shifts the queue: NumS becomes the piece, NumSS becomes NumS, and a new NumSS is
    ''' drawn from the mode's range. Each preview is painted right after Asociar_Color sets COL for
    ''' it.
    ''' </summary>
    Private Sub Pieza_Poner(ByVal BO As Boolean)
        Randomize()
        If NumP = 0 Then  'NO HAY PIEZA EN CAMINO
            NumP = NumS  'CAMBIO DE SIGUIENTE A PIEZA
            ' Pieces 1 and 8 start one row lower, at row 2.
            If NumP = 1 Or NumP = 8 Then CY = 2
            NumS = NumSS
            Asociar_Color(NumS)
            Pieza_Siguiente(NumS)
            ' Same ranges as in Form2_Load.
            If TipJ < 3 Then NumSS = Int(Rnd() * 7) + 1   'NUMERO SgteSgte
            If TipJ = 3 Then NumSS = Int(Rnd() * 7) + 8   'NUMERO SgteSgte
            If TipJ = 4 Then NumSS = Int(Rnd() * 14) + 1   'NUMERO SgteSgte
            Asociar_Color(NumSS)
            Pieza_Siguiente2(NumSS)
        End If
        If BO = True Then
            COL = (-1) 'Para borrar cuadradito Cambio posición
        Else
            Asociar_Color(NumP)
        End If
        Pinta_Pieza(CX, CY, PiezaM(NumP, RT))
    End Sub
    ''' <summary>
    ''' Writes COL as Tag to each offset cell, with the same cell counts per piece as Pinta_Pieza;
    ''' the caller tags the anchor cell. It also resets the interval, so a Space drop ends at the
    ''' landing.
    ''' </summary>
    Private Sub Tablero_Asignar(ByVal X As Integer, ByVal Y As Integer, ByVal TT() As Integer)
        TmrTetri.Interval = Speed
        Tabla(X + TT(0), Y + TT(1)).Tag = COL
        Tabla(X + TT(2), Y + TT(3)).Tag = COL
        If NumP <> 10 Then Tabla(X + TT(4), Y + TT(5)).Tag = COL
        If NumP >= 11 Then Tabla(X + TT(6), Y + TT(7)).Tag = COL
    End Sub
    ''' <summary>
    ''' Repaints every cell from its Tag. A tag of -1 clears the image, and a tag from 0 to 44 is
    ''' drawn through Cuadrado; other values keep their current image. COL is left at the last tag
    ''' painted.
    ''' </summary>
    Private Sub Tablero_Pintar() 'Hace dibujos
        Dim A, B, C As Int16
        For B = 0 To COLU - 1
            For A = 0 To FILA - 1
                If Tabla(B, A).Tag = -1 Then
                    Tabla(B, A).Image = Nothing
                Else
                    For C = 0 To 44
                        If Tabla(B, A).Tag = C Then
                            COL = C
                            Cuadrado(B, A)
                            Exit For
                        End If
                    Next
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Scans upward from the bottom row. After a full row is removed, the rows above shift down, so
    ''' the scan restarts at the bottom (A = FILA, then decremented) and the shifted rows are
    ''' rechecked.
    ''' </summary>
    Private Sub Tablero_Lineas() 'Líneas y puntuación      'SpdV
        Dim A As Integer
        A = FILA - 1
        Cont = 0
        Do While A >= 0
            If Tablero_CompruebaFila(A) = True Then
                Tablero_Reconstruir(A)
                Cont = Cont + 1
                Conta = Conta + 1
                A = FILA
            End If
            A = A - 1
        Loop
        If Cont <> 0 Then
            If SoFX = True Then My.Computer.Audio.Play(My.Resources.Lineas, AudioPlayMode.Background)
            Tablero_Pintar()
            ' Bonus by rows cleared in one landing: 1 row gives 1, 2 give 4, 3 give 7 and 4 give
            ' 12; any other count adds nothing.
            If Cont = 1 Then Puntos = Puntos + 1                         'LOS PUNTOS QUE SALEN DESPUÉS DE REALIZAR LINEAS
            If Cont = 2 Then Puntos = Puntos + 4
            If Cont = 3 Then Puntos = Puntos + 7
            If Cont = 4 Then Puntos = Puntos + 12
        End If
        ' Level and interval follow the total score. For example, Puntos 45 falls in 41 To 50,
        ' giving SpdV 5 and a 650 ms interval. Tablero_Asignar has already run for this landing,
        ' so the new Speed takes effect at the next landing.
        Select Case Puntos
            Case Is <= 10
                SpdV = 1 : Speed = 850             'Puntos para Speed 
            Case 11 To 20 : SpdV = 2 : Speed = 800
            Case 21 To 30 : SpdV = 3 : Speed = 750
            Case 31 To 40 : SpdV = 4 : Speed = 700
            Case 41 To 50 : SpdV = 5 : Speed = 650
            Case 51 To 60 : SpdV = 6 : Speed = 600
            Case 61 To 80 : SpdV = 7 : Speed = 600
            Case 81 To 100 : SpdV = 8 : Speed = 550
            Case 101 To 120 : SpdV = 9 : Speed = 500
            Case 121 To 140 : SpdV = 10 : Speed = 500
            Case 141 To 160 : SpdV = 11 : Speed = 450
            Case 161 To 180 : SpdV = 12 : Speed = 400
            Case 181 To 210 : SpdV = 13 : Speed = 350
            Case 211 To 240 : SpdV = 14 : Speed = 350
            Case 241 To 270 : SpdV = 15 : Speed = 300
            Case 271 To 300 : SpdV = 16 : Speed = 250
            Case 301 To 330 : SpdV = 17 : Speed = 250
            Case 331 To 370 : SpdV = 18 : Speed = 200
            Case 371 To 420 : SpdV = 19 : Speed = 150
            Case Is >= 421 : SpdV = 20 : Speed = 130
        End Select
        ' Screen 32 overrides the score table with the fastest values.
        If Scr = 32 Then SpdV = 21 : Speed = 100
        Form1.LblPuntos.Text = Format(Puntos, "0000")
        Form1.LblLineas.Text = Format(Conta, "0000")
        Form1.LblSpeed.Text = Format(SpdV, "00")
    End Sub
    ''' <summary>
    ''' A row is full when none of its columns has Tag -1.
    ''' </summary>
    Private Function Tablero_CompruebaFila(ByVal Y As Integer) As Boolean 'Hace lineas
        Dim A As Int16
        For A = 0 To COLU - 1
            If Tabla(A, Y).Tag = -1 Then
                Tablero_CompruebaFila = False
                Exit Function
            End If
        Next
        Return True
    End Function
    ''' <summary>
    ''' Copies each row's tags from the row above, from FFila up to row 1, which overwrites row
    ''' FFila; row 0 then becomes empty. Only tags move, so the caller repaints with Tablero_Pintar.
    ''' </summary>
    Private Sub Tablero_Reconstruir(ByVal FFila As Integer)
        Dim A, B As Integer
        For A = FFila To 1 Step -1
            For B = 0 To COLU - 1
                Tabla(B, A).Tag = Tabla(B, A - 1).Tag
            Next
        Next
        For B = 0 To COLU - 1
            Tabla(B, 0).Tag = -1
        Next
    End Sub
    ''' <summary>
    ''' Maps a piece number to an image index plus Inc. Pieces n and n + 7 share an index, except 1
    ''' and 8, which use 0 and 8. Numbers outside 1 to 14 leave COL unchanged.
    ''' </summary>
    Private Sub Asociar_Color(ByVal N As Integer)
        Select Case N  'CAMBIO DE COLOR AUTOMÁTICO
            Case 1 : COL = 0 + Inc   'ROJO
            Case 8 : COL = 8 + Inc   'ROJO2
            Case 2, 9 : COL = 1 + Inc   'AMARILLO
            Case 3, 10 : COL = 2 + Inc   'MAGENTA
            Case 4, 11 : COL = 3 + Inc   'AZUL (0,4,129)
            Case 5, 12 : COL = 4 + Inc   'CYAN
            Case 6, 13 : COL = 5 + Inc   'VERDE
            Case 7, 14 : COL = 6 + Inc   'NARANJA (255,128,0)
        End Select
    End Sub
    ''' <summary>
    ''' Shows piece N in Form1's first preview grid. All twelve boxes are cleared, then the piece's
    ''' cells get the image at COL, which the caller must set first. Pieces 2 and 12 share a pattern
    ''' except for one extra cell, as do 3 and 13.
    ''' </summary>
    Private Sub Pieza_Siguiente(ByVal N As Integer)
        Form1.Pic01.Image = Nothing
        Form1.Pic02.Image = Nothing
        Form1.Pic03.Image = Nothing
        Form1.Pic04.Image = Nothing
        Form1.Pic05.Image = Nothing
        Form1.Pic06.Image = Nothing
        Form1.Pic07.Image = Nothing
        Form1.Pic08.Image = Nothing
        Form1.Pic09.Image = Nothing
        Form1.Pic10.Image = Nothing
        Form1.Pic11.Image = Nothing
        Form1.Pic12.Image = Nothing
        If N = 1 Then
            Form1.Pic05.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic08.Image = ImsPiezas.Images(COL)
        End If
        If N = 8 Then
            Form1.Pic05.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic08.Image = ImsPiezas.Images(COL)
        End If
        If N = 2 Or N = 12 Then
            Form1.Pic05.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic03.Image = ImsPiezas.Images(COL)
            If N = 12 Then Form1.Pic02.Image = ImsPiezas.Images(COL)
        End If
        If N = 3 Or N = 13 Then
            Form1.Pic05.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic11.Image = ImsPiezas.Images(COL)
            If N = 13 Then Form1.Pic10.Image = ImsPiezas.Images(COL)
        End If
        If N = 4 Then
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic03.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
        End If
        If N = 5 Then
            Form1.Pic03.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic10.Image = ImsPiezas.Images(COL)
        End If
        If N = 6 Then
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic10.Image = ImsPiezas.Images(COL)
        End If
        If N = 7 Then
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic11.Image = ImsPiezas.Images(COL)
        End If
        If N = 9 Then
            Form1.Pic01.Image = ImsPiezas.Images(COL)
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
        End If
        If N = 10 Then
            Form1.Pic03.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
        End If
        If N = 11 Then
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic05.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic07.Image = ImsPiezas.Images(COL)
            Form1.Pic10.Image = ImsPiezas.Images(COL)
        End If
        If N = 14 Then
            Form1.Pic02.Image = ImsPiezas.Images(COL)
            Form1.Pic03.Image = ImsPiezas.Images(COL)
            Form1.Pic06.Image = ImsPiezas.Images(COL)
            Form1.Pic10.Image = ImsPiezas.Images(COL)
            Form1.Pic11.Image = ImsPiezas.Images(COL)
        End If
    End Sub
    ''' <summary>
    ''' Same patterns as Pieza_Siguiente in the second preview grid, with every box number twelve
    ''' higher (Pic05 there is Pic17 here), so the two routines must be changed together.
    ''' </summary>
    Private Sub Pieza_Siguiente2(ByVal N As Integer)
        Form1.Pic13.Image = Nothing
        Form1.Pic14.Image = Nothing
        Form1.Pic15.Image = Nothing
        Form1.Pic16.Image = Nothing
        Form1.Pic17.Image = Nothing
        Form1.Pic18.Image = Nothing
        Form1.Pic19.Image = Nothing
        Form1.Pic20.Image = Nothing
        Form1.Pic21.Image = Nothing
        Form1.Pic22.Image = Nothing
        Form1.Pic23.Image = Nothing
        Form1.Pic24.Image = Nothing
        If N = 1 Then
            Form1.Pic17.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic20.Image = ImsPiezas.Images(COL)
        End If
        If N = 8 Then
            Form1.Pic17.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic20.Image = ImsPiezas.Images(COL)
        End If
        If N = 2 Or N = 12 Then
            Form1.Pic17.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic15.Image = ImsPiezas.Images(COL)
            If N = 12 Then Form1.Pic14.Image = ImsPiezas.Images(COL)
        End If
        If N = 3 Or N = 13 Then
            Form1.Pic17.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic23.Image = ImsPiezas.Images(COL)
            If N = 13 Then Form1.Pic22.Image = ImsPiezas.Images(COL)
        End If
        If N = 4 Then
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic15.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
        End If
        If N = 5 Then
            Form1.Pic15.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic22.Image = ImsPiezas.Images(COL)
        End If
        If N = 6 Then
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic22.Image = ImsPiezas.Images(COL)
        End If
        If N = 7 Then
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic23.Image = ImsPiezas.Images(COL)
        End If
        If N = 9 Then
            Form1.Pic13.Image = ImsPiezas.Images(COL)
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
        End If
        If N = 10 Then
            Form1.Pic15.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
        End If
        If N = 11 Then
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic17.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic19.Image = ImsPiezas.Images(COL)
            Form1.Pic22.Image = ImsPiezas.Images(COL)
        End If
        If N = 14 Then
            Form1.Pic14.Image = ImsPiezas.Images(COL)
            Form1.Pic15.Image = ImsPiezas.Images(COL)
            Form1.Pic18.Image = ImsPiezas.Images(COL)
            Form1.Pic22.Image = ImsPiezas.Images(COL)
            Form1.Pic23.Image = ImsPiezas.Images(COL)
        End If
    End Sub
    'PARTE LOCA
    Private Sub Cuadradito_jodejode()  'QUITAR A CAIDA
        ' Drops one extra block. It scans rows from 10 down to the bottom, columns left to right,
        ' and places the block on the first landed cell whose cell above is empty, skipping cells
        ' whose Tag is 7, 16, 25, 34 or 43. Only one block is placed per call, and CuP = 1 blocks
        ' further drops until the landing counter wraps.
        Dim A, B As Int16
        For A = 10 To FILA - 1
            For B = 0 To COLU - 1
                If Tabla(B, A).Tag <> -1 And Tabla(B, A).Tag <> 7 And Tabla(B, A).Tag <> 16 And Tabla(B, A).Tag <> 25 And Tabla(B, A).Tag <> 34 And Tabla(B, A).Tag <> 43 Then
                    If Tabla(B, A - 1).Tag = -1 Then
                        If SoFX = True Then My.Computer.Audio.Play(My.Resources.Cuadradito, AudioPlayMode.Background)
                        Tabla(B, A - 1).Tag = 7 + Inc 'Color Silver  'Inc por si las dos etiquetas tienen imagen
                        COL = 7 + Inc
                        Cuadrado(B, A - 1)
                        CuP = 1
                        Exit Sub
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Raises the stack by one row. Rows 10 to the bottom are shifted up one, so row 9 takes row
    ''' 10's tags, and the bottom row is filled with 7 + Inc except for one empty column D. Callers
    ''' allow this only while Tablero_Peligro1 finds rows 6 to 9 empty, so the overwritten row 9
    ''' holds no landed block.
    ''' </summary>
    Private Sub Barrita_jodejode()
        Dim A, B As Int16
        Dim C, D As Integer
        Randomize()
        ' D is the gap column in the new bottom row. It ranges from 0 to COLU - 1.
        D = Int(Rnd() * COLU) + 0
        For A = 10 To FILA - 1
            For B = 0 To COLU - 1
                Tabla(B, A - 1).Tag = Tabla(B, A).Tag 'Cambio etiquetas
            Next
        Next
        If SoFX = True Then My.Computer.Audio.Play(My.Resources.Barrita, AudioPlayMode.Background)
        COL = 7 + Inc
        For C = 0 To COLU - 1
            If C <> D Then
                Tabla(C, FILA - 1).Tag = 7 + Inc
                Cuadrado(C, FILA - 1)
            Else
                Tabla(C, FILA - 1).Tag = -1
            End If
        Next
        Bar = 1
    End Sub
    ''' <summary>
    ''' True when any landed block lies in rows 6 to 9. Together with Tablero_Peligro2 it gates the
    ''' extra blocks and selects the warning music.
    ''' </summary>
    Private Function Tablero_Peligro1() As Boolean
        Dim A, B As Int16
        For A = 0 To COLU - 1
            For B = 6 To 9
                If Tabla(A, B).Tag <> -1 Then Return True
            Next
        Next
        Return False
    End Function
    ''' <summary>
    ''' Same test for rows 3 to 5; Musica checks it first, so it takes priority over
    ''' Tablero_Peligro1.
    ''' </summary>
    Private Function Tablero_Peligro2() As Boolean
        Dim A, B As Int16
        For A = 0 To COLU - 1
            For B = 3 To 5
                If Tabla(A, B).Tag <> -1 Then Return True
            Next
        Next
        Return False
    End Function
    '=======================================================
    Private Sub Musica()        'SWMusi!!!!!!!!!!!!!!!!    Ojo Form xq la musica no responde
        ' Chooses the next song. A block in rows 3 to 5 picks the first warning file, and
        ' otherwise a block in rows 6 to 9 picks the second. Failing both, Music advances and
        ' wraps within its band of 1 to 5, 7 to 11 or 13 to 17; for example, 5 becomes 6 and wraps
        ' to 1, and 11 becomes 12 and wraps to 7.
        SWMusi = True                                                          'SWMusi Monitorea cambio musica
        If Tablero_Peligro2() = True Then
            ocxMJuego.URL = "Music\TetrisP2.mid" 'Remplaza Musica juego
        ElseIf Tablero_Peligro1() = True Then
            ocxMJuego.URL = "Music\TetrisP1.mid"
        Else
            Music = Music + 1
            If Music = 6 Then Music = 1
            If Music = 12 Then Music = 7
            If Music = 18 Then Music = 13
            If Music = 1 Then ocxMJuego.URL = "Music\Tetris1.mid"   'Reproduce archivo
            If Music = 2 Then ocxMJuego.URL = "Music\Tetris2.mid"
            If Music = 3 Then ocxMJuego.URL = "Music\Tetris3.mid"
            If Music = 4 Then ocxMJuego.URL = "Music\Tetris4.mid"
            If Music = 5 Then ocxMJuego.URL = "Music\Tetris5.mid"
            If Music = 7 Then ocxMJuego.URL = "Music\Tetris6.mid"
            If Music = 8 Then ocxMJuego.URL = "Music\Tetris7.mid"
            If Music = 9 Then ocxMJuego.URL = "Music\Tetris8.mid"
            If Music = 10 Then ocxMJuego.URL = "Music\Tetris9.mid"
            If Music = 11 Then ocxMJuego.URL = "Music\Tetris10.mid"
            If Music = 13 Then ocxMJuego.URL = "Music\Tetris11.mid"
            If Music = 14 Then ocxMJuego.URL = "Music\Tetris12.mid"
            If Music = 15 Then ocxMJuego.URL = "Music\Tetris13.mid"
            If Music = 16 Then ocxMJuego.URL = "Music\Tetris14.mid"
            If Music = 17 Then ocxMJuego.URL = "Music\Tetris15.mid"
        End If
    End Sub
    ''' <summary>
    ''' Shows the screen panel centred at row 6 with the screen number and its line goal. Lin
    ''' mirrors the thresholds in Form2_KeyDown; for example, screens 8, 11 and 14 need 15 lines.
    ''' Scr 1 gets the opening title instead of the next-level text.
    ''' </summary>
    Private Sub Mensaje_Pantallas()
        Dim Lin As Byte
        GroCla.Location = (New Point((Me.Width - GroCla.Width) \ 2, TAM * 6))
        If Scr = 1 Then
            GroCla.Text = "Juego Clásico Tetris"
            Lin = 5
        Else
            GroCla.Text = "ENHORABUENA!! Next level"
            If Scr = 2 Or Scr = 4 Then Lin = 10
            If Scr = 3 Or Scr = 7 Or Scr = 10 Or Scr = 13 Or Scr = 16 Or Scr = 19 Or Scr = 22 Or Scr = 25 Or Scr = 28 Then Lin = 12
            If Scr = 5 Then Lin = 13
            If Scr = 8 Or Scr = 11 Or Scr = 14 Or Scr = 17 Or Scr = 20 Or Scr = 23 Or Scr = 26 Or Scr = 29 Then Lin = 15
            If Scr = 6 Then Lin = 16
            If Scr = 9 Or Scr = 12 Or Scr = 15 Or Scr = 18 Or Scr = 21 Or Scr = 24 Or Scr = 27 Or Scr = 30 Then Lin = 18
            If Scr = 31 Then Lin = 30
            If Scr = 32 Then Lin = 99
        End If
        LblMensaje.Text = "PANTALLA " & Scr & vbCrLf & "REALIZAR " & Lin & " LÍNEAS"
        GroCla.Visible = True
        Form1.LblScreen.Text = Format(Scr, "00")
    End Sub
    ''' <summary>
    ''' Called after Scr has been raised. It plays the win song if music is on, halts play, restarts
    ''' the line count for the new screen and shows its message. Men = True lets Enter in
    ''' Form2_KeyPress start the screen.
    ''' </summary>
    Private Sub Ganas_Pantalla()
        If SoMU = True Then ocxMJuego.URL = "Music\Ganar.mid" 'Reproduce archivo
        GO = False
        TmrTetri.Enabled = False
        Conta = 0
        Mensaje_Pantallas()
        Men = True
    End Sub
    '=======================================================
    Private Sub Iniciales_Score()
        ' Writes this game into the last slot of the mode's eight-entry block (7, 15 or 23), then
        ' bubble-sorts that block by descending Puntos, moving ALineas, Vel and Ini with each
        ' swap. The inner loop compares B with B + 1 from BE to BE2, which covers all eight slots,
        ' and seven outer passes are enough to order them. Mode 1 stores the screen reached in
        ' ALineas; the other modes store the line count.
        Dim A, B, C, BG, BE, BE2 As Int16 'variables temporales
        Dim N, C2 As Int32
        Dim S As String
        If TipJ = 1 Then BG = 0 : BE = 0 : BE2 = 6 : APuntos(7) = Puntos : ALineas(7) = Scr : Vel(7) = SpdV
        If TipJ = 2 Then BG = 8 : BE = 8 : BE2 = 14 : APuntos(15) = Puntos : ALineas(15) = Conta : Vel(15) = SpdV
        If TipJ = 3 Then BG = 16 : BE = 16 : BE2 = 22 : APuntos(23) = Puntos : ALineas(23) = Conta : Vel(23) = SpdV
        For A = BG To BE2
            For B = BE To BE2
                If APuntos(B) < APuntos(B + 1) Then
                    N = APuntos(B) 'Arrays es más fácil de ordenar que las Etiquetas 
                    APuntos(B) = APuntos(B + 1)
                    APuntos(B + 1) = N
                    C2 = ALineas(B)
                    ALineas(B) = ALineas(B + 1)
                    ALineas(B + 1) = C2
                    C = Vel(B)
                    Vel(B) = Vel(B + 1)
                    Vel(B + 1) = C
                    S = Ini(B)
                    Ini(B) = Ini(B + 1)
                    Ini(B + 1) = S
                End If
            Next
        Next
        Crear_ArchivoScore()
        Asignar_ArrayEtiquetas()
    End Sub
    '------------------------------------------------
    Private Sub Pantalla_4()
        ' The screen layouts only set Tags, using image indexes 0 to 6 plus Inc, and
        ' Form2_KeyPress clears the board before and repaints after. They index up to column 9 and
        ' row 22, so the board needs at least 10 columns and 23 rows. This one fills columns 0 and
        ' 9 from row 15 to row 22.
        Tabla(0, 22).Tag = 0 + Inc
        Tabla(0, 21).Tag = 4 + Inc
        Tabla(0, 20).Tag = 1 + Inc
        Tabla(0, 19).Tag = 5 + Inc
        Tabla(0, 18).Tag = 6 + Inc
        Tabla(0, 17).Tag = 2 + Inc
        Tabla(0, 16).Tag = 3 + Inc
        Tabla(0, 15).Tag = 0 + Inc
        Tabla(9, 22).Tag = 5 + Inc
        Tabla(9, 21).Tag = 6 + Inc
        Tabla(9, 20).Tag = 2 + Inc
        Tabla(9, 19).Tag = 3 + Inc
        Tabla(9, 18).Tag = 0 + Inc
        Tabla(9, 17).Tag = 4 + Inc
        Tabla(9, 16).Tag = 1 + Inc
        Tabla(9, 15).Tag = 5 + Inc
    End Sub
    ''' <summary>
    ''' Ten single blocks scattered over rows 18 to 22.
    ''' </summary>
    Private Sub Pantalla_5()
        Tabla(1, 22).Tag = 5 + Inc
        Tabla(6, 22).Tag = 3 + Inc
        Tabla(3, 21).Tag = 6 + Inc
        Tabla(8, 21).Tag = 0 + Inc
        Tabla(5, 20).Tag = 4 + Inc
        Tabla(2, 19).Tag = 3 + Inc
        Tabla(6, 19).Tag = 1 + Inc
        Tabla(7, 19).Tag = 2 + Inc
        Tabla(0, 18).Tag = 0 + Inc
        Tabla(4, 18).Tag = 5 + Inc
    End Sub
    ''' <summary>
    ''' Rows 22 up to 18 hold 8, 6, 4, 4 and 2 blocks.
    ''' </summary>
    Private Sub Pantalla_6()
        Tabla(0, 22).Tag = 3 + Inc
        Tabla(1, 22).Tag = 1 + Inc
        Tabla(3, 22).Tag = 2 + Inc
        Tabla(4, 22).Tag = 4 + Inc
        Tabla(5, 22).Tag = 6 + Inc
        Tabla(6, 22).Tag = 0 + Inc
        Tabla(8, 22).Tag = 5 + Inc
        Tabla(9, 22).Tag = 3 + Inc
        Tabla(1, 21).Tag = 1 + Inc
        Tabla(2, 21).Tag = 2 + Inc
        Tabla(4, 21).Tag = 4 + Inc
        Tabla(5, 21).Tag = 6 + Inc
        Tabla(7, 21).Tag = 0 + Inc
        Tabla(8, 21).Tag = 5 + Inc
        Tabla(2, 20).Tag = 6 + Inc
        Tabla(3, 20).Tag = 0 + Inc
        Tabla(6, 20).Tag = 5 + Inc
        Tabla(7, 20).Tag = 3 + Inc
        Tabla(3, 19).Tag = 3 + Inc
        Tabla(4, 19).Tag = 1 + Inc
        Tabla(5, 19).Tag = 2 + Inc
        Tabla(6, 19).Tag = 4 + Inc
        Tabla(4, 18).Tag = 0 + Inc
        Tabla(5, 18).Tag = 5 + Inc
    End Sub
    '------------------------------------------------
    Private Sub Pantalla_13()
        ' Blocks along both edges from row 18 to row 22, widest on row 20 with three on each side.
        Tabla(0, 22).Tag = 5 + Inc
        Tabla(9, 22).Tag = 2 + Inc
        Tabla(0, 21).Tag = 6 + Inc
        Tabla(1, 21).Tag = 0 + Inc
        Tabla(8, 21).Tag = 0 + Inc
        Tabla(9, 21).Tag = 3 + Inc
        Tabla(0, 20).Tag = 1 + Inc
        Tabla(1, 20).Tag = 2 + Inc
        Tabla(2, 20).Tag = 4 + Inc
        Tabla(7, 20).Tag = 5 + Inc
        Tabla(8, 20).Tag = 1 + Inc
        Tabla(9, 20).Tag = 4 + Inc
        Tabla(0, 19).Tag = 5 + Inc
        Tabla(1, 19).Tag = 3 + Inc
        Tabla(8, 19).Tag = 2 + Inc
        Tabla(9, 19).Tag = 6 + Inc
        Tabla(0, 18).Tag = 0 + Inc
        Tabla(9, 18).Tag = 3 + Inc
    End Sub
    ''' <summary>
    ''' Six single blocks, two in each of rows 17, 19 and 21.
    ''' </summary>
    Private Sub Pantalla_14()
        Tabla(4, 21).Tag = 3 + Inc
        Tabla(5, 21).Tag = 2 + Inc
        Tabla(2, 19).Tag = 4 + Inc
        Tabla(7, 19).Tag = 0 + Inc
        Tabla(4, 17).Tag = 5 + Inc
        Tabla(5, 17).Tag = 1 + Inc
    End Sub
    ''' <summary>
    ''' Twelve blocks in four short diagonal runs, each run in one image index.
    ''' </summary>
    Private Sub Pantalla_15()
        Tabla(0, 22).Tag = 3 + Inc
        Tabla(7, 22).Tag = 1 + Inc
        Tabla(1, 21).Tag = 3 + Inc
        Tabla(8, 21).Tag = 1 + Inc
        Tabla(2, 20).Tag = 3 + Inc
        Tabla(9, 20).Tag = 1 + Inc
        Tabla(3, 19).Tag = 3 + Inc
        Tabla(6, 19).Tag = 5 + Inc
        Tabla(7, 18).Tag = 5 + Inc
        Tabla(0, 17).Tag = 0 + Inc
        Tabla(8, 17).Tag = 5 + Inc
        Tabla(1, 16).Tag = 0 + Inc
    End Sub
    '------------------------------------------------
    Private Sub Pantalla_16()
        ' Three groups by image index: 0 in columns 0 to 2, 5 in columns 3 to 5 and 3 in columns 6
        ' to 8, with column 9 left empty. Row 18 is full from column 0 to column 8, and columns 1,
        ' 3 and 7 run down to row 22.
        Tabla(1, 22).Tag = 0 + Inc
        Tabla(3, 22).Tag = 5 + Inc
        Tabla(4, 22).Tag = 5 + Inc
        Tabla(5, 22).Tag = 5 + Inc
        Tabla(7, 22).Tag = 3 + Inc
        Tabla(1, 21).Tag = 0 + Inc
        Tabla(3, 21).Tag = 5 + Inc
        Tabla(7, 21).Tag = 3 + Inc
        Tabla(1, 20).Tag = 0 + Inc
        Tabla(3, 20).Tag = 5 + Inc
        Tabla(4, 20).Tag = 5 + Inc
        Tabla(7, 20).Tag = 3 + Inc
        Tabla(1, 19).Tag = 0 + Inc
        Tabla(3, 19).Tag = 5 + Inc
        Tabla(7, 19).Tag = 3 + Inc
        Tabla(0, 18).Tag = 0 + Inc
        Tabla(1, 18).Tag = 0 + Inc
        Tabla(2, 18).Tag = 0 + Inc
        Tabla(3, 18).Tag = 5 + Inc
        Tabla(4, 18).Tag = 5 + Inc
        Tabla(5, 18).Tag = 5 + Inc
        Tabla(6, 18).Tag = 3 + Inc
        Tabla(7, 18).Tag = 3 + Inc
        Tabla(8, 18).Tag = 3 + Inc
    End Sub
    ''' <summary>
    ''' Uses the same three column groups and index values as Pantalla_16, in a different
    ''' arrangement over rows 18 to 22, again leaving column 9 empty.
    ''' </summary>
    Private Sub Pantalla_17()
        Tabla(0, 22).Tag = 0 + Inc
        Tabla(2, 22).Tag = 0 + Inc
        Tabla(3, 22).Tag = 5 + Inc
        Tabla(4, 22).Tag = 5 + Inc
        Tabla(5, 22).Tag = 5 + Inc
        Tabla(6, 22).Tag = 3 + Inc
        Tabla(7, 22).Tag = 3 + Inc
        Tabla(0, 21).Tag = 0 + Inc
        Tabla(1, 21).Tag = 0 + Inc
        Tabla(4, 21).Tag = 5 + Inc
        Tabla(8, 21).Tag = 3 + Inc
        Tabla(0, 20).Tag = 0 + Inc
        Tabla(1, 20).Tag = 0 + Inc
        Tabla(2, 20).Tag = 0 + Inc
        Tabla(4, 20).Tag = 5 + Inc
        Tabla(7, 20).Tag = 3 + Inc
        Tabla(0, 19).Tag = 0 + Inc
        Tabla(2, 19).Tag = 0 + Inc
        Tabla(4, 19).Tag = 5 + Inc
        Tabla(6, 19).Tag = 3 + Inc
        Tabla(0, 18).Tag = 0 + Inc
        Tabla(1, 18).Tag = 0 + Inc
        Tabla(2, 18).Tag = 0 + Inc
        Tabla(3, 18).Tag = 5 + Inc
        Tabla(4, 18).Tag = 5 + Inc
        Tabla(5, 18).Tag = 5 + Inc
        Tabla(7, 18).Tag = 3 + Inc
        Tabla(8, 18).Tag = 3 + Inc
    End Sub
    '------------------------------------------------ 
    Private Sub Pantalla_31()
        ' Twelve single blocks in two alternating indexes, spread from row 9 to row 22. The block
        ' at row 9 lies in the band that Tablero_Peligro1 checks, so extra blocks and rising rows
        ' stay off, and the warning music plays, until that row is cleared.
        Tabla(0, 22).Tag = 0 + Inc
        Tabla(3, 21).Tag = 1 + Inc
        Tabla(9, 21).Tag = 0 + Inc
        Tabla(5, 19).Tag = 1 + Inc
        Tabla(8, 19).Tag = 0 + Inc
        Tabla(1, 18).Tag = 1 + Inc
        Tabla(4, 17).Tag = 0 + Inc
        Tabla(8, 17).Tag = 1 + Inc
        Tabla(2, 14).Tag = 1 + Inc
        Tabla(7, 14).Tag = 0 + Inc
        Tabla(0, 12).Tag = 1 + Inc
        Tabla(9, 9).Tag = 0 + Inc
    End Sub
End Class

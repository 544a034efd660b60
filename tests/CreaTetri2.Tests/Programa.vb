<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's own forms for the tests. Each test runs on a new STA thread, where
''' My.Forms hands out new default instances; modal forms (the board, dialogs, message boxes) are
''' answered from a timer while the program waits in ShowDialog.
''' </summary>
Module Programa
    Private Fallo As ExceptionDispatchInfo

    ReadOnly Property Formularios As CreaTetri2.My.MyProject.MyForms
        Get
            Return CreaTetri2.My.MyProject.Forms
        End Get
    End Property

    Sub EnHilo(ByVal cuerpo As Action)
        Fallo = Nothing
        ' Module1's options as Form1's menus start them, and no score file yet.
        TipJ = 2 : Fondo = 1 : Inc = 0 : SoFX = True : SoMU = True : Music = 0
        IO.File.Delete(Application.StartupPath + "\CreaTetri2.dat")
        Dim hilo As New Threading.Thread(Sub()
                                             Try
                                                 cuerpo()
                                             Catch ex As Exception
                                                 If Fallo Is Nothing Then Fallo = ExceptionDispatchInfo.Capture(ex)
                                             End Try
                                             For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                                 f.Dispose()
                                             Next
                                         End Sub) With {.IsBackground = True}
        hilo.SetApartmentState(Threading.ApartmentState.STA)
        hilo.Start()
        Assert.True(hilo.Join(120000), "La prueba no terminó. " & Fallo?.SourceException.ToString())
        If Fallo IsNot Nothing Then Fallo.Throw()
    End Sub

    ''' <summary>
    ''' Calls accion with the next form that opens modally, or once forma has loaded again where
    ''' it is given (a form shown before can still look open when it is shown anew); a failure is
    ''' kept for EnHilo and the form is closed so that the program goes on.
    ''' </summary>
    Sub AlAbrir(ByVal accion As Action(Of Form), Optional ByVal forma As Form = Nothing)
        Dim vistos As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim cargada As Form = Nothing
        If forma IsNot Nothing Then AddHandler forma.Load, Sub() cargada = forma
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   Dim f As Form = cargada
                                   If forma Is Nothing Then f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not vistos.Contains(x))
                                   If f Is Nothing Then Return
                                   ' Mono closes no form while another modal one is the active form:
                                   ' as a user does, act once the window has the focus.
                                   Dim activa As Form = Form.ActiveForm
                                   If activa IsNot Nothing AndAlso activa IsNot f AndAlso activa.Modal Then f.Activate() : Return
                                   reloj.Dispose()
                                   Try
                                       accion(f)
                                   Catch ex As Exception
                                       If Fallo Is Nothing Then Fallo = ExceptionDispatchInfo.Capture(ex)
                                       f.Close()
                                   End Try
                               End Sub
        reloj.Start()
    End Sub

    ''' <summary>
    ''' The text of a message box, which Mono's message box form keeps in a field.
    ''' </summary>
    Function Aviso(ByVal f As Form) As String
        Return f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
    End Function

    Function Protegido(ByVal tipo As Type, ByVal nombre As String) As MethodInfo
        Return tipo.GetMethod(nombre, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    Sub Tecla(ByVal f As Form, ByVal ParamArray teclas() As Keys)
        For Each k As Keys In teclas
            Protegido(GetType(Control), "OnKeyDown").Invoke(f, {New KeyEventArgs(k)})
        Next
    End Sub

    Sub Intro(ByVal f As Form)
        Protegido(GetType(Control), "OnKeyPress").Invoke(f, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    Sub Tic(ByVal reloj As Timer)
        Protegido(GetType(Timer), "OnTick").Invoke(reloj, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Shows Form1, picks the game type with its menu item and opens the board with Inicio >
    ''' Jugar; enJuego runs on the open board with its timer stopped, so that the test moves the
    ''' pieces, and then Esc closes the board.
    ''' </summary>
    Sub Jugar(ByVal juego As Func(Of Form1, ToolStripMenuItem), ByVal enJuego As Action(Of Form2))
        Dim f1 As Form1 = Formularios.Form1
        f1.Show()
        juego(f1).PerformClick()
        AlAbrir(Sub(f)
                    Dim b As Form2 = f
                    b.TmrTetri.Enabled = False
                    enJuego(b)
                    Tecla(b, Keys.Escape)
                End Sub, Formularios.Form2)
        f1.MnuInicioJugar.PerformClick()
    End Sub

    ''' <summary>
    ''' The board's cells by column and row, laid out TAM + 1 pixels apart.
    ''' </summary>
    Function Celdas(ByVal b As Form2) As PictureBox(,)
        Dim t(COLU - 1, FILA - 1) As PictureBox
        For Each p As PictureBox In b.Controls.OfType(Of PictureBox)()
            If p IsNot b.PicGOver Then t(p.Left \ (TAM + 1), p.Top \ (TAM + 1)) = p
        Next
        Return t
    End Function

    Function Marcadas(ByVal b As Form2, Optional ByVal etiqueta As Integer = -1) As Integer
        If etiqueta = -1 Then Return Celdas(b).Cast(Of PictureBox).Count(Function(p) p.Tag <> -1)
        Return Celdas(b).Cast(Of PictureBox).Count(Function(p) p.Tag = etiqueta)
    End Function

    ''' <summary>
    ''' The falling piece: the cells painted but not tagged, each as "x,y".
    ''' </summary>
    Function Pieza(ByVal b As Form2) As String()
        Return Celdas(b).Cast(Of PictureBox).Where(Function(p) p.Image IsNot Nothing AndAlso p.Tag = -1).
            Select(Function(p) p.Left \ (TAM + 1) & "," & p.Top \ (TAM + 1)).OrderBy(Function(c) c).ToArray()
    End Function

    ''' <summary>
    ''' A set of "x,y" cells moved so that its least x and y are 0, to compare shapes.
    ''' </summary>
    Function Forma(ByVal celdas As IEnumerable(Of String)) As String
        Dim p = celdas.Select(Function(c) c.Split(","c).Select(AddressOf Integer.Parse).ToArray()).ToArray()
        Dim x0 As Integer = p.Min(Function(c) c(0)), y0 As Integer = p.Min(Function(c) c(1))
        Return String.Join(" ", p.Select(Function(c) (c(0) - x0) & "," & (c(1) - y0)).OrderBy(Function(c) c))
    End Function

    ''' <summary>
    ''' The shape shown in one of Form1's next-piece previews, Pic01 to Pic12 or Pic13 to Pic24,
    ''' four cells to a column, and its colour.
    ''' </summary>
    Function Vista(ByVal f1 As Form1, ByVal primera As Integer, ByRef tono As Color) As String
        Dim r As New List(Of String)
        For k As Integer = 0 To 11
            Dim p As PictureBox = f1.Controls.Find("Pic" & Format(primera + k, "00"), True)(0)
            If p.Image IsNot Nothing Then r.Add(k \ 4 & "," & k Mod 4) : tono = CType(p.Image, Bitmap).GetPixel(1, 1)
        Next
        Return Forma(r)
    End Function

    Function Tono(ByVal b As Form2, ByVal celda As String) As Color
        Dim c() As String = celda.Split(","c)
        Return CType(Celdas(b)(c(0), c(1)).Image, Bitmap).GetPixel(1, 1)
    End Function

    ''' <summary>
    ''' Presses Down until the falling piece locks, that is until a press does more than move it
    ''' one row down (a piece that a repaint of the board left undrawn is drawn again by the next
    ''' press); or until hasta holds, and then returns True.
    ''' </summary>
    Function Soltar(ByVal b As Form2, Optional ByVal hasta As Func(Of Boolean) = Nothing) As Boolean
        For i As Integer = 0 To FILA
            Dim antes() As String = Pieza(b)
            Tecla(b, Keys.Down)
            If hasta IsNot Nothing AndAlso hasta() Then Return True
            If antes.Any() AndAlso Not Pieza(b).SequenceEqual(Mover(antes, 0, 1)) Then Return False
        Next
        Throw New Exception("La pieza no se fijó")
    End Function

    Function Mover(ByVal celdas() As String, ByVal dx As Integer, ByVal dy As Integer) As String()
        Return celdas.Select(Function(c) (CInt(c.Split(","c)(0)) + dx) & "," & (CInt(c.Split(","c)(1)) + dy)).OrderBy(Function(c) c).ToArray()
    End Function

    ''' <summary>
    ''' Empties every settled cell, then tags the given rows full.
    ''' </summary>
    Sub Vaciar(ByVal b As Form2, ByVal ParamArray llenas() As Integer)
        Dim t As PictureBox(,) = Celdas(b)
        For Each p As PictureBox In t
            If p.Tag <> -1 Then p.Tag = -1 : p.Image = Nothing
        Next
        For Each y As Integer In llenas
            For x As Integer = 0 To COLU - 1
                t(x, y).Tag = 0
            Next
        Next
    End Sub
End Module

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
        Assert.True(hilo.Join(180000), "La prueba no terminó")
        If Fallo IsNot Nothing Then Fallo.Throw()
    End Sub

    ''' <summary>
    ''' Calls accion once for each form that opens from now on; a failure is kept for EnHilo and
    ''' the form is closed so that the program goes on.
    ''' </summary>
    Function AlAbrir(ByVal accion As Action(Of Form)) As Timer
        Dim vistos As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim reloj As New Timer With {.Interval = 100}
        AddHandler reloj.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.Visible AndAlso vistos.Add(f) Then
                                           Try
                                               accion(f)
                                           Catch ex As Exception
                                               If Fallo Is Nothing Then Fallo = ExceptionDispatchInfo.Capture(ex)
                                               f.Close()
                                           End Try
                                       End If
                                   Next
                               End Sub
        reloj.Start()
        Return reloj
    End Function

    Function Protegido(ByVal tipo As Type, ByVal nombre As String) As MethodInfo
        Return tipo.GetMethod(nombre, BindingFlags.Instance Or BindingFlags.NonPublic)
    End Function

    Sub Tecla(ByVal f As Form, ByVal ParamArray teclas() As Keys)
        For Each k As Keys In teclas
            Protegido(GetType(Control), "OnKeyDown").Invoke(f, {New KeyEventArgs(k)})
        Next
    End Sub
End Module

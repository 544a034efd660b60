Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The main window is the default instance Form1, which the other forms reach by name.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CreaTetri2.Form1
        End Sub
    End Class
End Namespace

Namespace My
    ''' <summary>
    ''' The program starts with Form1, the default instance that other forms reach as Form1.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.church.Form1
        End Sub
    End Class
End Namespace

Namespace My
    ' The licence login is the form the program starts with.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.JALSAVEL.Login_Form
        End Sub
    End Class
End Namespace

Namespace My
    ' The application framework's Main, which the compiler supplies for MyType WindowsForms, starts
    ' Form1 as the main form and ends the program when it closes.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CryptoEditor.Form1
        End Sub
    End Class
End Namespace

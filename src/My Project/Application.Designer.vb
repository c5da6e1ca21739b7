Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MetroExodusTweaks.MainForm
        End Sub
    End Class
End Namespace

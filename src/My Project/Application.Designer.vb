Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Copy_lotw.Form1
        End Sub
    End Class
End Namespace

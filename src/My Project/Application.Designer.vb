Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.法人番号検索.Form1
        End Sub
    End Class
End Namespace

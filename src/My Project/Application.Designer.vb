Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Словорубка.frmForma
        End Sub
    End Class
End Namespace

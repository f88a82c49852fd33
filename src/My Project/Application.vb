Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SelleLin.frmSplash2
        End Sub
    End Class
End Namespace

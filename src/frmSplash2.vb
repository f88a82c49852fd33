Public Class frmSplash2
    ''' <summary>
    ''' Opens the saved connection and shows the login over the splash; without a working one, the connect dialog.
    ''' </summary>
    Private Sub frmSplash2_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Update()
        If GetSetting(sID, "Database", "Database", "") <> "" Then
            CONNECTION_STRING = frmConnectDB.SavedConnectionString()
            If OpenDB_MULTI(CONNECTION_STRING) Then
                CN_MULTI.Close()
                CheckDatabase()
                frmLogin.Show()
                Exit Sub
            End If
        End If
        frmConnectDB.ShowDialog()
    End Sub
End Class

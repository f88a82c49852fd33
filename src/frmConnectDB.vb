Public Class frmConnectDB
    ''' <summary>
    ''' The connection string of the saved settings (the password is kept through Encrypt_Word).
    ''' </summary>
    Public Shared Function SavedConnectionString() As String
        Return "Server=" & GetSetting(sID, "Database", "Server", "localhost") & ";Port=" & GetSetting(sID, "Database", "Port", "3306") & _
            ";Database=" & GetSetting(sID, "Database", "Database", "") & ";Uid=" & GetSetting(sID, "Database", "User", "") & _
            ";Pwd=" & Decrypt_Word(GetSetting(sID, "Database", "Password", "")) & ";SslMode=None"
    End Function

    Private Sub frmConnectDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtServer.Text = GetSetting(sID, "Database", "Server", "localhost")
        txtPort.Text = GetSetting(sID, "Database", "Port", "3306")
        txtDatabase.Text = GetSetting(sID, "Database", "Database", "")
        txtUser.Text = GetSetting(sID, "Database", "User", "")
        txtPassword.Text = Decrypt_Word(GetSetting(sID, "Database", "Password", ""))
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtServer.Text.Trim = "" Or txtDatabase.Text.Trim = "" Then
            MsgBox("Server dan Database harus diisi.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        SaveSetting(sID, "Database", "Server", txtServer.Text.Trim)
        SaveSetting(sID, "Database", "Port", txtPort.Text.Trim)
        SaveSetting(sID, "Database", "Database", txtDatabase.Text.Trim)
        SaveSetting(sID, "Database", "User", txtUser.Text.Trim)
        SaveSetting(sID, "Database", "Password", Encrypt_Word(txtPassword.Text))
        CONNECTION_STRING = SavedConnectionString()
        If OpenDB_MULTI(CONNECTION_STRING, True) = False Then Exit Sub
        CN_MULTI.Close()
        CheckDatabase()
        Me.Close()
        frmLogin.Show()
    End Sub

    Private Sub cmdBatal_Click(sender As Object, e As EventArgs) Handles cmdBatal.Click
        Me.Close()
        If OpenDB_MULTI(CONNECTION_STRING) Then
            CN_MULTI.Close()
            frmLogin.Show()
        Else
            frmSplash2.Close()
        End If
    End Sub
End Class

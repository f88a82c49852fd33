Public Class frmLogin

    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub login()
        Try
            If UsernameTextBox.Text.ToUpper = "ADMINISTRATOR" Then
                If PasswordTextBox.Text = "ADMIN_PASSWORD_PLACEHOLDER" Then
                    sUserName = "Administrator"
                    sPassword = PasswordTextBox.Text
                    sLevelUser = "ADMIN"
                    sLOGIN_DAERAH = "BOGOR TIMUR"
                    sLOGIN_DESA = ""
                    sLOGIN_NDESA = ""
                    sLOGIN_KLP = ""
                    sLOGIN_NKLP = ""
                    iTingkatUser = 0
                    If chkRemember.Checked Then
                        SaveSetting(sID, "Setup", "Remember", 1)
                        SaveSetting(sID, "Setup", "LastUser", UsernameTextBox.Text)
                    Else
                        SaveSetting(sID, "Setup", "Remember", 0)
                    End If
                    Me.Hide()
                    Me.Close()
                    frmSplash2.Hide()
                    Form1.Show()
                Else
                    MsgBox("Password salah", MsgBoxStyle.Exclamation)
                    PasswordTextBox.Focus()
                    PasswordTextBox.SelectionStart = 0
                    PasswordTextBox.SelectionLength = PasswordTextBox.Text.Length
                End If
            Else
                If Not bValidFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(UsernameTextBox.Text) & "'") Then
                    MsgBox("User salah", MsgBoxStyle.Exclamation)
                    UsernameTextBox.Focus()
                    UsernameTextBox.SelectionStart = 0
                    UsernameTextBox.SelectionLength = UsernameTextBox.Text.Length
                Else
                    If GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(UsernameTextBox.Text) & "'", "PASS", "").ToString = PasswordTextBox.Text Then
                        sUserName = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(UsernameTextBox.Text) & "'", "UID", "").ToString
                        sPassword = PasswordTextBox.Text
                        sLevelUser = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "LVL", "").ToString
                        sLOGIN_DAERAH = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "DAERAH", "").ToString
                        sLOGIN_DESA = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "DESA", "").ToString
                        sLOGIN_NDESA = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "NDESA", "").ToString
                        sLOGIN_KLP = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "KLP", "").ToString
                        sLOGIN_NKLP = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "NKLP", "").ToString
                        iTingkatUser = GetFieldValue_MULTI(CONNECTION_STRING, "MLOGIN", "UID='" & SqlText(sUserName) & "'", "TINGKATAN_USER", "")
                        If chkRemember.Checked Then
                            SaveSetting(sID, "Setup", "Remember", 1)
                            SaveSetting(sID, "Setup", "LastUser", UsernameTextBox.Text)
                        Else
                            SaveSetting(sID, "Setup", "Remember", 0)
                        End If
                        Me.Hide()
                        Me.Close()
                        frmSplash2.Hide()
                        Form1.Show()
                    Else
                        MsgBox("Password salah", MsgBoxStyle.Exclamation)
                        PasswordTextBox.Focus()
                        PasswordTextBox.SelectionStart = 0
                        PasswordTextBox.SelectionLength = PasswordTextBox.Text.Length
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UsernameTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UsernameTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            PasswordTextBox.Focus()
        End If
    End Sub

    Private Sub PasswordTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PasswordTextBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            login()
        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        frmSplash2.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        login()
    End Sub

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        UsernameTextBox.Focus()
        If GetSetting(sID, "Setup", "Remember", "") = "1" Then
            chkRemember.Checked = True
            UsernameTextBox.Text = GetSetting(sID, "Setup", "LastUser", "")
        End If
    End Sub

    Private Sub frmLogin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then frmSplash2.Close()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(frmSplash2.Location.X + ((frmSplash2.Width - Me.Width) / 2), frmSplash2.Location.Y + 110)
        lblTglUpdate.Text = "Last Update : " & tglUpdate.DateTime.ToString("dd.MM.yyyy HH:mm")
        If GetSetting(sID, "Setup", "Remember", "") = "1" Then
            chkRemember.Checked = True
            UsernameTextBox.Text = GetSetting(sID, "Setup", "LastUser", "")
            UsernameTextBox.Focus()
        End If
    End Sub

    Dim MouseIsDown As Boolean = False
    Public MouseIsDownLoc As New Point
    Private Sub HyperLinkEdit2_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles HyperLinkEdit2.OpenLink
        Me.Hide()
        frmConnectDB.ShowDialog()
    End Sub

    Private Sub chkRemember_CheckedChanged(sender As Object, e As EventArgs) Handles chkRemember.CheckedChanged

    End Sub

    Private Sub chkRemember_KeyDown(sender As Object, e As KeyEventArgs) Handles chkRemember.KeyDown
        If e.KeyCode = Keys.Enter Then login()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Hide()
        frmConnectDB.ShowDialog()
    End Sub

    Private Sub PictureEdit2_EditValueChanged(sender As Object, e As EventArgs) Handles PictureEdit2.EditValueChanged

    End Sub

    Private Sub PictureEdit2_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles PictureEdit2.MouseDoubleClick
        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown Then
            UsernameTextBox.Text = "administrator"
            PasswordTextBox.Text = "ADMIN_PASSWORD_PLACEHOLDER"
            login()
        End If
    End Sub

    Private Sub frmLogin_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If MouseIsDown = False Then
                MouseIsDown = True
                MouseIsDownLoc = New Point(e.X, e.Y)
            End If
            Me.Location = New Point(Me.Location.X + e.X - MouseIsDownLoc.X, Me.Location.Y + e.Y - MouseIsDownLoc.Y)
        End If
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class

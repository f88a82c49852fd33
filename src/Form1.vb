Public Class Form1
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReadSecurity()
    End Sub

    ''' <summary>
    ''' Closing the main window ends the program, unless it closes for a new login after a change of connection.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Not frmLogin.Visible Then frmSplash2.Close()
    End Sub

    Private Sub U1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles U1.ItemClick
        Me.Hide()
        frmConnectDB.ShowDialog()
        Me.Close()
    End Sub
End Class

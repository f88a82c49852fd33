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

    Private Sub M1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M1.ItemClick
        frmMJamaah.Show()
    End Sub

    Private Sub M2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M2.ItemClick
        frmTemplateIR.Show()
    End Sub

    Private Sub M3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M3.ItemClick
        frmDaftarNamaSetoran.Show()
    End Sub

    Private Sub M4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M4.ItemClick
        frmInputIRBulanan.Show()
    End Sub

    Private Sub M5_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M5.ItemClick
        frmSetoranKU2.Show()
    End Sub

    Private Sub M6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M6.ItemClick
        frmSetoranKU3.Show()
    End Sub

    Private Sub M8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M8.ItemClick
        frmKasMasuk.Show()
    End Sub

    Private Sub M9_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles M9.ItemClick
        frmKasKeluar.Show()
    End Sub

    Private Sub L1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles L1.ItemClick
        frmLapDataIR.Show()
    End Sub

    Private Sub L2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles L2.ItemClick
        frmRekapDataJamaah.Show()
    End Sub

    Private Sub L3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles L3.ItemClick
        frmLMutasiKas.Show()
    End Sub

    Private Sub barHapusData_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles barHapusData.ItemClick
        frmHapusData.Show()
    End Sub

    Private Sub U1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles U1.ItemClick
        Me.Hide()
        frmConnectDB.ShowDialog()
        Me.Close()
    End Sub
End Class

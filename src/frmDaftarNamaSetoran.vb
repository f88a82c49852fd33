#Region "Imports"
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
#End Region
''' <summary>
''' Form for one village's monthly deposit list (MDAFTAR_SETORAN). It shows the list for the month
''' and year picked in cboBulan and cboTahun, and can add, edit or delete entries. It can also copy
''' the previous month's list into an empty month, and post the list to every group of the village.
''' </summary>
Public Class frmDaftarNamaSetoran
#Region "Deklarasi"
    ''' <summary>
    ''' All three are replaced on each RefreshGrid call, so they always belong to the period shown
    ''' in the grid.
    ''' </summary>
    Dim dtRetail As DataTable 'Variabel untuk menampung data
    Dim daRetail As MySqlDataAdapter 'Jembatan penghubung antara dtRetail dan database
    Dim cbRetail As MySqlCommandBuilder 'Untuk mengupdate data yang kita input ke database
#End Region
#Region "Refresh Grid"
    Sub RefreshGrid() 'Menampilkan data pada grid
        Try
            ' Stored KOLOM codes 0–3 and LINK_KE codes 1–2 are turned into display labels here.
            ' GridView6_DoubleClick and popupHapus_ItemClick read these labels back and convert
            ' them to codes, so the label texts must stay in step with those handlers.
            sSQL = "SELECT RECNUM,CONCAT(NOMOR,'.') AS NOMOR,BULAN,TAHUN,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM,KETERANGAN,CASE WHEN LINK_KE=1 THEN 'Link Ke FR' WHEN LINK_KE=2 THEN 'Link Ke Kas' ELSE '-' END AS LINK_KE,KODE,NAMA FROM MDAFTAR_SETORAN " & vbCrLf
            ' The month is the combo index plus one, so January (index 0) filters BULAN='1'. The
            ' KOLOM labels start with 1.–4., so sorting them as text keeps the 0–3 code order.
            ' LPAD turns NOMOR 2 into 002 so that it sorts before 010.
            sSQL = sSQL & "WHERE BULAN='" & CStr(cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "' AND DESA='" & sLOGIN_DESA & "' ORDER BY KOLOM, LPAD(NOMOR,'3',0)"
            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            ' Binding the new table replaces the grid contents. If the query fails, the message
            ' box shows the error and the grid keeps its previous data source.
            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
#Region "Button Input"
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Adding is allowed only for the current month. The selected period and today are both
        ' built as "month.year" text. For example, March 2024 gives "3.2024"; if today is in April
        ' 2024 the text is "4.2024", so the add is refused.
        If CStr(cboBulan.SelectedIndex + 1) & "." & cboTahun.Text <> Month(Now) & "." & Year(Now) Then
            MsgBox("Tidak dapat menambah data, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", MsgBoxStyle.Exclamation, "Daftar Setoran")
            Exit Sub
        End If
        ' The shared input form is reset to new-entry mode. cboKolom, cboLinkKe and txtTipe are
        ' unlocked and the txtTipe button is shown. The double-click edit path does not touch
        ' these flags.
        With frmDaftarNamaSetoranInput
            .bEdit = False
            .txtNamaBulan.Text = cboBulan.Text
            .txtBulan.Text = CStr(cboBulan.SelectedIndex + 1)
            .txtTahun.Text = cboTahun.Text
            .txtKeterangan.Text = ""
            .txtTipe.Text = ""
            .cboKolom.SelectedIndex = 0
            .cboLinkKe.SelectedIndex = 0
            .cboLinkKe.Properties.ReadOnly = False
            .cboKolom.Properties.ReadOnly = False
            .txtTipe.Properties.ReadOnly = False
            .txtTipe.Properties.Buttons(0).Visible = True
            .ShowDialog(Form1)
        End With
    End Sub
#End Region
#Region "Form Load"
    Private Sub frmDaftarNamaSetoran_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The index is the current month minus one, matching the +1 used wherever the month is
        ' read. Changing the index fires cboBulan_SelectedIndexChanged, which runs RefreshGrid
        ' before any year is selected.
        cboBulan.SelectedIndex = Now.Month - 1

        Dim nTahun As Integer = 0
        cboTahun.Properties.Items.Clear()
        ' The year list runs from 2020 to ten years past the current year, and nTahun tracks each
        ' item's index. In 2025 the items are 2020–2035, and 2025 is selected at index 5. That
        ' selection also fires a refresh.
        For nLoop = 2020 To Now.Year + 10
            cboTahun.Properties.Items.Add(nLoop.ToString, nTahun, 0)
            If Now.Year = nLoop Then cboTahun.SelectedIndex = nTahun
            nTahun = nTahun + 1
        Next nLoop

        ' A final refresh after both combos are set, so the grid matches the initial period.
        RefreshGrid()
    End Sub
#End Region
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub repDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repDelete.ButtonClick

    End Sub

    Private Sub cboBulan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBulan.SelectedIndexChanged
        RefreshGrid()
    End Sub

    Private Sub cboTahun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTahun.SelectedIndexChanged
        RefreshGrid()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        ' Copying is allowed only into the current month, checked the same way as adding.
        If CStr(cboBulan.SelectedIndex + 1) & "." & cboTahun.Text <> Month(Now) & "." & Year(Now) Then
            MsgBox("Proses tidak bisa dilanjutkan, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", MsgBoxStyle.Exclamation, "Daftar Setoran")
            Exit Sub
        End If

        ' The copy is refused if the code finds any rows for this village in the selected month,
        ' so copying never mixes with existing entries.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "MDAFTAR_SETORAN", "DESA='" & sLOGIN_DESA & "'AND BULAN='" & CStr(cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'") Then
            MsgBox("Proses tidak dapat dilanjutkan, karena sudah terdapat data di Bulan : " & GetNamaBulan(cboBulan.SelectedIndex + 1) & " " & cboTahun.Text & vbCrLf & "Untuk dapat melakukan Proses Copy, pastikan data kosong untuk periode yang dipilih.", vbExclamation, "Daftar Setoran")
            Exit Sub
        End If

        ' MySQL's DATE_SUB finds the previous month and year. For January 2024 it gives BULAN 12
        ' and TAHUN 2023, so year boundaries are handled.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "MDAFTAR_SETORAN", "DESA='" & sLOGIN_DESA & "' AND BULAN=MONTH(DATE_SUB('" & cboTahun.Text & "/" & CStr(cboBulan.SelectedIndex + 1) & "/01', INTERVAL 1 MONTH)) AND TAHUN=YEAR(DATE_SUB('" & cboTahun.Text & "/" & CStr(cboBulan.SelectedIndex + 1) & "/01', INTERVAL 1 MONTH))") = False Then
            Dim dStartDate As Date = DateSerial(cboTahun.Text, cboBulan.SelectedIndex + 1, 1)
            ' DateSerial with day 0 gives the last day of the previous month. For example, (2024,
            ' 1, 0) gives 31 Dec 2023, and the message uses that month and year.
            Dim dLastDate As Date = DateSerial(Year(dStartDate), Month(dStartDate), 0)
            MsgBox("Data tidak ditemukan untuk Bulan : " & GetNamaBulan(dLastDate.Month) & " " & dLastDate.Year, vbExclamation, "Daftar Setoran")
            Exit Sub
        End If

        frmProgress.Show()
        frmProgress.lblInfo.Text = "Please Wait..."
        ' Update repaints the label before the SQL below runs on the UI thread.
        frmProgress.lblInfo.Update()

        sSQL = "INSERT INTO MDAFTAR_SETORAN(DESA,NDESA,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA) " & vbCrLf
        ' Every previous-month row is copied with its NOMOR, KOLOM, KETERANGAN, LINK_KE, KODE and
        ' NAMA. Each copy gets the selected BULAN and TAHUN, and NOW() as TGL_INPUT.
        sSQL = sSQL & "SELECT '" & sLOGIN_DESA & "' AS DESA,'" & sLOGIN_NDESA & "' AS NDESA,NOMOR,'" & cboBulan.SelectedIndex + 1 & "' AS BULAN,'" & cboTahun.Text & "' AS TAHUN,NOW() AS TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA FROM MDAFTAR_SETORAN WHERE DESA='" & sLOGIN_DESA & "' AND BULAN=MONTH(DATE_SUB('" & cboTahun.Text & "/" & CStr(cboBulan.SelectedIndex + 1) & "/01', INTERVAL 1 MONTH)) AND TAHUN=YEAR(DATE_SUB('" & cboTahun.Text & "/" & CStr(cboBulan.SelectedIndex + 1) & "/01', INTERVAL 1 MONTH))" & vbCrLf
        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

        RefreshGrid()

        frmProgress.Close()
    End Sub

    Private Sub GridView6_DoubleClick(sender As Object, e As EventArgs) Handles GridView6.DoubleClick
        ' Clicks on non-data rows, such as group or filter rows, are ignored so that
        ' GetRowCellValue reads a real record.
        If Not GridView6.IsDataRow(GridView6.FocusedRowHandle) Then Exit Sub
        With frmDaftarNamaSetoranInput
            .bEdit = True
            .txtRecnum.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString
            .txtNamaBulan.Text = cboBulan.Text
            .txtBulan.Text = CStr(cboBulan.SelectedIndex + 1)
            .txtTahun.Text = cboTahun.Text
            .txtKeterangan.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KETERANGAN").ToString
            ' The label is mapped back to a cboKolom index. Any label other than the first two
            ' selects index 2.
            If GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString = "1. PUSAT" Then
                .cboKolom.SelectedIndex = 0
            ElseIf GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString = "2. DAERAH" Then
                .cboKolom.SelectedIndex = 1
            Else
                .cboKolom.SelectedIndex = 2
            End If

            ' The cboLinkKe index equals the stored LINK_KE code: FR becomes 1, Kas becomes 2, and
            ' '-' becomes 0.
            If GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "LINK_KE").ToString = "Link Ke FR" Then
                .cboLinkKe.SelectedIndex = 1
            ElseIf GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "LINK_KE").ToString = "Link Ke Kas" Then
                .cboLinkKe.SelectedIndex = 2
            Else
                .cboLinkKe.SelectedIndex = 0
            End If
            .txtTipe.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KODE").ToString
            .ShowDialog(Form1)
        End With
    End Sub

    Private Sub frmDaftarNamaSetoran_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub GridView6_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs) Handles GridView6.PopupMenuShowing
        If e.HitInfo.InRow AndAlso GridView6.IsDataRow(e.HitInfo.RowHandle) Then
            ' The clicked row is focused first, so popupHapus_ItemClick acts on the row under the
            ' mouse and not the previous selection.
            GridView6.FocusedRowHandle = e.HitInfo.RowHandle
            PopupMenu1.ShowPopup(Control.MousePosition)
        End If
    End Sub

    Private Sub popupHapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles popupHapus.ItemClick
        Dim nNomor As Integer
        Dim nKolom As Integer = 0
        If MsgBox("Apakah data ini ingin dihapus?" & vbCrLf & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KETERANGAN").ToString, vbYesNo + vbInformation, "Hapus Data") = MsgBoxResult.Yes Then
            ' NOMOR here is the display text built by CONCAT in RefreshGrid, with a trailing dot.
            nNomor = CInt(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NOMOR"))
            ' nKolom stays 0 if the label matches none of the cases.
            Select Case GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString
                Case "1. PUSAT" : nKolom = 0
                Case "2. DAERAH" : nKolom = 1
                Case "3. DESA" : nKolom = 2
                Case "4. KELOMPOK" : nKolom = 3
            End Select
            ' RECNUM is escaped before it goes into the SQL text. The delete is also limited to
            ' the village and the period shown.
            sSQL = "DELETE FROM MDAFTAR_SETORAN WHERE DESA='" & sLOGIN_DESA & "' AND BULAN='" & CStr(cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "' AND RECNUM='" & MySqlHelper.EscapeString(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            ' Numbers after the deleted one in the same KOLOM move down by one, keeping the
            ' numbering continuous. For example, deleting number 3 turns 4 into 3 and 5 into 4.
            ' This must run after the delete so the removed row is not shifted.
            sSQL = "UPDATE MDAFTAR_SETORAN SET NOMOR=NOMOR-1 WHERE DESA='" & sLOGIN_DESA & "' AND BULAN='" & CStr(cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "' AND KOLOM='" & nKolom & "' AND NOMOR>'" & nNomor & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            RefreshGrid()
        End If
    End Sub

    ''' <summary>
    ''' Posting: the selected month's list is copied into TSETORAN_KU2 once for each group of the
    ''' village, with NILAI starting at 0.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        sSQL = "SELECT * FROM MKELOMPOK WHERE DESA='" & sLOGIN_DESA & "' ORDER BY KODE "
        Dim dsKlp As DataSet = New DataSet
        dsKlp = GetDataSet_MULTI(CONNECTION_STRING, "KLP", sSQL)

        ' With no groups nothing is posted and no message appears.
        If dsKlp.Tables("KLP").Rows.Count > 0 Then
            frmProgress.Show()
            frmProgress.PB.Refresh()
            ' PB runs from 1 to the number of groups and steps once per group.
            frmProgress.PB.Properties.Minimum = 1
            frmProgress.PB.Properties.Maximum = dsKlp.Tables("KLP").Rows.Count
            frmProgress.PB.Properties.Step = 1

            For n = 0 To dsKlp.Tables("KLP").Rows.Count - 1
                frmProgress.lblInfo.Text = "Posting Daftar Setoran Kelompok : " & dsKlp.Tables("KLP").Rows(n).Item("NAMA").ToString
                frmProgress.lblInfo.Update()
                frmProgress.PB.PerformStep()
                frmProgress.PB.Update()

                ' Groups that already have rows for this period are skipped, so posting again adds
                ' no duplicates.
                If bValidFieldValue_MULTI(CONNECTION_STRING, "TSETORAN_KU2", "DESA='" & sLOGIN_DESA & "' AND KLP='" & MySqlHelper.EscapeString(dsKlp.Tables("KLP").Rows(n).Item("KODE").ToString) & "' AND BULAN='" & CStr(cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'") Then GoTo SKIP

                'PREPARE SQL COMMAND
                sSQL = "INSERT INTO TSETORAN_KU2(DESA,NDESA,KLP,NKLP,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,NILAI) " & vbCrLf
                ' Group code and name are escaped. KODE and NAMA come from the list row itself,
                ' not from the group.
                sSQL = sSQL & "SELECT '" & sLOGIN_DESA & "' AS DESA,'" & sLOGIN_NDESA & "' AS NDESA,'" & MySqlHelper.EscapeString(dsKlp.Tables("KLP").Rows(n).Item("KODE").ToString) & "' AS KLP,'" & MySqlHelper.EscapeString(dsKlp.Tables("KLP").Rows(n).Item("NAMA").ToString) & "' AS NKLP,NOMOR,'" & cboBulan.SelectedIndex + 1 & "' AS BULAN,'" & cboTahun.Text & "' AS TAHUN,NOW() AS TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,0 AS NILAI FROM MDAFTAR_SETORAN WHERE DESA='" & sLOGIN_DESA & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & cboTahun.Text & "' " & vbCrLf
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
SKIP:
            Next

            frmProgress.Close()

            ' Shown after the loop ends, including when every group was skipped.
            MsgBox("Data berhasil diposting ke semua Kelompok.", vbInformation, "Posting Data")
        End If
    End Sub
End Class

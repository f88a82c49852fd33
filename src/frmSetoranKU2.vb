' Shows and maintains the TSETORAN_KU2 rows of the logged-in DESA and KLP for one month and year,
' picked in cboBulan and cboTahun. RefreshGrid reloads the grid on load and whenever either combo
' changes. Adding, copying and reloading are refused unless the chosen period is the current
' calendar month. Copy clones the previous month's rows into an empty period with NILAI zeroed,
' then fills LINK_KE 0 rows from TBULANAN_IR. Reload refills LINK_KE 1 rows from TBULANAN_IR and
' sets TOTAL_NILAI to NILAI plus NILAI_TALANGAN. Copy, Reload and delete end with RefreshGrid, and
' handlers that read grid cells map its display labels back to codes.
Imports MySql.Data.MySqlClient

Public Class frmSetoranKU2

    ''' <summary>
    ''' RefreshGrid rebuilds all three on every call. dtRetail is the grid's data source, so its
    ''' KOLOM and LINK_KE cells hold the display labels, not the stored codes.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder

    ''' <summary>
    ''' Nothing is treated as an empty string, so the escaped result can be placed between single
    ''' quotes in the SQL text without a null check.
    ''' </summary>
    Private Shared Function EscSql(ByVal sValue As String) As String
        Return MySqlHelper.EscapeString(If(sValue, ""))
    End Function

    Sub RefreshGrid()
        ' If anything fails here, the error is shown and the grid keeps its previous DataSource.
        Try

            ' KOLOM codes '0', '1' and '2' become labels numbered 1. to 3. in code order, and any
            ' other code shows as 4. KELOMPOK. NOMOR gets a trailing dot for display, and the
            ' delete handler later reads these same labels back.
            sSQL = "SELECT RECNUM,CONCAT(NOMOR,'.') AS NOMOR,BULAN,TAHUN,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM,KETERANGAN,CASE WHEN LINK_KE=1 THEN 'Link Ke FR' WHEN LINK_KE=2 THEN 'Link Ke Kas' ELSE '-' END AS LINK_KE,KODE,NAMA,NILAI,TIPE_KAS,NTIPE_KAS,KET_TALANGAN,NILAI_TALANGAN,TOTAL_NILAI FROM TSETORAN_KU2 WHERE DESA=@DESA AND KLP=@KLP AND BULAN=@BULAN AND TAHUN=@TAHUN " & vbCrLf
            ' LPAD pads the number to three characters so text ordering matches numeric ordering,
            ' e.g. 2 sorts before 10 within a KOLOM group.
            sSQL += "ORDER BY KOLOM, LPAD(NOMOR,'3',0)"

            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            daRetail.SelectCommand.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
            daRetail.SelectCommand.Parameters.AddWithValue("@KLP", sLOGIN_KLP)
            ' BULAN is the combo's zero-based index plus one, as text, e.g. index 2 gives "3".
            daRetail.SelectCommand.Parameters.AddWithValue("@BULAN", (cboBulan.SelectedIndex + 1).ToString)
            daRetail.SelectCommand.Parameters.AddWithValue("@TAHUN", cboTahun.Text)
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable : daRetail.Fill(dtRetail)

            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click

        ' Both sides become "month.year" strings, e.g. index 2 with year Y gives "3.Y". Any period
        ' other than the current month and year stops here.
        If cboBulan.SelectedIndex + 1 & "." & cboTahun.Text <> Month(Now) & "." & Year(Now) Then
            MsgBox("Tidak dapat menambah data, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", MsgBoxStyle.Exclamation, "Setoran KU 2")
            Exit Sub
        End If


        ' The dialog is the form's default instance, so control settings persist between openings.
        ' Each property that differs between add and edit is therefore set again here.
        With frmSetoranKU2Input
            .bEdit = False

            .txtNamaBulan.Text = cboBulan.Text
            .txtBulan.Text = cboBulan.SelectedIndex + 1
            .txtTahun.Text = cboTahun.Text
            .txtKeterangan.Text = ""
            .txtTipe.Text = ""
            .txtNilai.Value = 0
            .cboKolom.SelectedIndex = 0

            .cboLinkKe.SelectedIndex = 0
            .cboLinkKe.Properties.ReadOnly = False
            .cboKolom.Properties.ReadOnly = False
            .txtTipe.Properties.ReadOnly = False
            .txtTipe.Properties.Buttons(0).Visible = True
            ' The value starts read-only, matching how the edit handler treats link index 0.
            .txtNilai.Properties.ReadOnly = True

            .ShowDialog(Form1)
        End With
    End Sub

    Private Sub frmSetoranKU2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting these indices raises the SelectedIndexChanged handlers, so RefreshGrid can run
        ' more than once during Load. The final call comes after both combos are set.
        cboBulan.SelectedIndex = Now.Month - 1
        cboTahun.Properties.Items.Clear()
        Dim iIndex As Integer = 0
        ' The list runs from 2020 to ten years past the current year. iIndex tracks each item's
        ' position so the current year can be selected by index.
        For i = 2020 To Now.Year + 10
            cboTahun.Properties.Items.Add(i.ToString, iIndex, 0)
            If Now.Year = i Then cboTahun.SelectedIndex = iIndex
            iIndex += 1
        Next

        RefreshGrid()
    End Sub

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
        ' This uses the same current-period rule as adding a row.
        If cboBulan.SelectedIndex + 1 & "." & cboTahun.Text <> Month(Now) & "." & Year(Now) Then
            MsgBox("Proses tidak bisa dilanjutkan, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", MsgBoxStyle.Exclamation, "Setoran KU 2")
            Exit Sub
        End If

        'periksa data target
        If bValidFieldValue_MULTI(CONNECTION_STRING, "TSETORAN_KU2", "DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "'") = True Then
            MsgBox("Proses tidak dapat dilanjutkan, karena sudah terdapat data di Bulan : " & GetNamaBulan(cboBulan.SelectedIndex + 1) & " " & cboTahun.Text & vbCrLf & "Untuk dapat melakukan Proses Copy, pastikan data kosong untuk periode yang dipilih.", MsgBoxStyle.Exclamation, "Setoran KU 2")
            Exit Sub
        End If

        'periksa data acuan
        If bValidFieldValue_MULTI(CONNECTION_STRING, "TSETORAN_KU2", "DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND " &
                                  "BULAN=MONTH(DATE_SUB('" & EscSql(cboTahun.Text) & "/" & cboBulan.SelectedIndex + 1 & "/01', INTERVAL 1 MONTH)) AND " &
                                  "TAHUN=YEAR(DATE_SUB('" & EscSql(cboTahun.Text) & "/" & cboBulan.SelectedIndex + 1 & "/01', INTERVAL 1 MONTH))") = False Then
            Dim dStartDate As Date = DateSerial(CInt(cboTahun.Text), cboBulan.SelectedIndex + 1, 1)
            ' Day 0 of a month gives the last day of the month before, so the message names the
            ' month that was searched, e.g. December of Y-1 for January of Y.
            Dim dLastDate As Date = DateSerial(Year(dStartDate), Month(dStartDate), 0)
            MsgBox("Data tidak ditemukan untuk Bulan : " & GetNamaBulan(dLastDate.Month) & " " & dLastDate.Year, MsgBoxStyle.Exclamation, "Setoran KU 2")
            Exit Sub
        End If

        ' The progress form is modeless. The work below runs on the UI thread, so each label
        ' change calls Update to repaint at once.
        frmProgress.Show()
        frmProgress.lblInfo.Text = "Please Wait..." : frmProgress.lblInfo.Update()

        ' This copies each previous-month row into the chosen period under the login's codes and
        ' names, with the current time and NILAI reset to 0. NOMOR, KOLOM, KETERANGAN, LINK_KE,
        ' KODE and NAMA carry over. Columns outside this list, such as the talangan fields, are
        ' not copied.
        sSQL = "INSERT INTO TSETORAN_KU2(DESA,NDESA,KLP,NKLP,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,NILAI) " & vbCrLf
        sSQL += "SELECT '" & EscSql(sLOGIN_DESA) & "' AS DESA,'" & EscSql(sLOGIN_NDESA) & "' AS NDESA,'" & EscSql(sLOGIN_KLP) & "' AS KLP,'" & EscSql(sLOGIN_NKLP) & "' AS NKLP,NOMOR,'" & cboBulan.SelectedIndex + 1 & "' AS BULAN,'" & EscSql(cboTahun.Text) & "' AS TAHUN,NOW() AS TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,0 AS NILAI FROM TSETORAN_KU2 WHERE " &
                "DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND " &
                "BULAN=MONTH(DATE_SUB('" & EscSql(cboTahun.Text) & "/" & cboBulan.SelectedIndex + 1 & "/01', INTERVAL 1 MONTH)) AND " &
                "TAHUN=YEAR(DATE_SUB('" & EscSql(cboTahun.Text) & "/" & cboBulan.SelectedIndex + 1 & "/01', INTERVAL 1 MONTH))" & vbCrLf
        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

        'proses update integrasi
        Dim dsNilai As New DataSet
        ' Only rows with LINK_KE 0 are filled from the login's TBULANAN_IR, summed by BULAN, TAHUN and KODE.
        ' Reload uses LINK_KE 1 and SETOR_BULAN/SETOR_TAHUN instead.
        dsNilai = GetDataSet_MULTI(CONNECTION_STRING, "NILAI", "SELECT * FROM TSETORAN_KU2 WHERE DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "' AND LINK_KE='0'")
        ' The bar runs from 1 to the row count with step 1, so one PerformStep per row fills it.
        If dsNilai.Tables("NILAI").Rows.Count > 0 Then
            With frmProgress.PB.Properties
                .Minimum = 1
                .Maximum = dsNilai.Tables("NILAI").Rows.Count
                .Step = 1
            End With

            For i = 0 To dsNilai.Tables("NILAI").Rows.Count - 1
                frmProgress.PB.PerformStep()

                frmProgress.lblInfo.Text = dsNilai.Tables("NILAI").Rows(i).Item("KETERANGAN").ToString : frmProgress.lblInfo.Update()

                ' IFNULL makes a code with no TBULANAN_IR rows give 0. Invariant formatting keeps
                ' a dot as the decimal separator whatever the Windows locale, e.g. 1500.5 rather
                ' than 1500,5. The target row is matched by RECNUM, and TOTAL_NILAI is not written
                ' here.
                sSQL = "UPDATE TSETORAN_KU2 SET NILAI='" & CDbl(GetFieldValue_MULTI(CONNECTION_STRING, "TBULANAN_IR", "DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "' AND KODE='" & EscSql(dsNilai.Tables("NILAI").Rows(i).Item("KODE").ToString) & "'", "IFNULL(SUM(NILAI),0)", "")).ToString(Globalization.CultureInfo.InvariantCulture) & "' " &
                    "WHERE RECNUM='" & EscSql(dsNilai.Tables("NILAI").Rows(i).Item("RECNUM").ToString) & "'"
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            Next
        End If

        frmProgress.lblInfo.Text = "Refresh Data..." : frmProgress.lblInfo.Update()
        RefreshGrid()

        frmProgress.Close()
    End Sub

    Private Sub GridView6_DoubleClick(sender As Object, e As EventArgs) Handles GridView6.DoubleClick
        ' Group rows and an empty focus are ignored, so RECNUM below comes from a real data row.
        If Not GridView6.IsDataRow(GridView6.FocusedRowHandle) Then Exit Sub
        'Modify Data
        With frmSetoranKU2Input
            .bEdit = True
            'Get Old Data
            .txtRecnum.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString

            .txtNamaBulan.Text = cboBulan.Text
            .txtBulan.Text = cboBulan.SelectedIndex + 1
            .txtTahun.Text = cboTahun.Text

            .txtKeterangan.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KETERANGAN").ToString

            ' Labels are mapped back to combo indices. Any label other than PUSAT or DAERAH
            ' selects index 2.
            If GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString = "1. PUSAT" Then
                .cboKolom.SelectedIndex = 0
            ElseIf GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString = "2. DAERAH" Then
                .cboKolom.SelectedIndex = 1
            Else
                .cboKolom.SelectedIndex = 2
            End If

            ' The value stays read-only for the '-' and FR links, whose NILAI Copy (LINK_KE 0) and
            ' Reload (LINK_KE 1) write from TBULANAN_IR. Only Kas rows are typed in.
            If GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "LINK_KE").ToString = "Link Ke FR" Then
                .cboLinkKe.SelectedIndex = 1 : .txtNilai.Properties.ReadOnly = True
            ElseIf GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "LINK_KE").ToString = "Link Ke Kas" Then
                .cboLinkKe.SelectedIndex = 2 : .txtNilai.Properties.ReadOnly = False
            Else
                .cboLinkKe.SelectedIndex = 0 : .txtNilai.Properties.ReadOnly = True
            End If

            .txtTipe.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KODE").ToString
            .txtNilai.Value = CDbl(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NILAI"))
            ' Description and KOLOM are locked for an existing row.
            .txtKeterangan.Properties.ReadOnly = True : .cboKolom.Properties.ReadOnly = True

            .ShowDialog(Form1)
        End With
    End Sub

    Private Sub frmSetoranKU2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim sCriteria As String

        ' This criteria string uses the report filter syntax with bracketed field names, and
        ' limits the report to the login and the chosen period.
        sCriteria = "[DESA]='" & sLOGIN_DESA & "' AND [KLP]='" & sLOGIN_KLP & "' AND [BULAN]='" & cboBulan.SelectedIndex + 1 & "' AND [TAHUN]='" & cboTahun.Text & "' "

        ' sField and sValue are paired by index: each named report label receives the text at the
        ' same position.
        Dim sField(1) As String, sValue(1) As String
        sField(0) = "label1" : sValue(0) = "SETORAN INFAQ DAN SHODAQOH " & sLOGIN_NDESA

        sField(1) = "label3" : sValue(1) = "KELOMPOK : " & sLOGIN_NKLP & ", " & GetNamaBulan(cboBulan.SelectedIndex + 1).ToUpper & " TH " & cboTahun.Text

        ShowReportRibbon(Application.StartupPath & "\Report\LSetoranKU2.repx", sCriteria, sField, sValue, "Print Setoran KU 2", False, True)
    End Sub

    Private Sub SimpleButton5_Click(sender As Object, e As EventArgs) Handles SimpleButton5.Click
        ' Reload keeps the same current-period rule.
        If cboBulan.SelectedIndex + 1 & "." & cboTahun.Text <> Month(Now) & "." & Year(Now) Then
            MsgBox("Tidak dapat Reload data, Periode tidak sama dengan tanggal hari ini.", MsgBoxStyle.Exclamation, "Setoran KU 2")
            Exit Sub
        End If

        frmProgress.Show()
        frmProgress.lblInfo.Text = "Please Wait..." : frmProgress.lblInfo.Update()

        'proses update integrasi
        Dim dsNilai As New DataSet
        ' Only FR-linked rows are reloaded. Their source rows are matched by SETOR_BULAN and
        ' SETOR_TAHUN rather than BULAN and TAHUN.
        dsNilai = GetDataSet_MULTI(CONNECTION_STRING, "NILAI", "SELECT * FROM TSETORAN_KU2 WHERE DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "' AND LINK_KE='1'")
        If dsNilai.Tables("NILAI").Rows.Count > 0 Then
            With frmProgress.PB.Properties
                .Minimum = 1
                .Maximum = dsNilai.Tables("NILAI").Rows.Count
                .Step = 1
            End With

            Dim sKode As String = ""
            Dim nPem As Double = 0

            For i = 0 To dsNilai.Tables("NILAI").Rows.Count - 1
                frmProgress.PB.PerformStep()

                frmProgress.lblInfo.Text = dsNilai.Tables("NILAI").Rows(i).Item("KETERANGAN").ToString : frmProgress.lblInfo.Update()

                sKode = dsNilai.Tables("NILAI").Rows(i).Item("KODE").ToString

                ' The sum is 0 when no TBULANAN_IR row has this KODE for the chosen period.
                nPem = CDbl(GetFieldValue_MULTI(CONNECTION_STRING, "TBULANAN_IR", "DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & EscSql(cboTahun.Text) & "' AND KODE='" & EscSql(sKode) & "'", "IFNULL(SUM(NILAI),0)", ""))

                ' TOTAL_NILAI is computed in SQL from the row's stored talangan, e.g. a sum of
                ' 200000 with NILAI_TALANGAN 50000 gives 250000.
                sSQL = "UPDATE TSETORAN_KU2 SET NILAI='" & nPem.ToString(Globalization.CultureInfo.InvariantCulture) & "',TOTAL_NILAI=" & nPem.ToString(Globalization.CultureInfo.InvariantCulture) & "+NILAI_TALANGAN " &
                    "WHERE RECNUM='" & EscSql(dsNilai.Tables("NILAI").Rows(i).Item("RECNUM").ToString) & "'"

                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            Next
        End If

        frmProgress.lblInfo.Text = "Refresh Data..." : frmProgress.lblInfo.Update()
        RefreshGrid()

        frmProgress.Close()
    End Sub

    Private Sub GridView6_PopupMenuShowing(sender As Object, e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridView6.PopupMenuShowing
        ' The clicked data row is focused before the menu opens, because the popup item handlers
        ' act on FocusedRowHandle.
        If e.HitInfo.InRow = True AndAlso GridView6.IsDataRow(e.HitInfo.RowHandle) Then
            Me.GridView6.FocusedRowHandle = e.HitInfo.RowHandle
            Me.PopupMenu1.ShowPopup(Control.MousePosition)
        End If
    End Sub

    Private Sub popupHapus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles popupHapus.ItemClick
        ' The confirmation shows the row's description so the user can check which row is about to
        ' go.
        If MsgBox("Apakah data ini ingin dihapus?" & vbCrLf & "" & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KETERANGAN").ToString, vbYesNo + vbInformation, "Hapus Data") = vbYes Then

            ' NOMOR and KOLOM are read back from the grid so the remaining numbers in the same
            ' KOLOM group can be shifted after the delete.
            Dim iNomor As Integer = CInt(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NOMOR"))
            Dim iKolom As Integer = 0

            ' This is the reverse of the label mapping in RefreshGrid's query, giving the stored
            ' KOLOM code.
            Select Case GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KOLOM").ToString
                Case "1. PUSAT" : iKolom = 0
                Case "2. DAERAH" : iKolom = 1
                Case "3. DESA" : iKolom = 2
                Case "4. KELOMPOK" : iKolom = 3
            End Select

            ' Only the chosen row is removed, even where another row of the period has the same
            ' text.
            sSQL = "DELETE FROM TSETORAN_KU2 WHERE DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "' AND RECNUM='" & MySqlHelper.EscapeString(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            ' Rows after the deleted one in the same KOLOM group move down by one to close the
            ' gap. For example, deleting 3 from a group numbered 1 to 5 turns 4 and 5 into 3 and
            ' 4.
            sSQL = "UPDATE TSETORAN_KU2 SET NOMOR=NOMOR-1 WHERE DESA='" & EscSql(sLOGIN_DESA) & "' AND KLP='" & EscSql(sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & EscSql(cboTahun.Text) & "' AND KOLOM='" & iKolom & "' AND NOMOR>'" & iNomor & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            RefreshGrid()
        End If
    End Sub

    Private Sub popupTalangan_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles popupTalangan.ItemClick
        ' The comparison ignores case. Only FR-linked rows get a talangan, which Reload adds into
        ' TOTAL_NILAI.
        If GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "LINK_KE").ToString.ToUpper = "LINK KE FR" Then
            'Modify Data
            With frmSetoranKU2Talangan

                ' The talangan dialog receives the row's RECNUM, TIPE_KAS, KET_TALANGAN and
                ' NILAI_TALANGAN from the grid, so it opens showing the current talangan.
                .txtRecnum.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString

                .txtTipe.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "TIPE_KAS").ToString
                .txtKeterangan.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KET_TALANGAN").ToString
                .txtNilai.Value = CDbl(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NILAI_TALANGAN"))

                .ShowDialog()
            End With
        Else
            MsgBox("Hanya Link ke FR saja yang bisa ditambahkan Talangan Kas.", MsgBoxStyle.Exclamation, "Talangan Kas")
        End If
    End Sub

End Class

Imports DevExpress
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Public Class frmTemplateIR
    ''' <summary>
    ''' The table, adapter and command builder are replaced with new objects on every RefreshGrid
    ''' call, and grdGrid is rebound to the new table.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder

    ''' <summary>
    ''' Each time the form is activated, focus returns to the month combo.
    ''' </summary>
    Private Sub frmTemplateIR_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        cboBulan.Focus()
    End Sub
    ''' <summary>
    ''' F4, F5, F6 and F12 act only while the matching button is enabled. Escape closes the form
    ''' only while cmdTambah is enabled.
    ''' </summary>
    Private Sub frmTemplateIR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If cmdTambah.Enabled = True Then Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            If cmdTambah.Enabled = True Then cmdTambah.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            If cmdUbah.Enabled = True Then cmdUbah.PerformClick()
        ElseIf e.KeyCode = Keys.F6 Then
            If cmdHapus.Enabled = True Then cmdHapus.PerformClick()
        ElseIf e.KeyCode = Keys.F12 Then
            If cmdSimpan.Enabled = True Then cmdSimpan.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Sets up the period pickers, then loads the grid. All three month combos start at the current
    ''' month. All three year combos get the same list, from 2020 to ten years past the current
    ''' year. Because the three lists are identical, a SelectedIndex from one year combo points to
    ''' the same year in the others. The final RefreshGrid shows the selected month and year once
    ''' both combos have been set.
    ''' </summary>
    Private Sub frmTemplateIR_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim X As Integer = 0

        ' At user level 3, the button that opens the copy panel is hidden, so the copy feature
        ' cannot be reached from this form.
        If iTingkatUser = 3 Then 'Kelompok
            SimpleButton2.Visible = False
        End If

        ' Index plus one is used as the month number throughout, so January is index 0. For March,
        ' Now.Month is 3, giving index 2.
        cboBulan.SelectedIndex = Now.Month - 1 'Bulan sekarang
        cboBulanCopy.SelectedIndex = Now.Month - 1 'Bulan sekarang
        cboBulanCopy2.SelectedIndex = Now.Month - 1 'Bulan sekarang

        cboTahun.Properties.Items.Clear()
        cboTahunCopy.Properties.Items.Clear()
        cboTahunCopy2.Properties.Items.Clear()

        ' X tracks each year's position in the list, so the current year can be selected by index.
        ' In 2024 the list runs 2020 to 2034, and 2024 lands at index 4.
        X = 0
        For n As Integer = 2020 To Now.Year + 10 'Tahun 2020 sd ditambah 10 tahun mendatang
            cboTahun.Properties.Items.Add(n.ToString, X, 0)
            cboTahunCopy.Properties.Items.Add(n.ToString, X, 0)
            cboTahunCopy2.Properties.Items.Add(n.ToString, X, 0)

            If Now.Year = n Then
                cboTahun.SelectedIndex = X 'Tahun sekarang
                cboTahunCopy.SelectedIndex = X 'Tahun sekarang
                cboTahunCopy2.SelectedIndex = X 'Tahun sekarang
            End If
            X += 1
        Next

        ' Every filter passed to RefreshGrid starts with AND, because it is appended after the KLP
        ' condition.
        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
    End Sub
    Private Sub frmTemplateIR_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
    End Sub
    Private Sub cmdKeluar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads the MTEMPLATE_IR rows of the logged-in group (sLOGIN_KLP), plus the caller's extra
    ''' filter, in RECNUM order. NOMOR is shown with a trailing dot. The level-name column shows
    ''' NDESA when TINGKATAN_USER is 2 and NKLP otherwise. KOLOM codes 0, 1 and 2 become labels, and
    ''' any other value becomes '4. KELOMPOK'. If the query fails, the error text is shown and the
    ''' grid keeps its previous data source.
    ''' </summary>
    Private Sub RefreshGrid(sWhere As String)
        Try
            sSQL = "SELECT CONCAT(NOMOR,'.') AS NOMOR,TINGKATAN_USER,CASE WHEN TINGKATAN_USER=2 THEN NDESA ELSE NKLP END AS NTINGKATAN_USER," &
                "RECNUM,KODE,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' " &
                "ELSE '4. KELOMPOK' END AS KOLOM FROM MTEMPLATE_IR WHERE KLP='" & sLOGIN_KLP & "' "
            ' With an empty filter, every row of the group is listed.
            If Not sWhere = "" Then
                sSQL = sSQL & sWhere & vbCrLf
            End If
            sSQL = sSQL & "ORDER BY RECNUM" & vbCrLf

            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the ROW_NO column with a 1-based position and a dot, so list index 0 shows "1.". For a
    ''' negative list index, the view's row count is shown instead.
    ''' </summary>
    Private Sub GridView6_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView6.CustomColumnDisplayText
        Dim column As DevExpress.XtraGrid.Columns.GridColumn = e.Column

        If column.Name = "ROW_NO" Then
            If e.ListSourceRowIndex >= 0 Then
                e.DisplayText = (e.ListSourceRowIndex + 1).ToString & "." 'row indicator
            Else
                e.DisplayText = GridView6.RowCount.ToString & "."
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each change to the code field queries MKETERANGAN_IR twice by RECNUM: once for the name and
    ''' once for KOLOM. Unlike the SQL CASE in RefreshGrid, an unknown or missing KOLOM leaves the
    ''' column text empty here. An empty name then makes the add button refuse to insert.
    ''' </summary>
    Private Sub txtKeterangan_EditValueChanged(sender As Object, e As EventArgs) Handles txtKeterangan.EditValueChanged
        txtNamaKeterangan.Text = Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'", "NAMA", "").ToString
        Select Case Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'", "KOLOM", "").ToString
            Case "0"
                txtKolom.Text = "1. PUSAT"
            Case "1"
                txtKolom.Text = "2. DAERAH"
            Case "2"
                txtKolom.Text = "3. DESA"
            Case "3"
                txtKolom.Text = "4. KELOMPOK"
            Case Else
                txtKolom.Text = ""
        End Select

    End Sub
    ''' <summary>
    ''' Lists the group's MKETERANGAN_IR entries with KOLOM 3. When the prompt returns True,
    ''' sValues(0) (the chosen RECNUM) goes into the code field, which triggers the name and column
    ''' lookup above.
    ''' </summary>
    Private Sub txtKeterangan_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtKeterangan.ButtonClick
        sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' " &
            "ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE KOLOM='3' AND KLP='" & sLOGIN_KLP & "' "
        If Database.ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", _
                               New String() {"Kode", "Nama", "Kolom"}, True, New String() {"RECNUM"}, _
                               New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", Database.CONNECTION_STRING) Then
            txtKeterangan.Text = sValues(0)

        End If
    End Sub
    ''' <summary>
    ''' Adds one entry to the selected month and year. A code already present there is rejected. The
    ''' column label is turned back into its code. The new row is marked TINGKATAN_USER 3 and
    ''' stamped with the login's desa and group.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If txtKeterangan.Text = "" OrElse txtNamaKeterangan.Text = "" Then
            MsgBox("Pilih Keterangan IR dahulu.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Validasi")
            txtKeterangan.Focus()
        Else
            If Database.bValidFieldValue_MULTI(Database.CONNECTION_STRING, "MTEMPLATE_IR", "BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & _
                                               "' AND KODE='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'") Then
                MsgBox("Keterangan IR sudah ada.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Validasi")
                txtKeterangan.Focus()
            Else
                Dim iKolom As Integer = 0, iNomor As Integer = 0
                ' A label that matches none of the cases leaves iKolom at 0.
                Select Case txtKolom.Text.ToUpper
                    Case "1. PUSAT"
                        iKolom = 0
                    Case "2. DAERAH"
                        iKolom = 1
                    Case "3. DESA"
                        iKolom = 2
                    Case "4. KELOMPOK"
                        iKolom = 3
                End Select

                ' NOMOR is the next number within the same month, year, column and group. If 1, 2
                ' and 3 exist, the new row gets 4. With no rows, IFNULL yields 0, so numbering
                ' starts at 1.
                iNomor = CInt(Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "MTEMPLATE_IR", "BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & _
                                            "' AND KOLOM='" & iKolom & "' AND KLP='" & sLOGIN_KLP & "'", "IFNULL(MAX(NOMOR),0)", "")) + 1

                sSQL = "INSERT INTO MTEMPLATE_IR(TINGKATAN_USER,DESA,NDESA,KLP,NKLP,KODE,NAMA,KOLOM,BULAN,TAHUN,NOMOR) " &
                    "VALUES ('3','" & sLOGIN_DESA & "','" & sLOGIN_NDESA & "','" & sLOGIN_KLP & "','" & sLOGIN_NKLP & "','" &
                    MySqlHelper.EscapeString(txtKeterangan.Text) & "','" & MySqlHelper.EscapeString(txtNamaKeterangan.Text) & "','" & iKolom & "','" & (cboBulan.SelectedIndex + 1) & "','" & cboTahun.Text & "','" & iNomor & "')"
                ExecuteSQL_MULTI(Database.CONNECTION_STRING, sSQL)

                Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")

                ' Clearing the code re-runs the lookup, which also resets the name and column
                ' fields.
                txtKeterangan.Text = ""
                txtKeterangan.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the main month or year reloads the grid for that period.
    ''' </summary>
    Private Sub cboBulan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBulan.SelectedIndexChanged
        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
    End Sub

    Private Sub cboTahun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTahun.SelectedIndexChanged
        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
    End Sub

    ''' <summary>
    ''' Pressing Enter on an empty code opens the same picker as the button. With a code already
    ''' entered, Enter moves focus to the add button.
    ''' </summary>
    Private Sub txtKeterangan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtKeterangan.Text = "" Then
                sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' " &
                       "ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE KOLOM='3' AND KLP='" & sLOGIN_KLP & "' "
                If Database.ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", _
                                       New String() {"Kode", "Nama", "Kolom"}, True, New String() {"RECNUM"}, _
                                       New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", Database.CONNECTION_STRING) Then
                    txtKeterangan.Text = sValues(0)

                End If
            Else
                SimpleButton1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns from the copy panel to the main entry panel.
    ''' </summary>
    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        PanelControl1.Visible = True
        PanelControl3.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the copy panel and reloads the grid with a fixed TAHUN='9999' filter instead of the
    ''' combo values.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        PanelControl1.Visible = False
        PanelControl3.Visible = True
        Call RefreshGrid("AND TAHUN='9999'")
    End Sub

    ''' <summary>
    ''' Copies template rows from the source period (cboBulanCopy, cboTahunCopy) to the target
    ''' period (cboBulanCopy2, cboTahunCopy2). The existence check and the source selection match on
    ''' month and year only. If the target is empty, one INSERT ... SELECT copies every source row
    ''' with its NOMOR unchanged.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        If Database.bValidFieldValue_MULTI(Database.CONNECTION_STRING, "MTEMPLATE_IR", "BULAN='" & (cboBulanCopy2.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy2.Text & "'") Then
            If MsgBox("Data untuk bulan " & cboBulanCopy2.Text & " " & cboTahunCopy2.Text & " sudah ada." & vbCrLf &
                      "Apakah tetap ingin dilanjut? Proses hanya akan menambahkan data yang belum ada saja?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Pesan") = MsgBoxResult.Yes Then

                ' Merge path, run only after the user answers Yes. Source rows are handled one at
                ' a time. Any row whose KODE already exists in the target is skipped. For example,
                ' source codes A, B, C against a target holding B inserts only A and C.
                sSQL = "SELECT * FROM MTEMPLATE_IR WHERE BULAN='" & (cboBulanCopy.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy.Text & "'"
                Dim dsCopy As DataSet = New DataSet
                dsCopy = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "MTEMPLATE_IR", sSQL)

                If dsCopy.Tables("MTEMPLATE_IR").Rows.Count > 0 Then
                    For n As Integer = 0 To dsCopy.Tables("MTEMPLATE_IR").Rows.Count - 1
                        If Database.bValidFieldValue_MULTI(Database.CONNECTION_STRING, "MTEMPLATE_IR", "KODE='" & MySqlHelper.EscapeString(dsCopy.Tables("MTEMPLATE_IR").Rows(n)("KODE").ToString) & _
                                                           "' AND BULAN='" & (cboBulanCopy2.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy2.Text & "'") Then
                            Continue For
                        End If

                        ' Each copy re-reads the source row by RECNUM, keeping its level, desa,
                        ' group and NOMOR. KODE, NAMA and KOLOM come from the loaded row, and
                        ' BULAN and TAHUN are the target values.
                        sSQL = "INSERT INTO MTEMPLATE_IR(TINGKATAN_USER,DESA,NDESA,KLP,NKLP,NOMOR,KODE,NAMA,KOLOM,BULAN,TAHUN) SELECT TINGKATAN_USER,DESA,NDESA,KLP,NKLP,NOMOR," & vbCrLf
                        sSQL = sSQL & "'" & MySqlHelper.EscapeString(dsCopy.Tables("MTEMPLATE_IR").Rows(n)("KODE").ToString) & "','" & MySqlHelper.EscapeString(dsCopy.Tables("MTEMPLATE_IR").Rows(n)("NAMA").ToString) & "'," & vbCrLf
                        sSQL = sSQL & "'" & MySqlHelper.EscapeString(dsCopy.Tables("MTEMPLATE_IR").Rows(n)("KOLOM").ToString) & "','" & (cboBulanCopy2.SelectedIndex + 1) & "','" & cboTahunCopy2.Text & "' FROM MTEMPLATE_IR WHERE RECNUM='" & dsCopy.Tables("MTEMPLATE_IR").Rows(n)("RECNUM").ToString & "'" & vbCrLf
                        ExecuteSQL_MULTI(Database.CONNECTION_STRING, sSQL)
                    Next
                End If
            End If
        Else
            sSQL = "INSERT INTO MTEMPLATE_IR(TINGKATAN_USER,DESA,NDESA,KLP,NKLP,NOMOR,KODE,NAMA,KOLOM,BULAN,TAHUN)" & vbCrLf
            sSQL = sSQL + "SELECT TINGKATAN_USER,DESA,NDESA,KLP,NKLP,NOMOR,KODE,NAMA,KOLOM,'" & (cboBulanCopy2.SelectedIndex + 1) & "' AS BULAN,'" & cboTahunCopy2.Text & "' AS TAHUN FROM MTEMPLATE_IR WHERE BULAN='" & (cboBulanCopy.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy.Text & "' "
            ExecuteSQL_MULTI(Database.CONNECTION_STRING, sSQL)
        End If

        ' After copying, the main combos move to the source period, not the target, and the grid
        ' shows that period.
        cboBulan.SelectedIndex = cboBulanCopy.SelectedIndex
        cboTahun.SelectedIndex = cboTahunCopy.SelectedIndex

        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")

    End Sub

    ''' <summary>
    ''' Changing the target month or year shows the target period's rows in the grid, so existing
    ''' data can be seen before copying.
    ''' </summary>
    Private Sub cboBulanCopy2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBulanCopy2.SelectedIndexChanged
        Call RefreshGrid("AND BULAN='" & (cboBulanCopy2.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy2.Text & "'")
    End Sub

    Private Sub cboTahunCopy2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTahunCopy2.SelectedIndexChanged
        Call RefreshGrid("AND BULAN='" & (cboBulanCopy2.SelectedIndex + 1) & "' AND TAHUN='" & cboTahunCopy2.Text & "'")
    End Sub

    ''' <summary>
    ''' Deletes the focused row after confirmation, which shows its NAMA. Only rows whose
    ''' TINGKATAN_USER equals the current user level can be deleted.
    ''' </summary>
    Private Sub repDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repDelete.ButtonClick
        If MsgBox("Apakah data ini ingin dihapus?" & vbCrLf & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NAMA").ToString, MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Hapus Data") = MsgBoxResult.Yes Then
            If iTingkatUser.ToString <> GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "TINGKATAN_USER").ToString Then
                MsgBox("Data tidak dapat dihapus.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Validasi")
                Exit Sub
            End If

            ' Blocks the delete if TBULANAN_IR has the same KODE in the month and year of the main
            ' combos. These come from the combos, not from the row itself.
            If Database.bValidFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text &
                                               "' AND KODE='" & MySqlHelper.EscapeString(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "KODE").ToString) & "'") Then
                MsgBox("Data tidak dapat dihapus, dikarenakan sudah digunakan di Input FR Bulanan.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Validasi")
                Exit Sub
            End If


            ' The row is removed by its RECNUM, and the grid is then reloaded for the main period.
            sSQL = "DELETE FROM MTEMPLATE_IR WHERE RECNUM='" & MySqlHelper.EscapeString(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString) & "'"
            ExecuteSQL_MULTI(Database.CONNECTION_STRING, sSQL)

            Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
        End If
    End Sub

    ''' <summary>
    ''' Both desa and group handlers reload the grid for the main month and year only. The filter
    ''' does not use any desa or group selection.
    ''' </summary>
    Private Sub cboDesa_SelectedIndexChanged(sender As Object, e As EventArgs)
        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
    End Sub

    Private Sub cboKelompok_SelectedIndexChanged(sender As Object, e As EventArgs)
        Call RefreshGrid("AND BULAN='" & (cboBulan.SelectedIndex + 1) & "' AND TAHUN='" & cboTahun.Text & "'")
    End Sub
End Class

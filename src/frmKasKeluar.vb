' A Windows Forms screen for cash-out vouchers: a header row in TKAS_KELUARA and optional detail
' lines in TKAS_KELUARB, both keyed by NO_KAS. Buttons and function keys switch the form between a
' browse mode and an edit mode through setTombol. Headers are saved by SimpanKasHeader. Lines are
' edited in the grid and written back through the adapter that RefreshGrid builds, after which
' HitungTotalGrid copies their sum into the header's NILAI. The flag bEdit decides whether a save
' inserts a new header or updates the current one.
Imports MySql.Data.MySqlClient
Public Class frmKasKeluar
    Private bDariNavigasi As Boolean = False
    ''' <summary>
    ''' Holds the detail lines bound to the grid; SaveGridData writes its changes back, so
    ''' RefreshGrid must have run for the current voucher first.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder
    ''' <summary>
    ''' True after Ubah, or after the first save of a voucher with detail lines, so that the next
    ''' SimpanData updates instead of inserting again.
    ''' </summary>
    Private bEdit As Boolean = False
    ''' <summary>
    ''' Rebuilds the adapter and table on each call, so unsaved grid edits are dropped and the grid
    ''' shows what the database holds for that voucher.
    ''' </summary>
    Public Sub RefreshGrid(sKey As String)
        Try
            sSQL = "SELECT * FROM TKAS_KELUARB WHERE NO_KAS=@NO_KAS ORDER BY RECNUM"
            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            daRetail.SelectCommand.Parameters.AddWithValue("@NO_KAS", sKey)
            cbRetail = New MySqlCommandBuilder(rsDA)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True gives browse mode: only Tambah and Tabel are enabled and the fields are read-only.
    ''' False gives edit mode, with the opposite buttons and editable fields.
    ''' </summary>
    Private Sub setTombol(bCheck As Boolean)
        cmdTambah.Enabled = bCheck
        cmdTabel.Enabled = bCheck
        cmdUbah.Enabled = Not bCheck
        cmdHapus.Enabled = Not bCheck
        cmdSimpan.Enabled = Not bCheck
        LockedControl(Not bCheck)
    End Sub
    ''' <summary>
    ''' Leaves the form empty with the grid hidden; the grid is reloaded with an empty key rather
    ''' than kept holding the previous voucher's lines.
    ''' </summary>
    Private Sub ClearForm()
        txtFaktur.Text = ""
        dtTgl.Text = ""
        txtTipeKas.Text = ""
        cboAdaDetail.SelectedIndex = -1
        txtKeterangan.Text = ""
        txtNilai.Value = 0
        RefreshGrid("")
        grdGrid.Visible = False
    End Sub
    ''' <summary>
    ''' Passing True makes the fields editable and shows the type lookup button; the voucher number
    ''' and type name stay read-only either way.
    ''' </summary>
    Private Sub LockedControl(bLocked As Boolean)
        txtFaktur.Properties.ReadOnly = True
        dtTgl.Properties.ReadOnly = Not bLocked
        txtTipeKas.Properties.ReadOnly = Not bLocked
        txtTipeKas.Properties.Buttons(0).Visible = bLocked
        txtNamaTipeKas.Properties.ReadOnly = True
        cboAdaDetail.Properties.ReadOnly = Not bLocked
        txtKeterangan.Properties.ReadOnly = Not bLocked
        txtNilai.Properties.ReadOnly = Not bLocked
        grdGrid.Enabled = bLocked
    End Sub
    ''' <summary>
    ''' Loads one header by NO_KAS into the fields and its lines into the grid; an unknown number
    ''' clears the form instead.
    ''' </summary>
    Private Sub RefreshData(sKey As String)
        Try
            sSQL = "SELECT * FROM TKAS_KELUARA WHERE NO_KAS='" + MySqlHelper.EscapeString(sKey) + "'"
            Dim ds = New DataSet
            ds = GetDataSet_MULTI(CONNECTION_STRING, "TKAS", sSQL)
            If ds.Tables("TKAS").Rows.Count > 0 Then
                txtFaktur.Text = ds.Tables("TKAS").Rows(0)("NO_KAS").ToString
                dtTgl.DateTime = CDate(ds.Tables("TKAS").Rows(0)("TGL"))
                txtTipeKas.Text = ds.Tables("TKAS").Rows(0)("TIPE_KAS").ToString
                ' ADA_DETAIL maps straight to the combo index (0 = with lines, 1 = without). NILAI
                ' is set after it, because a change to index 0 zeroes txtNilai in
                ' cboAdaDetail_SelectedIndexChanged.
                cboAdaDetail.SelectedIndex = CInt(ds.Tables("TKAS").Rows(0)("ADA_DETAIL"))
                txtKeterangan.Text = ds.Tables("TKAS").Rows(0)("KETERANGAN").ToString
                txtNilai.Value = CDbl(ds.Tables("TKAS").Rows(0)("NILAI"))
                RefreshGrid(sKey)
                cmdUbah.Enabled = True
                cmdHapus.Enabled = True
            Else
                ClearForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the field at fault. A nonzero
    ''' Nilai is only required for index 1, because with lines the total comes from HitungTotalGrid.
    ''' An exception also gives False.
    ''' </summary>
    Private Function DataIsValid() As Boolean
        Try
            If txtTipeKas.Text = "" Then
                MsgBox("Tipe Kas tidak boleh kosong.", MsgBoxStyle.Information, "Pesan")
                txtTipeKas.Focus()
                Return False
            ElseIf bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" + MySqlHelper.EscapeString(txtTipeKas.Text) + "'") = False Then
                MsgBox("Salah pengisian di kolom Tipe Kas.", MsgBoxStyle.Information, "Pesan")
                txtTipeKas.Focus()
                Return False
            ElseIf txtKeterangan.Text = "" Then
                MsgBox("Keterangan tidak boleh kosong.", MsgBoxStyle.Information, "Pesan")
                txtKeterangan.Focus()
                Return False
            ElseIf cboAdaDetail.SelectedIndex = 1 Then
                If txtNilai.Value = 0 Then
                    MsgBox("Nilai tidak boleh nol.", MsgBoxStyle.Information, "Pesan")
                    txtNilai.Focus()
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Up and Down are marked handled, so the date editor does not act on the arrow keys.
    ''' </summary>
    Private Sub dtTgl_KeyDown(sender As Object, e As KeyEventArgs) Handles dtTgl.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTipeKas.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            e.Handled = True
        ElseIf e.KeyCode = Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtTipeKas_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTipeKas.ButtonClick
        ' The prompt query lists NAMA then RECNUM, so sValues(1) is the code; setting the text
        ' fires EditValueChanged, which fills in the type name.
        If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", {"Nama", "Kode"}, False, {"RECNUM"}, {300, 100}, {True, True}, "", "") = True Then txtTipeKas.Text = sValues(1)
    End Sub
    ''' <summary>
    ''' Enter with an empty or unknown code opens the lookup instead of moving on; F1 always opens
    ''' it.
    ''' </summary>
    Private Sub txtTipeKas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipeKas.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTipeKas.Text = "" Or bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" + MySqlHelper.EscapeString(txtTipeKas.Text) + "'") = False Then
                If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", {"Nama", "Kode"}, False, {"RECNUM"}, {300, 100}, {True, True}, "", "") = True Then txtTipeKas.Text = sValues(1)
            Else
                cboAdaDetail.Focus()
            End If
        ElseIf e.KeyCode = Keys.F1 Then
            If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", {"Nama", "Kode"}, False, {"RECNUM"}, {300, 100}, {True, True}, "", "") = True Then txtTipeKas.Text = sValues(1)
        End If
    End Sub
    Private Sub cboAdaDetail_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAdaDetail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKeterangan.Focus()
        End If
    End Sub
    ''' <summary>
    ''' With lines (index 0), Nilai is read-only, so Enter saves at once instead of moving to it.
    ''' </summary>
    Private Sub txtKeterangan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboAdaDetail.SelectedIndex = 0 Then
                SimpanData()
            Else
                txtNilai.Focus()
            End If
        End If
    End Sub
    Private Sub txtNilai_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNilai.KeyDown
        If e.KeyCode = Keys.Enter Then
            SimpanData()
        End If
    End Sub

    Private Sub frmKasKeluar_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        cmdTambah.Focus()
    End Sub
    ''' <summary>
    ''' Escape closes the form only in browse mode. In edit mode it cancels back to browse mode, but
    ''' not while the detail grid is shown. The function keys click only buttons that are currently
    ''' enabled.
    ''' </summary>
    Private Sub frmKasKeluar_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            If cmdTambah.Enabled Then
                Me.Close()
            Else
                If Not grdGrid.Visible Then
                    setTombol(True)
                    ClearForm()
                    cmdTambah.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            If cmdTambah.Enabled Then cmdTambah.PerformClick()
        ElseIf e.KeyCode = Keys.F5 Then
            If cmdUbah.Enabled Then cmdUbah.PerformClick()
        ElseIf e.KeyCode = Keys.F6 Then
            If cmdHapus.Enabled Then cmdHapus.PerformClick()
        ElseIf e.KeyCode = Keys.F7 Then
            If cmdTabel.Enabled Then cmdTabel.PerformClick()
        ElseIf e.KeyCode = Keys.F12 Then
            If cmdSimpan.Enabled Then cmdSimpan.PerformClick()
        ElseIf e.Control And (e.KeyCode = Keys.Right) Then
            If cmdNext.Enabled Then cmdNext.PerformClick()
        ElseIf e.Control And (e.KeyCode = Keys.Left) Then
            If cmdPrev.Enabled Then cmdPrev.PerformClick()
        End If
    End Sub
    Private Sub frmKasKeluar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmdTambah.Focus()
        setTombol(True)
    End Sub

    Private Sub frmKasKeluar_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
    End Sub

    ''' <summary>
    ''' The number shown here is only a preview; SimpanData asks TambahAutoNumber again at save time
    ''' with the date then entered. Index 1 makes "no lines" the default.
    ''' </summary>
    Private Sub cmdTambah_Click(sender As Object, e As EventArgs) Handles cmdTambah.Click
        setTombol(False)
        cmdUbah.Enabled = False
        cmdHapus.Enabled = False
        ClearForm()
        bEdit = False
        dtTgl.DateTime = Now()
        cboAdaDetail.SelectedIndex = 1
        txtFaktur.Text = TambahAutoNumber(eJTrans.KAS_KELUAR, dtTgl.DateTime)
        dtTgl.Focus()
    End Sub
    Private Sub cmdBatal_Click(sender As Object, e As EventArgs)
        setTombol(True)
        ClearForm()
        cboAdaDetail.SelectedIndex = 1
        cmdTambah.Focus()
    End Sub
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The type and the with/without-lines choice are fixed while editing. Nilai stays locked for a
    ''' voucher with lines, since its total is computed from them.
    ''' </summary>
    Private Sub cmdUbah_Click(sender As Object, e As EventArgs) Handles cmdUbah.Click
        setTombol(False)
        bEdit = True
        cmdUbah.Enabled = False
        cmdTabel.Enabled = False
        cmdHapus.Enabled = False
        txtTipeKas.Properties.ReadOnly = True
        cboAdaDetail.Properties.ReadOnly = True
        If cboAdaDetail.SelectedIndex = 0 Then
            txtNilai.Properties.ReadOnly = True
        End If
        txtKeterangan.Focus()
    End Sub
    Private Sub cmdSimpan_Click(sender As Object, e As EventArgs) Handles cmdSimpan.Click
        SimpanData()
    End Sub
    ''' <summary>
    ''' Saves the voucher through SimpanKasHeader, a new one under the number TambahAutoNumber gives for its date. A new
    ''' voucher with detail lines stays open with its grid, for the lines that HitungTotalGrid adds up into it; otherwise
    ''' the form goes back to browse mode.
    ''' </summary>
    Private Sub SimpanData()
        If DataIsValid() = False Then Exit Sub
        Try
            Dim bBaru As Boolean = Not bEdit
            If bBaru Then txtFaktur.Text = TambahAutoNumber(eJTrans.KAS_KELUAR, dtTgl.DateTime)
            SimpanKasHeader("TKAS_KELUARA", bBaru, txtFaktur.Text, dtTgl.DateTime, txtTipeKas.Text, txtNamaTipeKas.Text, cboAdaDetail.SelectedIndex, txtKeterangan.Text, txtNilai.Value)
            ' After the first save of a voucher with lines, bEdit switches to True, so later saves
            ' update this header rather than inserting it again.
            If bBaru And cboAdaDetail.SelectedIndex = 0 Then
                bEdit = True
                RefreshGrid(txtFaktur.Text)
                grdGrid.Focus()
            Else
                setTombol(True)
                RefreshData(txtFaktur.Text)
                cmdTambah.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Level 3 users see vouchers of their own DESA and KLP; other levels see those with their own
    ''' TINGKATAN_USER and DESA. The list is sorted by NO_KAS descending.
    ''' </summary>
    Private Sub cmdTabel_Click(sender As Object, e As EventArgs) Handles cmdTabel.Click
        sSQL = "SELECT A.NO_KAS,DATE_FORMAT(A.TGL,'%d/%m/%Y') AS TGL,A.KETERANGAN,A.NILAI FROM TKAS_KELUARA A " + vbCrLf
        If iTingkatUser = 3 Then
            sSQL += "WHERE A.DESA='" + MySqlHelper.EscapeString(sLOGIN_DESA) + "' AND A.KLP='" + MySqlHelper.EscapeString(sLOGIN_KLP) + "' "
        Else
            sSQL += "WHERE A.TINGKATAN_USER='" + CStr(iTingkatUser) + "' AND A.DESA='" + MySqlHelper.EscapeString(sLOGIN_DESA) + "' "
        End If
        If ShowPrompt("Prompt Kas Keluar", sSQL, "TKAS_KELUARA", {"No. Faktur", "Tanggal", "Keterangan", "Nilai"}, True, {"NO_KAS DESC"}, {150, 100, 300, 120}, {True, True, True, True}, "", "") = True Then
            ' sValues(0) is NO_KAS, the first prompt column. The form stays in browse mode, with
            ' Ubah and Hapus enabled by RefreshData when the voucher is found.
            RefreshData(sValues(0))
            txtNilai.Properties.ReadOnly = True
            cmdTambah.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Asks twice, then deletes the header and its lines with two separate statements, both matched
    ''' on NO_KAS.
    ''' </summary>
    Private Sub cmdHapus_Click(sender As Object, e As EventArgs) Handles cmdHapus.Click
        If MsgBox("No Kas '" + txtFaktur.Text + "' akan di hapus?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Perhatian") = vbYes Then
            If MsgBox("Anda yakin ingin menghapus data di atas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Perhatian") = vbYes Then
                sSQL = "DELETE FROM TKAS_KELUARA WHERE NO_KAS='" + MySqlHelper.EscapeString(txtFaktur.Text) + "';"
                Call ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

                sSQL = "DELETE FROM TKAS_KELUARB WHERE NO_KAS='" + MySqlHelper.EscapeString(txtFaktur.Text) + "';"
                Call ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

                setTombol(True)
                ClearForm()
                cmdTambah.Focus()
            End If
        End If
    End Sub

    Private Sub txtTipeKas_EditValueChanged(sender As Object, e As EventArgs) Handles txtTipeKas.EditValueChanged
        txtNamaTipeKas.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" + MySqlHelper.EscapeString(txtTipeKas.Text) + "'", "NAMA", "").ToString
    End Sub

    ''' <summary>
    ''' Numbers the ROW_NO column from 1, so list index 0 shows "1.". A row with no data-source
    ''' index shows the view's row count instead.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Select Case e.Column.Name

            Case "ROW_NO"
                If e.ListSourceRowIndex >= 0 Then
                    e.DisplayText = CStr(e.ListSourceRowIndex + 1) + "."
                Else
                    e.DisplayText = Me.GridView1.RowCount.ToString + "."
                End If
        End Select
    End Sub
    Private Sub GridView1_InvalidRowException(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Suppresses the grid's own error handling for a row that fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        If SaveGridData() = False Then Exit Sub
        ' Reloads the lines, so that a new one has its RECNUM for the delete button.
        RefreshGrid(txtFaktur.Text)
        HitungTotalGrid()
    End Sub
    ''' <summary>
    ''' Takes the total from the database rather than from the grid. IFNULL turns "no lines" into 0.
    ''' The invariant culture writes 1500.5 as '1500.5' even under a culture that uses a decimal
    ''' comma.
    ''' </summary>
    Private Sub HitungTotalGrid()
        Dim dTotal As Double = CDbl(GetFieldValue_MULTI(CONNECTION_STRING, "TKAS_KELUARB", "NO_KAS='" + MySqlHelper.EscapeString(txtFaktur.Text) + "'", "IFNULL(SUM(NILAI),0)", ""))
        sSQL = "UPDATE TKAS_KELUARA SET NILAI='" + dTotal.ToString(Globalization.CultureInfo.InvariantCulture) + "' WHERE NO_KAS='" + MySqlHelper.EscapeString(txtFaktur.Text) + "'"
        Call ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        txtNilai.Value = dTotal
    End Sub

    ''' <summary>
    ''' Commits the open cell editor and the focused row first; if the row fails to commit, nothing
    ''' is written and False is returned. OverwriteChanges makes the generated UPDATE match on the
    ''' key only, not on the old column values. Update then sends every pending insert, change and
    ''' delete in dtRetail.
    ''' </summary>
    Private Function SaveGridData() As Boolean
        Try
            Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = grdGrid.FocusedView
            View.CloseEditor()
            If View.UpdateCurrentRow() Then
                Dim cb As New MySqlCommandBuilder(daRetail)
                cb.ConflictOption = ConflictOption.OverwriteChanges
                daRetail.UpdateCommand = cb.GetUpdateCommand()
                daRetail.Update(dtRetail)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' With lines (index 0), Nilai is zeroed and locked until HitungTotalGrid fills it; without
    ''' lines (index 1), Nilai is typed by hand. Index -1, as set by ClearForm, changes neither.
    ''' </summary>
    Private Sub cboAdaDetail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAdaDetail.SelectedIndexChanged
        If cboAdaDetail.SelectedIndex = 0 Then
            grdGrid.Visible = True
            txtNilai.Value = 0
            txtNilai.Properties.ReadOnly = True
        ElseIf cboAdaDetail.SelectedIndex = 1 Then
            grdGrid.Visible = False
            txtNilai.Properties.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' Stamps the current voucher number on a line that has no NO_KAS, so that new grid rows are
    ''' saved under this header. The loop only confirms the view has a NO_KAS column.
    ''' </summary>
    Private Sub GridView1_ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView)
        For Each column As DevExpress.XtraGrid.Columns.GridColumn In GridView1.Columns
            If column.FieldName = "NO_KAS" Then
                If IsDBNull(view.GetRowCellValue(e.RowHandle, "NO_KAS")) Then
                    view.SetRowCellValue(e.RowHandle, "NO_KAS", txtFaktur.Text)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Nothing is deleted when the view has at most one row, or when the new-item row is focused.
    ''' The delete goes straight to the database by RECNUM, then the grid and header total are
    ''' rebuilt; for example, lines of 100 and 250 give a NILAI of 350, and deleting the 100 line
    ''' leaves 250.
    ''' </summary>
    Private Sub repDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repDelete.ButtonClick
        If GridView1.RowCount <= 1 Then Exit Sub
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then Exit Sub
        If MsgBox("Apakah anda yakin ingin data ini?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Perhatian") = vbYes Then
            Dim sKodeDetail As String = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "RECNUM").ToString
            sSQL = "DELETE FROM TKAS_KELUARB WHERE RECNUM='" + MySqlHelper.EscapeString(sKodeDetail) + "'"
            Call ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            RefreshGrid(txtFaktur.Text)
            Call HitungTotalGrid()
        End If
    End Sub

End Class

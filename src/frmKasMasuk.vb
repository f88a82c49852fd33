Imports MySql.Data.MySqlClient

Public Class frmKasMasuk
    ''' <summary>
    ''' Checked by no code in this form.
    ''' </summary>
    Dim bDariNavigasi As Boolean = False
    ''' <summary>
    ''' Holds the detail lines of the current voucher. RefreshGrid loads it and binds it to grdGrid,
    ''' and SaveGridData writes its changes back through daRetail. The table and the adapter must
    ''' therefore come from the same RefreshGrid call.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder
    ''' <summary>
    ''' True when the header row already exists in TKAS_MASUKA. cmdUbah_Click sets it, and so does
    ''' SimpanData after it stores a new voucher with detail lines. cmdTambah_Click clears it, and
    ''' SimpanData reads it to choose between a new voucher with a fresh number and an update.
    ''' </summary>
    Dim bEdit As Boolean = False

    ''' <summary>
    ''' Escapes a value so it can go inside a single-quoted SQL literal. Nothing becomes an empty
    ''' string, so callers can pass unset text.
    ''' </summary>
    Private Function SqlText(ByVal sValue As String) As String
        Return MySqlHelper.EscapeString(If(sValue, ""))
    End Function

    ''' <summary>
    ''' Each call builds a new adapter and a new DataTable and rebinds the grid to them, so any grid
    ''' edits that were not saved are dropped and replaced by the rows in the database.
    ''' </summary>
    Public Sub RefreshGrid(ByVal sKey As String)
        Try
            sSQL = "SELECT * FROM TKAS_MASUKB WHERE NO_KAS='" & SqlText(sKey) & "' "
            sSQL += "ORDER BY RECNUM"
            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            cbRetail = New MySqlCommandBuilder(rsDA)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' True puts the form in browse mode: add and lookup are on, edit, delete and save are off, and
    ''' the inputs are read-only. False gives the reverse. Callers that need cmdUbah or cmdHapus off
    ''' while editing switch them off after this call.
    ''' </summary>
    Private Sub setTombol(ByVal bCheck As Boolean)
        cmdTambah.Enabled = bCheck
        cmdTabel.Enabled = bCheck
        cmdUbah.Enabled = Not bCheck
        cmdHapus.Enabled = Not bCheck
        cmdSimpan.Enabled = Not bCheck
        Call LockedControl(Not bCheck)
    End Sub
    Private Sub ClearForm()
        txtFaktur.Text = ""
        dtTgl.Text = ""
        txtTipeKas.Text = ""
        cboAdaDetail.SelectedIndex = -1
        txtKeterangan.Text = ""
        txtNilai.Value = 0
        Call RefreshGrid("")
        grdGrid.Visible = False
    End Sub
    ''' <summary>
    ''' True here makes the date, type, detail choice, description and amount editable, shows the
    ''' type lookup button and enables the grid. False locks them all. txtFaktur and txtNamaTipeKas
    ''' stay read-only in every case.
    ''' </summary>
    Private Sub LockedControl(ByVal bLocked As Boolean)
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
    ''' Copies the header row of one voucher into the inputs and then loads its detail lines. If no
    ''' header row matches, the form is cleared instead.
    ''' </summary>
    Private Sub RefreshData(ByVal sKey As String)
        Try
            sSQL = "SELECT * FROM TKAS_MASUKA WHERE NO_KAS='" & SqlText(sKey) & "' "
            Dim ds As New DataSet
            ds = GetDataSet_MULTI(CONNECTION_STRING, "TKAS", sSQL)
            If ds.Tables("TKAS").Rows.Count > 0 Then
                txtFaktur.Text = ds.Tables("TKAS").Rows(0).Item("NO_KAS").ToString
                dtTgl.DateTime = CDate(ds.Tables("TKAS").Rows(0).Item("TGL"))
                txtTipeKas.Text = ds.Tables("TKAS").Rows(0).Item("TIPE_KAS").ToString
                ' Setting the index fires cboAdaDetail_SelectedIndexChanged, which zeroes txtNilai
                ' for index 0. NILAI must therefore be loaded after this line, not before it.
                ' ADA_DETAIL has to hold a valid index for the combo.
                cboAdaDetail.SelectedIndex = CInt(ds.Tables("TKAS").Rows(0).Item("ADA_DETAIL"))
                txtKeterangan.Text = ds.Tables("TKAS").Rows(0).Item("KETERANGAN").ToString
                txtNilai.Value = CDbl(ds.Tables("TKAS").Rows(0).Item("NILAI"))
                Call RefreshGrid(sKey)
                ' These two buttons are enabled only once a voucher has been found.
                cmdUbah.Enabled = True
                cmdHapus.Enabled = True
            Else
                Call ClearForm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure, showing a message and
    ''' focusing that field. The amount must be non-zero only for index 1; with index 0 the total
    ''' comes from the detail lines. If an exception occurs, the Function ends without an explicit
    ''' Return and so yields False.
    ''' </summary>
    Private Function DataIsValid() As Boolean
        Try
            If txtTipeKas.Text = "" Then
                MsgBox("Tipe Kas tidak boleh kosong.", vbOKOnly + vbInformation, "Pesan")
                txtTipeKas.Focus()
                Return False
            ElseIf bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & SqlText(txtTipeKas.Text) & "'") = False Then
                MsgBox("Salah pengisian di kolom Tipe Kas.", vbOKOnly + vbInformation, "Pesan")
                txtTipeKas.Focus()
                Return False
            ElseIf txtKeterangan.Text = "" Then
                MsgBox("Keterangan tidak boleh kosong.", vbOKOnly + vbInformation, "Pesan")
                txtKeterangan.Focus()
                Return False
            ElseIf cboAdaDetail.SelectedIndex = 1 Then
                If txtNilai.Value = 0 Then
                    MsgBox("Nilai tidak boleh nol.", vbOKOnly + vbInformation, "Pesan")
                    txtNilai.Focus()
                    Return False
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try
    End Function

    ''' <summary>
    ''' Enter moves on to the type field. Up and Down are marked handled, so the date editor does
    ''' not act on them.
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
        If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", New String() {"Nama", "Kode"}, False, New String() {"RECNUM"}, New Integer() {300, 100}, New Boolean() {True, True}, "", "") = True Then
            txtTipeKas.Text = sValues(1)
        End If
    End Sub
    Private Sub txtTipeKas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipeKas.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter opens the lookup when the code is empty or not found in MTIPE_KAS, and moves
            ' on to cboAdaDetail only when the code is valid. F1 always opens the lookup.
            If txtTipeKas.Text = "" Or bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & SqlText(txtTipeKas.Text) & "'") = False Then
                If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", New String() {"Nama", "Kode"}, False, New String() {"RECNUM"}, New Integer() {300, 100}, New Boolean() {True, True}, "", "") = True Then
                    txtTipeKas.Text = sValues(1)
                End If
            Else
                cboAdaDetail.Focus()
            End If
        ElseIf e.KeyCode = Keys.F1 Then
            If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", New String() {"Nama", "Kode"}, False, New String() {"RECNUM"}, New Integer() {300, 100}, New Boolean() {True, True}, "", "") = True Then
                txtTipeKas.Text = sValues(1)
            End If
        End If
    End Sub
    Private Sub cboAdaDetail_KeyDown(sender As Object, e As KeyEventArgs) Handles cboAdaDetail.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKeterangan.Focus()
        End If
    End Sub
    Private Sub txtKeterangan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' With index 0 the amount is not typed, so Enter saves straight away. Otherwise focus
            ' goes to txtNilai, where Enter saves.
            If cboAdaDetail.SelectedIndex = 0 Then
                Call SimpanData()
            Else
                txtNilai.Focus()
            End If
        End If
    End Sub
    Private Sub txtNilai_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNilai.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call SimpanData()
        End If
    End Sub
    Private Sub frmKasMasuk_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        cmdTambah.Focus()
    End Sub
    Private Sub frmKasMasuk_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the form in browse mode. In editing mode it goes back to browse mode and
        ' clears the form, but only while the grid is hidden.
        If e.KeyCode = Keys.Escape Then
            If cmdTambah.Enabled = True Then
                Me.Close()
            Else
                If grdGrid.Visible = False Then
                    Call setTombol(True)
                    Call ClearForm()
                    cmdTambah.Focus()
                End If
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            ' Each function key clicks its button only when that button is enabled, so the
            ' shortcuts follow the same mode rules as the buttons.
            If cmdTambah.Enabled = True Then
                Call cmdTambah.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If cmdUbah.Enabled = True Then
                Call cmdUbah.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            If cmdHapus.Enabled = True Then
                Call cmdHapus.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F7 Then
            If cmdTabel.Enabled = True Then
                Call cmdTabel.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F12 Then
            If cmdSimpan.Enabled = True Then
                Call cmdSimpan.PerformClick()
            End If
        ElseIf e.Control And e.KeyCode = Keys.Right Then
            If cmdNext.Enabled = True Then
                Call cmdNext.PerformClick()
            End If
        ElseIf e.Control And e.KeyCode = Keys.Left Then
            If cmdPrev.Enabled = True Then
                Call cmdPrev.PerformClick()
            End If
        End If
    End Sub
    Private Sub frmKasMasuk_Load(sender As Object, e As EventArgs) Handles Me.Load

        cmdTambah.Focus()
        Call setTombol(True)
    End Sub
    Private Sub frmKasMasuk_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub
    ''' <summary>
    ''' Starts a new voucher: editing mode, an empty form, bEdit False, the current date and index
    ''' 1. The number shown here is only a preview, because SimpanData asks TambahAutoNumber again
    ''' at save time with the date in dtTgl then.
    ''' </summary>
    Private Sub cmdTambah_Click(sender As Object, e As EventArgs) Handles cmdTambah.Click
        Call setTombol(False)
        cmdUbah.Enabled = False
        cmdHapus.Enabled = False
        Call ClearForm()
        bEdit = False

        dtTgl.DateTime = Now()
        cboAdaDetail.SelectedIndex = 1

        txtFaktur.Text = TambahAutoNumber(eJTrans.KAS_MASUK, dtTgl.DateTime)

        dtTgl.Focus()
    End Sub
    Private Sub cmdBatal_Click(sender As Object, e As EventArgs)
        Call setTombol(True)
        Call ClearForm()
        cboAdaDetail.SelectedIndex = 1
        cmdTambah.Focus()
    End Sub
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Edits a loaded voucher. setTombol(False) unlocks every input, and the type and detail choice
    ''' are then locked again. The amount is also locked for index 0, since its total comes from the
    ''' detail lines. bEdit True makes the save update the existing number.
    ''' </summary>
    Private Sub cmdUbah_Click(sender As Object, e As EventArgs) Handles cmdUbah.Click
        Call setTombol(False)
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
        Call SimpanData()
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
            If bBaru Then txtFaktur.Text = TambahAutoNumber(eJTrans.KAS_MASUK, dtTgl.DateTime)
            SimpanKasHeader("TKAS_MASUKA", bBaru, txtFaktur.Text, dtTgl.DateTime, txtTipeKas.Text, txtNamaTipeKas.Text, cboAdaDetail.SelectedIndex, txtKeterangan.Text, txtNilai.Value)
            ' After a new voucher with index 0 is stored, bEdit turns True. The next save of this
            ' header is then an update instead of a second insert under another number.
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
    Private Sub cmdTabel_Click(sender As Object, e As EventArgs) Handles cmdTabel.Click

        sSQL = "SELECT A.NO_KAS,DATE_FORMAT(A.TGL,'%d/%m/%Y') AS TGL,A.KETERANGAN,A.NILAI FROM TKAS_MASUKA A "
        sSQL += vbCrLf

        ' Level 3 users see the vouchers of their DESA and KLP. Other levels see the rows of their
        ' DESA that carry their own TINGKATAN_USER.
        If iTingkatUser = 3 Then
            sSQL = sSQL + "WHERE A.DESA='" & SqlText(sLOGIN_DESA) & "' AND A.KLP='" & SqlText(sLOGIN_KLP) & "' "
        Else
            sSQL = sSQL + "WHERE A.TINGKATAN_USER='" & iTingkatUser & "' AND A.DESA='" & SqlText(sLOGIN_DESA) & "' "
        End If
        If ShowPrompt("Prompt Kas Masuk", sSQL, "TKAS_MASUKA", New String() {"No. Faktur", "Tanggal", "Keterangan", "Nilai"}, True, New String() {"NO_KAS DESC"}, New Integer() {150, 100, 300, 120}, New Boolean() {True, True, True, True}, "", "") = True Then
            ' sValues(0) is used as the voucher number to load.
            Call RefreshData(sValues(0))

            ' Loading fires cboAdaDetail_SelectedIndexChanged, which makes txtNilai editable for
            ' index 1. It is locked again here so browse mode stays read-only.
            txtNilai.Properties.ReadOnly = True

            cmdTambah.Focus()
        End If
    End Sub
    Private Sub cmdHapus_Click(sender As Object, e As EventArgs) Handles cmdHapus.Click
        ' Two confirmations are required. The header is then deleted before its detail rows, using
        ' separate statements, and the form returns to browse mode cleared.
        If MsgBox("No Kas '" & txtFaktur.Text & "' akan di hapus?", vbQuestion + vbYesNo, "Perhatian") = vbYes Then
            If MsgBox("Anda yakin ingin menghapus data di atas?", vbQuestion + vbYesNo, "Perhatian") = vbYes Then
                sSQL = "DELETE FROM TKAS_MASUKA WHERE NO_KAS='" & SqlText(txtFaktur.Text) & "';"
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

                sSQL = "DELETE FROM TKAS_MASUKB WHERE NO_KAS='" & SqlText(txtFaktur.Text) & "';"
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)


                Call setTombol(True)
                Call ClearForm()
                cmdTambah.Focus()
            End If
        End If
    End Sub
    Private Sub txtTipeKas_EditValueChanged(sender As Object, e As EventArgs) Handles txtTipeKas.EditValueChanged
        ' Runs on every change of the code, including those made by RefreshData, ClearForm and the
        ' lookups, so the shown name always follows the code.
        txtNamaTipeKas.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & SqlText(txtTipeKas.Text) & "'", "NAMA", "").ToString
    End Sub

    ''' <summary>
    ''' Fills ROW_NO with a 1-based number and a dot, so list row 0 shows "1.". Rows with a negative
    ''' list index show the current RowCount instead.
    ''' </summary>
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        If e.Column.Name = "ROW_NO" Then
            If e.ListSourceRowIndex >= 0 Then
                e.DisplayText = (e.ListSourceRowIndex + 1).ToString() & "."
            Else
                e.DisplayText = Me.GridView1.RowCount.ToString() + "."
            End If
        End If
    End Sub

    Private Sub GridView1_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView1.InvalidRowException
        ' Stops the grid from raising its own error prompt when a row fails validation.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub
    ''' <summary>
    ''' Each committed row edit is saved at once. The grid is then reloaded from the database and
    ''' the header total recomputed. If the save fails, neither step runs.
    ''' </summary>
    Private Sub GridView1_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        If Not SaveGridData() Then
            Exit Sub
        End If

        Call RefreshGrid(txtFaktur.Text)
        Call HitungTotalGrid()
    End Sub
    ''' <summary>
    ''' Sums NILAI over the voucher's detail rows in the database, with IFNULL giving 0 when there
    ''' are none. It then writes that sum to the header row and shows it in txtNilai.
    ''' </summary>
    Private Sub HitungTotalGrid()
        Try
            Dim dTotal As Double = GetFieldValue_MULTI(CONNECTION_STRING, "TKAS_MASUKB", "NO_KAS='" & SqlText(txtFaktur.Text) & "'", "IFNULL(SUM(NILAI),0)", "")
            ' The invariant culture keeps a dot as the decimal separator in the SQL. For example,
            ' 1500.5 is written as "1500.5" even under a culture that uses commas.
            sSQL = "UPDATE TKAS_MASUKA SET NILAI='" & dTotal.ToString(Globalization.CultureInfo.InvariantCulture) & "' WHERE NO_KAS='" & SqlText(txtFaktur.Text) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            txtNilai.Value = dTotal
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Commits the open cell editor and the current row, then sends dtRetail's changes through a
    ''' new command builder on daRetail. OverwriteChanges matches rows by key only, so a row changed
    ''' elsewhere is overwritten rather than raising a concurrency error. When UpdateCurrentRow is
    ''' False, the Function falls through and returns False.
    ''' </summary>
    Private Function SaveGridData() As Boolean
        Try
            Dim View As DevExpress.XtraGrid.Views.Base.ColumnView = grdGrid.FocusedView
            View.CloseEditor()
            If View.UpdateCurrentRow = True Then
                Dim cbNew As MySqlCommandBuilder = New MySqlCommandBuilder(daRetail)
                cbNew.ConflictOption = ConflictOption.OverwriteChanges
                daRetail.UpdateCommand = cbNew.GetUpdateCommand
                daRetail.Update(dtRetail)

                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        End Try
    End Function

    Private Sub cboAdaDetail_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAdaDetail.SelectedIndexChanged
        ' Index 0 shows the grid and zeroes a read-only amount, which HitungTotalGrid later fills
        ' from the detail lines. Index 1 hides the grid and lets the amount be typed. Index -1, as
        ' set by ClearForm, changes neither.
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
    ''' Before a row is committed, a row whose NO_KAS is empty gets the current voucher number,
    ''' which ties it to the header. The loop only checks that the grid has a NO_KAS column.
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

    Private Sub repDelete_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles repDelete.ButtonClick
        ' Nothing happens when the grid has at most one row or when the focused row is the
        ' new-item row.
        If GridView1.RowCount <= 1 Then Exit Sub
        If GridView1.IsNewItemRow(GridView1.FocusedRowHandle) Then Exit Sub
        If MsgBox("Apakah anda yakin ingin data ini?", vbQuestion + vbYesNo, "Perhatian") = vbYes Then
            Dim sKodeDetail As String
            sKodeDetail = GridView1.GetRowCellValue(GridView1.FocusedRowHandle, "RECNUM").ToString

            ' The row is deleted in the database by its RECNUM. The grid is then reloaded and the
            ' header total recomputed from what remains.
            sSQL = "DELETE FROM TKAS_MASUKB WHERE RECNUM='" & SqlText(sKodeDetail) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            Call RefreshGrid(txtFaktur.Text)
            Call HitungTotalGrid()
        End If
    End Sub
End Class

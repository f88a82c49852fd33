' Shows jama'ah records from MJAMAAH in a grid, filtered by a village combo and a group combo, and
' opens frmMJamaahInput to add or edit a record. Load fills both combos according to the user
' level, then builds the grid. A village change refills the group list and rebuilds the grid, and
' a group change rebuilds the grid. Double-click edit saves the focused row handle in iLastRow,
' and RefreshGrid puts focus back on that row. Delete first checks for references in TBULANAN_IR
' and for dependent family members. Every query is built in the shared sSQL variable.
Imports MySql.Data.MySqlClient

Public Class frmMJamaah
    ''' <summary>
    ''' Grid row handle that RefreshGrid focuses after each rebuild. Only the double-click edit sets
    ''' it, so adding or deleting keeps the last edited position, or 0 (the first row) if nothing
    ''' was edited.
    ''' </summary>
    Private iLastRow As Integer = 0
    ''' <summary>
    ''' Adapter, table and command builder are all recreated on every RefreshGrid call, and the grid
    ''' binds to the newest table.
    ''' </summary>
    Private dtRetail As DataTable
    Private daRetail As MySqlDataAdapter
    Private cbRetail As MySqlCommandBuilder

    ''' <summary>
    ''' Moves focus to the add button every time the form becomes active again, including after the
    ''' input dialog closes.
    ''' </summary>
    Private Sub frmMJamaah_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        cmdTambah.Focus()
    End Sub

    Private Sub frmMJamaah_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see keys before the grid.
        If e.KeyCode = Keys.Escape Then       'ESC, EXIT

            Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            ' A shortcut only clicks its button while that button is enabled, so the keyboard
            ' cannot reach an action that is turned off.
            If cmdTambah.Enabled = True Then
                cmdTambah.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If cmdUbah.Enabled = True Then
                cmdUbah.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            If cmdHapus.Enabled = True Then
                cmdHapus.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F12 Then
            If cmdSimpan.Enabled = True Then
                cmdSimpan.PerformClick()
            End If
        End If

    End Sub

    Private Sub frmMJamaah_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmProgress2.Show()
        ' Levels 0 and 1 see every village and group. Level 2 is locked to the login village but
        ' can pick any group in it. Level 3 is locked to both its login village and its login
        ' group.
        Select Case iTingkatUser
            Case 0, 1
                isiDesa("")
                isiKelompok("", "")
                cboDesa.Properties.ReadOnly = False
                cboKelompok.Properties.ReadOnly = False
            Case 2

                isiDesa(sLOGIN_NDESA)
                isiKelompok(sLOGIN_NDESA, "")
                cboDesa.Properties.ReadOnly = True
                cboKelompok.Properties.ReadOnly = False
            Case 3
                isiDesa(sLOGIN_NDESA)
                ' isiKelompok runs after isiDesa, so the group selection made here is the last one
                ' applied.
                isiKelompok(sLOGIN_NDESA, sLOGIN_NKLP)
                cboDesa.Properties.ReadOnly = True
                cboKelompok.Properties.ReadOnly = True
        End Select
        cmdTambah.Focus()
        RefreshGrid()
        frmProgress2.Close()
    End Sub
    ''' <summary>
    ''' Fills the village combo with "- Semua Desa -" at index 0 (meaning no filter), followed by
    ''' the village names in alphabetical order. Data row k therefore sits at combo index k+1. With
    ''' villages A, B, C and sNamaDesa "B", k=1 gives iPos 2. An empty or unknown name leaves iPos
    ''' at 0, and if a name appears twice the last match wins.
    ''' </summary>
    Private Sub isiDesa(Optional ByVal sNamaDesa As String = "")

        Dim i As Integer = 1
        Dim iPos As Integer = 0

        sSQL = "SELECT NAMA FROM MDESA ORDER BY NAMA"
        Dim ds As DataSet = GetDataSet_MULTI(CONNECTION_STRING, "MDESA", sSQL)
        cboDesa.Properties.Items.Clear()
        cboDesa.Properties.Items.Add("- Semua Desa -", i, 0)
        If ds.Tables("MDESA").Rows.Count > 0 Then
            For k = 0 To ds.Tables("MDESA").Rows.Count - 1
                i = i + 1
                cboDesa.Properties.Items.Add(ds.Tables("MDESA").Rows(k)("NAMA").ToString, i, 0)

                If sNamaDesa <> "" Then
                    If sNamaDesa = ds.Tables("MDESA").Rows(k)("NAMA").ToString Then
                        iPos = k + 1
                    End If
                End If
            Next
        End If

        cboDesa.SelectedIndex = iPos
    End Sub

    ''' <summary>
    ''' Works like isiDesa for groups. The list is limited to one village when sNamaDesa is given,
    ''' and that name is escaped before it goes into the SQL text.
    ''' </summary>
    Private Sub isiKelompok(Optional ByVal sNamaDesa As String = "", Optional ByVal sNamaKlp As String = "")

        Dim i As Integer = 1
        Dim iPos As Integer = 0

        sSQL = "SELECT NAMA FROM MKELOMPOK "
        If sNamaDesa <> "" Then
            sSQL = sSQL & "WHERE NDESA='" & MySqlHelper.EscapeString(sNamaDesa) & "' "
        End If
        sSQL = sSQL & "ORDER BY NAMA"
        Dim ds As DataSet = GetDataSet_MULTI(CONNECTION_STRING, "MKELOMPOK", sSQL)
        cboKelompok.Properties.Items.Clear()
        cboKelompok.Properties.Items.Add("- Semua Kelompok -", i, 0)
        If ds.Tables("MKELOMPOK").Rows.Count > 0 Then
            For k = 0 To ds.Tables("MKELOMPOK").Rows.Count - 1
                i = i + 1
                cboKelompok.Properties.Items.Add(ds.Tables("MKELOMPOK").Rows(k)("NAMA").ToString, i, 0)

                If sNamaKlp <> "" Then
                    If sNamaKlp = ds.Tables("MKELOMPOK").Rows(k)("NAMA").ToString Then
                        iPos = k + 1
                    End If
                End If
            Next
        End If


        cboKelompok.SelectedIndex = iPos
    End Sub
    Private Sub frmMJamaah_Resize(sender As Object, e As EventArgs) Handles Me.Resize

    End Sub
    ''' <summary>
    ''' Opens the input dialog in add mode (bEdit False). The dialog is cleared first, and then each
    ''' combo gets its default index.
    ''' </summary>
    Private Sub cmdTambah_Click(sender As Object, e As EventArgs) Handles cmdTambah.Click
        With frmMJamaahInput
            .LockedControl(True)
            .ClearForm()
            .bEdit = False

            .cboDapukan.SelectedIndex = 0
            .dtTglLahir.DateTime = Now
            .cboJenisKelamin.SelectedIndex = 0
            .cboGolDarah.SelectedIndex = 0
            .cboStatusPernikahan.SelectedIndex = 0
            .cboStatusKeluarga.SelectedIndex = 0
            .cboPeranKeluarga.SelectedIndex = 3
            .cboMubalegh.SelectedIndex = 1
            .cboStatusPendidikan.SelectedIndex = 0
            .ShowDialog()
        End With
    End Sub
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub cmdHapus_Click(sender As Object, e As EventArgs) Handles cmdHapus.Click
        ' Does nothing unless the focused handle is a data row, for example when no row is focused
        ' or a group row is focused.
        If Not GridView6.IsDataRow(GridView6.FocusedRowHandle) Then Exit Sub
        If MsgBox("Anda yakin ingin menghapus data di atas?", vbYesNo + vbQuestion, "Perhatian") = vbYes Then
            ' A record whose RECNUM is referenced in TBULANAN_IR.JAMAAH cannot be deleted.
            If bValidFieldValue_MULTI(CONNECTION_STRING, "TBULANAN_IR", "JAMAAH='" & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString & "'") Then
                MsgBox("Tidak bisa hapus karena Nama Jama'ah sudah digunakan di Input FR Bulanan.", vbExclamation, "Hapus Data")
            Else

                'Kepala keluarga periksa dulu apakah masih punya tanggungan anggota keluarga atau tidak
                If bValidFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "KEPALA_KELUARGA='" & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString & "' AND STATUS_KELUARGA='1'") Then
                    MsgBox("Tidak bisa hapus karena masih memiliki Anggota Keluarga.", vbExclamation, "Hapus Data")
                Else
                    sSQL = "DELETE FROM MJAMAAH WHERE RECNUM='" & GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString & "'"
                    ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
                    RefreshGrid()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from MJAMAAH and turns stored codes into display labels. If anything
    ''' throws, the error is shown and the grid keeps its previous contents because the data source
    ''' is only replaced after Fill.
    ''' </summary>
    Public Sub RefreshGrid()
        Try
            ' The CASE expressions turn stored codes into labels. Each ELSE branch catches the
            ' last code and also any unexpected value, so DAPUKAN 8 and DAPUKAN 12 both show 'Tim
            ' Pembangunan'.
            sSQL = "SELECT DESA,NDESA,KLP,NKLP,RECNUM,NAMA,CASE WHEN DAPUKAN=0 THEN '-' WHEN DAPUKAN=1 THEN 'KI' WHEN DAPUKAN=2 THEN 'WAKIL KI' WHEN DAPUKAN=3 THEN 'KU' WHEN DAPUKAN=4 THEN 'Penerobos' WHEN DAPUKAN=5 THEN 'Mubalegh/ghot' WHEN DAPUKAN=6 THEN 'PJP' WHEN DAPUKAN=7 THEN 'Tim Aghnia' ELSE 'Tim Pembangunan' END AS DAPUKAN," & vbCrLf
            ' UMUR counts whole years only, so a person whose birthday has not yet come this year
            ' is shown one year younger. KATEGORI is produced by the server function GET_KATEGORI
            ' from the marital status and that same age.
            sSQL = sSQL & "TEMPAT_LAHIR,TGL_LAHIR,CASE WHEN JENIS_KELAMIN=0 THEN 'Laki-laki' ELSE 'Perempuan' END AS JENIS_KELAMIN,TIMESTAMPDIFF(YEAR, TGL_LAHIR, CURDATE()) AS UMUR,GET_KATEGORI(STATUS_PERNIKAHAN,TIMESTAMPDIFF(YEAR, TGL_LAHIR, CURDATE())) AS KATEGORI," & vbCrLf

            sSQL = sSQL & "CASE WHEN GOL_DARAH=0 THEN '-' WHEN GOL_DARAH=1 THEN 'A' WHEN GOL_DARAH=2 THEN 'B' WHEN GOL_DARAH=3 THEN 'AB' ELSE 'O' END AS GOL_DARAH," & vbCrLf
            sSQL = sSQL & "CASE WHEN STATUS_PERNIKAHAN='0' THEN 'Menikah' WHEN STATUS_PERNIKAHAN='1' THEN 'Lajang' WHEN STATUS_PERNIKAHAN='2' THEN 'Janda' ELSE 'Duda' END AS STATUS_PERNIKAHAN," & vbCrLf
            sSQL = sSQL & "CASE WHEN STATUS_KELUARGA=0 THEN 'Kepala Keluarga' ELSE 'Anggota Keluarga' END AS STATUS_KELUARGA," & vbCrLf

            sSQL = sSQL & "CASE WHEN PERAN_KELUARGA='0' THEN 'Buyut' WHEN PERAN_KELUARGA='1' THEN 'Kakek' WHEN PERAN_KELUARGA='2' THEN 'Nenek' WHEN PERAN_KELUARGA='3' THEN 'Ayah' WHEN PERAN_KELUARGA='4' THEN 'Ibu' WHEN PERAN_KELUARGA='5' THEN 'Anak' WHEN PERAN_KELUARGA='6' THEN 'Cucu' WHEN PERAN_KELUARGA='7' THEN 'Cicit' ELSE 'Saudara' END AS PERAN_KELUARGA," & vbCrLf
            ' Here code 0 means 'Ya' and any other value means 'Tidak'. INFAK_RUTIN below uses the
            ' same mapping.
            sSQL = sSQL & "CASE WHEN MUBALEGH=0 THEN 'Ya' ELSE 'Tidak' END AS MUBALEGH," & vbCrLf
            sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN='0' THEN 'TIDAK SEKOLAH' WHEN STATUS_PENDIDIKAN='1' THEN 'TK/PAUD' WHEN STATUS_PENDIDIKAN='2' THEN 'SD' WHEN STATUS_PENDIDIKAN='3' THEN 'SMP' WHEN STATUS_PENDIDIKAN='4' THEN 'SMA/K' WHEN STATUS_PENDIDIKAN='5' THEN 'KULIAH D1-D3' WHEN STATUS_PENDIDIKAN='6' THEN 'KULIAH D4/S1' WHEN STATUS_PENDIDIKAN='7' THEN 'KULIAH S2' WHEN STATUS_PENDIDIKAN='8' THEN 'LULUS S2' WHEN STATUS_PENDIDIKAN='9' THEN 'LULUS D4/S1' WHEN STATUS_PENDIDIKAN='10' THEN 'LULUS D1-D3' WHEN STATUS_PENDIDIKAN='11' THEN 'LULUS SMA/K' WHEN STATUS_PENDIDIKAN='12' THEN 'LULUS SMP' WHEN STATUS_PENDIDIKAN='13' THEN 'LULUS SD' ELSE 'LULUS TK/PAUD' END AS STATUS_PENDIDIKAN," & vbCrLf
            ' Padding to the column's five characters, e.g. 7 becomes '00007', makes the text sort
            ' follow the number, since the grid groups and sorts on this column; unpadded, '7' would
            ' come after '12'.
            sSQL = sSQL & "KEAHLIAN,PEKERJAAN,LPAD(KEPALA_KELUARGA,5,'0') AS KEPALA_KELUARGA," & vbCrLf
            sSQL = sSQL & "CASE WHEN INFAK_RUTIN=0 THEN 'Ya' ELSE 'Tidak' END AS INFAK_RUTIN " & vbCrLf

            ' WHERE 1=1 lets each optional filter below begin with AND, whether or not the other
            ' filter is used.
            sSQL = sSQL & "FROM MJAMAAH WHERE 1=1 " & vbCrLf
            ' Index 0 is the "all" entry, so no filter is added. Otherwise the combo text is bound
            ' below as a parameter instead of being pasted into the SQL.
            If cboDesa.SelectedIndex <> 0 Then
                sSQL = sSQL & "AND NDESA=@NDESA " & vbCrLf
            End If
            If cboKelompok.SelectedIndex <> 0 Then
                sSQL = sSQL & "AND NKLP=@NKLP " & vbCrLf
            End If
            sSQL = sSQL & "ORDER BY RECNUM"


            ' The adapter uses the shared connection CN_MULTI, not CONNECTION_STRING.
            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            If cboDesa.SelectedIndex <> 0 Then
                daRetail.SelectCommand.Parameters.AddWithValue("@NDESA", cboDesa.Text)
            End If
            If cboKelompok.SelectedIndex <> 0 Then
                daRetail.SelectCommand.Parameters.AddWithValue("@NKLP", cboKelompok.Text)
            End If
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            grdGrid.DataSource = dtRetail
            ' Puts focus back on the row that was last opened for editing.
            GridView6.FocusedRowHandle = iLastRow   'memposisikan di baris ke berapa setelah sudah di save.

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Numbers the ROW_NO column from the data row's position in dtRetail, which follows the
    ''' query's RECNUM order. Index 0 shows "1.". When the index is negative, meaning the cell is
    ''' not tied to a data row, the view's RowCount is shown instead.
    ''' </summary>
    Private Sub GridView6_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView6.CustomColumnDisplayText
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = e.Column

        If col.Name = "ROW_NO" Then
            If e.ListSourceRowIndex >= 0 Then
                e.DisplayText = (e.ListSourceRowIndex + 1).ToString & "."
            Else
                e.DisplayText = GridView6.RowCount.ToString & "."
            End If
        End If
    End Sub

    Private Sub GridView6_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles GridView6.RowClick
    End Sub
    ''' <summary>
    ''' Opens the input dialog in edit mode for the focused RECNUM. The row handle is saved so that
    ''' the next RefreshGrid returns to this row.
    ''' </summary>
    Private Sub GridView6_DoubleClick(sender As Object, e As EventArgs) Handles GridView6.DoubleClick
        If Not GridView6.IsDataRow(GridView6.FocusedRowHandle) Then Exit Sub
        With frmMJamaahInput
            .bEdit = True
            .RefreshData(GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString)
            iLastRow = GridView6.FocusedRowHandle
            'jika kepala keluarga, maka periksa apakah kepala keluarga atau bukan
            If .cboStatusKeluarga.SelectedIndex = 0 Then

                .cboStatusKeluarga.Properties.ReadOnly = bValidFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "KEPALA_KELUARGA='" & .txtRecnum.Text & "' AND RECNUM<>'" & .txtRecnum.Text & "'")
            Else
                .cboStatusKeluarga.Properties.ReadOnly = False
            End If
            ' The name cannot be changed while editing an existing record.
            .txtNama.Properties.ReadOnly = True

            .txtNama.Focus()
            .ShowDialog()
        End With
    End Sub

    Private Sub cboDesa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDesa.SelectedIndexChanged
        ' Choosing "- Semua Desa -" lists every group. Choosing a village lists only that
        ' village's groups. In both cases the group combo returns to its "all" entry before the
        ' grid is rebuilt.
        If cboDesa.SelectedIndex = 0 Then
            isiKelompok("", "")
        Else
            isiKelompok(cboDesa.Text, "")
        End If
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid with the newly chosen group filter, keeping the current village filter.
    ''' </summary>
    Private Sub cboKelompok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKelompok.SelectedIndexChanged
        RefreshGrid()
    End Sub
End Class

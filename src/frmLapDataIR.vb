' Builds a monthly report of the login DESA and KLP. The user picks a month and a year, and can
' narrow the report to one jamaah and one keterangan. A button empties LDATA_IR, copies the
' matching TBULANAN_IR rows into it, and binds the result to the grid. Lookup prompts fill the two
' code boxes, and their change handlers fetch the display names from MJAMAAH and MKETERANGAN_IR.
' The shared sSQL holds each query, and sValues is read only after ShowPrompt returns True.
Imports MySql.Data.MySqlClient
Public Class frmLapDataIR

    ''' <summary>
    ''' RefreshGrid replaces all three of these on every call, so they only ever hold the latest
    ''' load.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder

    Private Sub frmLapDataIR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Month 1 to 12 maps to index 0 to 11, so cboBulan items must be in calendar order; March
        ' gives index 2.
        Me.cboBulan.SelectedIndex = Now.Month - 1

        Me.cboTahun.Properties.Items.Clear()
        Dim j As Integer = 0
        ' Lists 2020 through ten years past now, and j tracks each item's index so the current
        ' year is selected; in 2024 that is index 4.
        For i As Integer = 2020 To Now.Year + 10
            Me.cboTahun.Properties.Items.Add(i.ToString, j, 0)
            If Now.Year = i Then Me.cboTahun.SelectedIndex = j
            j += 1
        Next
    End Sub

    Private Sub txtKeterangan_EditValueChanged(sender As Object, e As EventArgs) Handles txtKeterangan.EditValueChanged
        txtNamaKeterangan.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'", "NAMA", "").ToString()
        Dim sKolom As String = GetFieldValue_MULTI(CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'", "KOLOM", "").ToString()

        ' KOLOM codes 0 to 3 become numbered labels. Any other value, or no matching row (the
        ' lookup then returns ""), blanks the box.
        Select Case sKolom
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

    Private Sub txtKeterangan_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtKeterangan.ButtonClick
        ' Joins entries of the login DESA with TINGKATAN_USER '2' and entries of the login DESA
        ' and KLP. UNION ALL keeps a row twice if it matches both.
        sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' AND TINGKATAN_USER='2' " & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' AND KLP='" & MySqlHelper.EscapeString(sLOGIN_KLP) & "' "
        If ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", {"Kode", "Nama", "Kolom"}, True, {"RECNUM"}, {60, 300, 100}, {True, True, True}, "", CONNECTION_STRING) = True Then
            ' sValues(0) is the RECNUM column, and setting the text fires EditValueChanged, which
            ' fills the name and column boxes.
            txtKeterangan.Text = sValues(0)
        End If
    End Sub

    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub RefreshGrid()
        ' A failed query is shown and leaves the grid bound to its previous data.
        Try
            ' Month, year and code filters were already applied when SimpleButton1_Click filled
            ' LDATA_IR, so only DESA and KLP are needed here.
            sSQL = "SELECT JAMAAH,NJAMAAH,BULAN,TAHUN,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM,KODE,KETERANGAN,NILAI FROM LDATA_IR WHERE DESA=@DESA AND KLP=@KLP "
            daRetail = New MySqlDataAdapter(sSQL, CN_MULTI)
            daRetail.SelectCommand.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
            daRetail.SelectCommand.Parameters.AddWithValue("@KLP", sLOGIN_KLP)
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)

            GridControl1.DataSource = dtRetail

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub GridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView1.CustomColumnDisplayText
        Dim info As DevExpress.XtraGrid.Columns.GridColumn = e.Column

        Select Case info.Name
            Case "ROW_NO"
                ' A negative index means the cell is not tied to a data source row; such cells
                ' show the view's row count instead.
                If e.ListSourceRowIndex >= 0 Then
                    e.DisplayText = (e.ListSourceRowIndex + 1).ToString() + "."
                Else
                    e.DisplayText = GridView1.RowCount.ToString() + "."
                End If

        End Select
    End Sub

    Private Sub txtJamaah_EditValueChanged(sender As Object, e As EventArgs) Handles txtJamaah.EditValueChanged
        txtNamaJamaah.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "RECNUM='" & MySqlHelper.EscapeString(txtJamaah.Text) & "'", "NAMA", "").ToString()
    End Sub

    Private Sub txtJamaah_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtJamaah.ButtonClick
        ' Only members of the login DESA and KLP with INFAK_RUTIN = 0 are offered.
        sSQL = "SELECT NAMA,CASE WHEN STATUS_KELUARGA=0 THEN 'Kepala Keluarga' ELSE 'Anggota Keluarga' END AS STATUS_KELUARGA,RECNUM AS KODE FROM MJAMAAH WHERE DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' AND KLP='" & MySqlHelper.EscapeString(sLOGIN_KLP) & "' AND INFAK_RUTIN=0"
        If ShowPrompt("Pilih Jama'ah", sSQL, "MJAMAAH", {"Nama", "Status", "Kode"}, True, {"NAMA"}, {350, 120, 80}, {True, True, True}, "", CONNECTION_STRING) = True Then
            ' Index 2 is the third column, RECNUM aliased as KODE.
            txtJamaah.Text = sValues(2)
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Empties the whole table, not just the login DESA and KLP rows, before it is refilled.
        ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM LDATA_IR")

        sSQL = "INSERT INTO LDATA_IR(DESA,NDESA,KLP,NKLP,JAMAAH,NJAMAAH,BULAN,TAHUN,KOLOM,KODE,KETERANGAN,NILAI) " & vbCrLf
        sSQL = sSQL & "SELECT DESA,NDESA,KLP,NKLP,JAMAAH,NJAMAAH,BULAN,TAHUN,KOLOM,KODE,NAMA AS KETERANGAN,NILAI FROM TBULANAN_IR" & vbCrLf
        ' The month goes out as SelectedIndex + 1, so index 0 becomes '1'; the year is the combo's
        ' text.
        sSQL = sSQL & "WHERE DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' AND KLP='" & MySqlHelper.EscapeString(sLOGIN_KLP) & "' AND BULAN='" & Me.cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & MySqlHelper.EscapeString(Me.cboTahun.Text) & "' " & vbCrLf
        ' Empty jamaah or keterangan boxes leave that filter off, so all rows for the month are
        ' copied.
        If Me.txtJamaah.Text <> "" Then sSQL = sSQL & "AND JAMAAH='" & MySqlHelper.EscapeString(txtJamaah.Text) & "' " & vbCrLf
        If Me.txtKeterangan.Text <> "" Then sSQL = sSQL & "AND KODE='" & MySqlHelper.EscapeString(Me.txtKeterangan.Text) & "' " & vbCrLf

        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

        RefreshGrid()

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.GridView1.ShowRibbonPrintPreview()
    End Sub

    Private Sub frmLapDataIR_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class

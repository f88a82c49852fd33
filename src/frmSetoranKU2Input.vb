' Captures or edits one row of TSETORAN_KU2 for the logged-in DESA and KLP, in the period in
' txtBulan and txtTahun and the column chosen in cboKolom. The index of cboLinkKe ties the row to
' MKETERANGAN_IR (1), to MTIPE_KAS (2) or to nothing (0). That index decides the label text,
' whether txtNilai can be typed in, which table the lookups, pick lists and validation use, and
' which field Enter moves to next. For index 1 the amount is never typed: HitungNilai sums it from
' TBULANAN_IR. Saving inserts a new row when bEdit is False, or else updates the row in txtRecnum
' and closes; either way frmSetoranKU2's grid is refreshed.
Imports MySql.Data.MySqlClient

Public Class frmSetoranKU2Input

    ''' <summary>
    ''' Only read here, in SimpleButton1_Click, to choose between INSERT and UPDATE; an edit also
    ''' needs txtRecnum to hold the row key, which this form never fills itself.
    ''' </summary>
    Public bEdit As Boolean = False

    ''' <summary>
    ''' Turns Nothing into an empty string before escaping, so unset text can be passed; the result
    ''' is always placed between single quotes by its callers.
    ''' </summary>
    Private Shared Function SqlText(ByVal sValue As String) As String
        Return MySqlHelper.EscapeString(If(sValue, ""))
    End Function

    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub frmSetoranKU2Input_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Every change resets the amount to 0. Only Tipe Kas (2) lets the user type it; for index 1
    ''' HitungNilai fills it, and for any other index the row is saved with 0.
    ''' </summary>
    Private Sub cboLinkKe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLinkKe.SelectedIndexChanged
        If Me.cboLinkKe.SelectedIndex = 1 Then
            LabelControl10.Text = "Nama FR"
            Me.txtNilai.Properties.ReadOnly = True
            Me.txtNilai.Value = 0
        ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
            LabelControl10.Text = "Tipe Kas"
            Me.txtNilai.Properties.ReadOnly = False
            Me.txtNilai.Value = 0
        Else
            LabelControl10.Text = "-"
            Me.txtNilai.Properties.ReadOnly = True
            Me.txtNilai.Value = 0
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Recomputed before validation so the saved amount matches the current code and period,
        ' even if the code was typed rather than picked.
        If cboLinkKe.SelectedIndex = 1 Then HitungNilai()

        If Me.txtKeterangan.Text = "" Then
            MsgBox("Keterangan harus di isi..", vbInformation, "Error")
            Me.txtKeterangan.Focus()
            Exit Sub
        End If

        ' With index 0 the code field is neither required nor checked against any table.
        If Me.cboLinkKe.SelectedIndex <> 0 Then
            If Me.txtTipe.Text = "" Then
                MsgBox("Pilih " & LabelControl10.Text & " dahulu.", vbInformation, "Error")
                Me.txtTipe.Focus()
                Exit Sub
            Else
                If Me.cboLinkKe.SelectedIndex = 1 Then
                    ' Accepts any RECNUM present in MKETERANGAN_IR, not only the rows the pick
                    ' list offers for this DESA and KLP.
                    If bValidFieldValue_MULTI(CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & SqlText(Me.txtTipe.Text) & "'") = False Then
                        MsgBox("Salah pengisian kode di " & LabelControl10.Text & ", untuk Link ke " & cboLinkKe.Text, vbInformation, "Error")
                        Me.txtTipe.Focus()
                        Exit Sub
                    End If
                ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
                    If bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & SqlText(Me.txtTipe.Text) & "'") = False Then
                        MsgBox("Salah pengisian kode di " & LabelControl10.Text & ", untuk Link ke " & cboLinkKe.Text, vbInformation, "Error")
                        Me.txtTipe.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        If bEdit = False Then
            Dim iNomor As Integer = 0
            ' Rows are numbered per DESA, KLP, BULAN, TAHUN and KOLOM: the highest NOMOR plus one,
            ' with IFNULL giving 1 for the first row. With existing numbers 1, 2 and 5 the new row
            ' gets 6, so gaps are not reused.
            iNomor = CInt(GetFieldValue_MULTI(CONNECTION_STRING, "TSETORAN_KU2", "DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND BULAN='" & Me.txtBulan.Text & "' AND TAHUN='" & Me.txtTahun.Text & "' AND KOLOM='" & Me.cboKolom.SelectedIndex & "'", "IFNULL(MAX(NOMOR),0)", "")) + 1
            ' NDESA and NKLP are copied from the login at insert time, and TGL_INPUT comes from
            ' the server clock. Amounts use the invariant culture so the decimal separator is
            ' always a point, e.g. 1500.5 and not 1500,5.
            sSQL = "INSERT INTO TSETORAN_KU2(DESA,NDESA,KLP,NKLP,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,NILAI,TOTAL_NILAI) VALUES (" & vbCrLf
            ' Quotes in the description become backticks before escaping, so stored text never
            ' holds an apostrophe. NILAI and TOTAL_NILAI start equal; the update below keeps
            ' TOTAL_NILAI at NILAI plus the talangan.
            sSQL = sSQL & "'" & sLOGIN_DESA & "','" & sLOGIN_NDESA & "','" & sLOGIN_KLP & "','" & sLOGIN_NKLP & "','" & iNomor & "','" & Me.txtBulan.Text & "','" & Me.txtTahun.Text & "',NOW(),'" & Me.cboKolom.SelectedIndex & "','" & SqlText(Me.txtKeterangan.Text.Replace("'", "`")) & "','" & Me.cboLinkKe.SelectedIndex & "','" & SqlText(txtTipe.Text) & "','" & SqlText(txtNamaTipe.Text) & "','" & Me.txtNilai.Value.ToString(Globalization.CultureInfo.InvariantCulture) & "','" & Me.txtNilai.Value.ToString(Globalization.CultureInfo.InvariantCulture) & "')" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            ' The period, column and link type are left as they are, so further entries for the
            ' same period can follow straight away.
            Me.txtKeterangan.Text = ""
            Me.txtTipe.Text = ""
            Me.txtNilai.Value = 0

            Me.txtKeterangan.Focus()

            frmSetoranKU2.RefreshGrid()
        Else
            ' NOMOR, period, column and owner are left unchanged. MySQL applies SET assignments
            ' left to right, so TOTAL_NILAI uses the new NILAI: NILAI 100 with NILAI_TALANGAN 20
            ' gives 120.
            sSQL = "UPDATE TSETORAN_KU2 SET KETERANGAN='" & SqlText(Me.txtKeterangan.Text.Replace("'", "`")) & "',LINK_KE='" & Me.cboLinkKe.SelectedIndex & "',KODE='" & SqlText(txtTipe.Text) & "',NAMA='" & SqlText(txtNamaTipe.Text) & "',NILAI='" & Me.txtNilai.Value.ToString(Globalization.CultureInfo.InvariantCulture) & "',TOTAL_NILAI=NILAI+NILAI_TALANGAN WHERE RECNUM='" & SqlText(txtRecnum.Text) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            frmSetoranKU2.RefreshGrid()

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fires on each change to the code, so the displayed name follows typing with one lookup per
    ''' change; for index 0 the name keeps its last value.
    ''' </summary>
    Private Sub txtTipe_EditValueChanged(sender As Object, e As EventArgs) Handles txtTipe.EditValueChanged
        If Me.cboLinkKe.SelectedIndex = 1 Then
            Me.txtNamaTipe.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MKETERANGAN_IR", "RECNUM='" & SqlText(txtTipe.Text) & "'", "NAMA", "").ToString
        ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
            Me.txtNamaTipe.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & SqlText(txtTipe.Text) & "'", "NAMA", "").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Adds up NILAI in TBULANAN_IR for this DESA, KLP, setor month and year and the code, e.g.
    ''' rows of 50000 and 25000 give 75000; IFNULL makes it 0 when there are no rows.
    ''' </summary>
    Private Sub HitungNilai()
        If Me.cboLinkKe.SelectedIndex = 1 Then
            Me.txtNilai.Value = CDec(GetFieldValue_MULTI(CONNECTION_STRING, "TBULANAN_IR", "DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND SETOR_BULAN='" & Me.txtBulan.Text & "' AND SETOR_TAHUN='" & Me.txtTahun.Text & "' AND KODE='" & SqlText(Me.txtTipe.Text) & "'", "IFNULL(SUM(NILAI),0)", ""))
        End If
    End Sub

    ''' <summary>
    ''' The list joins desa-level entries (TINGKATAN_USER 2) for the login DESA with kelompok-level
    ''' entries (3) for the DESA and KLP. KOLOM codes 0 to 2 become labelled names, and any other
    ''' code becomes '4. KELOMPOK'. The first returned value becomes the code, which also triggers
    ''' the name lookup.
    ''' </summary>
    Private Sub txtTipe_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTipe.ButtonClick
        If Me.cboLinkKe.SelectedIndex = 1 Then
            sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE TINGKATAN_USER='2' AND DESA='" & sLOGIN_DESA & "' " & vbCrLf
            sSQL += "UNION ALL" & vbCrLf
            sSQL = sSQL & "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE TINGKATAN_USER='3' AND DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' " & vbCrLf

            If Database.ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", New String() {"Kode", "Nama", "Kolom"}, True, New String() {"RECNUM"}, New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", CONNECTION_STRING) = True Then
                txtTipe.Text = sValues(0)
                HitungNilai()
            End If
        ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
            ' Tipe Kas entries are listed without any DESA or KLP filter.
            sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
            If Database.ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", New String() {"Kode", "Nama"}, True, New String() {"RECNUM"}, New Integer() {60, 300}, New Boolean() {True, True}, "", CONNECTION_STRING) = True Then
                txtTipe.Text = sValues(0)
            End If
        End If
    End Sub

    Private Sub txtKeterangan_EditValueChanged(sender As Object, e As EventArgs) Handles txtKeterangan.EditValueChanged

    End Sub

    ''' <summary>
    ''' Enter moves focus along the entry order: description, column, link type, code.
    ''' </summary>
    Private Sub txtKeterangan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Keys.Enter Then cboKolom.Focus()
    End Sub

    Private Sub cboKolom_KeyDown(sender As Object, e As KeyEventArgs) Handles cboKolom.KeyDown
        If e.KeyCode = Keys.Enter Then cboLinkKe.Focus()
    End Sub

    Private Sub cboLinkKe_KeyDown(sender As Object, e As KeyEventArgs) Handles cboLinkKe.KeyDown
        If e.KeyCode = Keys.Enter Then txtTipe.Focus()
    End Sub

    ''' <summary>
    ''' Enter on an empty code opens the same pick list as the button and leaves focus in place.
    ''' With a code present, index 1 jumps to the save button because its amount is computed, and
    ''' index 2 goes to the amount field; index 0 does nothing.
    ''' </summary>
    Private Sub txtTipe_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipe.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtTipe.Text = "" Then
                If Me.cboLinkKe.SelectedIndex = 1 Then
                    sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE TINGKATAN_USER='2' AND DESA='" & sLOGIN_DESA & "' " & vbCrLf
                    sSQL += "UNION ALL" & vbCrLf
                    sSQL = sSQL & "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MKETERANGAN_IR WHERE TINGKATAN_USER='3' AND DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' " & vbCrLf

                    If Database.ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", New String() {"Kode", "Nama", "Kolom"}, True, New String() {"RECNUM"}, New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", CONNECTION_STRING) = True Then
                        txtTipe.Text = sValues(0)
                        HitungNilai()
                    End If
                ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
                    sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
                    If Database.ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", New String() {"Kode", "Nama"}, True, New String() {"RECNUM"}, New Integer() {60, 300}, New Boolean() {True, True}, "", CONNECTION_STRING) = True Then
                        txtTipe.Text = sValues(0)
                    End If
                End If
                Exit Sub
            Else
                If Me.cboLinkKe.SelectedIndex = 1 Then
                    SimpleButton1.Focus()
                ElseIf Me.cboLinkKe.SelectedIndex = 2 Then
                    txtNilai.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub txtNilai_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNilai.KeyDown
        If e.KeyCode = Keys.Enter Then SimpleButton1.Focus()
    End Sub

    ''' <summary>
    ''' Escape closes without saving, the same as cmdKeluar.
    ''' </summary>
    Private Sub frmSetoranKU2Input_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class

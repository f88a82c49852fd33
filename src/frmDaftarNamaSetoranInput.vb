' Form for adding or editing one row of MDAFTAR_SETORAN for the logged-in DESA. cboLinkKe picks
' which table the code in txtTipe must come from: index 1 is MTENDER_DESA, index 2 is MTIPE_KAS,
' and index 0 means no link. Typing or picking a code fills txtNamaTipe with that row's NAMA. The
' save button validates the fields, then inserts or updates depending on bEdit, and refreshes the
' grid on frmDaftarNamaSetoran. The Enter key moves focus through Keterangan, Kolom, Link and code
' to the save button.
Imports MySql.Data.MySqlClient

Public Class frmDaftarNamaSetoranInput
    ''' <summary>
    ''' Set this before the user saves. When it is False, saving inserts a new row and keeps the
    ''' form open for further entries. When it is True, saving updates the row whose RECNUM is in
    ''' txtRecnum and then closes the form.
    ''' </summary>
    Public bEdit As Boolean = False
    Private Sub cmdKeluar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub frmDaftarNamaSetoranInput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' The lookup label and the editability of the code box follow the link choice. Index 0 or any
    ''' other index empties txtTipe and locks it, and emptying it fires txtTipe_EditValueChanged,
    ''' which also blanks txtNamaTipe.
    ''' </summary>
    Private Sub cboLinkKe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLinkKe.SelectedIndexChanged
        If cboLinkKe.SelectedIndex = 1 Then
            LabelControl10.Text = "Nama FR"
            txtTipe.Properties.ReadOnly = False
            txtTipe.Properties.Buttons(0).Visible = True
        ElseIf cboLinkKe.SelectedIndex = 2 Then
            LabelControl10.Text = "Tipe Kas"
            txtTipe.Properties.ReadOnly = False
            txtTipe.Properties.Buttons(0).Visible = True
        Else
            LabelControl10.Text = "-"
            txtTipe.Text = ""
            txtTipe.Properties.ReadOnly = True
            txtTipe.Properties.Buttons(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order (Keterangan, then a non-empty code, then the code's existence in
    ''' the linked table), and each failure focuses the offending field and stops before any write.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim x As Integer

        If txtKeterangan.Text = "" Then
            MsgBox("Keterangan harus di isi..", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error")
            txtKeterangan.Focus()
            Exit Sub
        End If

        ' Index 0 means no link, so an empty code is accepted and stored as-is.
        If cboLinkKe.SelectedIndex <> 0 Then
            If txtTipe.Text = "" Then
                MsgBox("Pilih " & LabelControl10.Text & " dahulu.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error")
                txtTipe.Focus()
                Exit Sub
            Else
                If cboLinkKe.SelectedIndex = 1 Then
                    ' The code must match an existing RECNUM in the linked table; a typed but
                    ' unknown code is rejected here even though txtNamaTipe may already show a
                    ' blank name.
                    If bValidFieldValue_MULTI(CONNECTION_STRING, "MTENDER_DESA", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'") = False Then
                        MsgBox("Salah pengisian kode di " & LabelControl10.Text & ", " & "untuk Link ke " & cboLinkKe.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error")
                        txtTipe.Focus()
                        Exit Sub
                    End If
                ElseIf cboLinkKe.SelectedIndex = 2 Then
                    If bValidFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'") = False Then
                        MsgBox("Salah pengisian kode di " & LabelControl10.Text & ", " & "untuk Link ke " & cboLinkKe.Text, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error")
                        txtTipe.Focus()
                        Exit Sub
                    End If
                End If
            End If
        End If

        If bEdit = False Then
            ' NOMOR is numbered separately for each DESA, BULAN, TAHUN and KOLOM group: the
            ' highest existing NOMOR in the group plus one. For example, if the group's top NOMOR
            ' is 4 the new row gets 5, and an empty group gives IFNULL 0, so the new row gets 1.
            x = CInt(GetFieldValue_MULTI(CONNECTION_STRING, "MDAFTAR_SETORAN", "DESA='" & sLOGIN_DESA & "' AND BULAN='" & txtBulan.Text & "' AND TAHUN='" & txtTahun.Text & "' AND KOLOM='" & cboKolom.SelectedIndex & "'", "IFNULL(MAX(NOMOR),0)", "")) + 1
            sSQL = "INSERT INTO MDAFTAR_SETORAN(DESA,NDESA,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA) VALUES (" & vbCrLf
            ' KOLOM and LINK_KE store the combo indexes, not their text, and TGL_INPUT takes the
            ' database server's NOW(). Apostrophes in Keterangan are turned into backticks before
            ' escaping, so the stored text has none.
            sSQL = sSQL & "'" & sLOGIN_DESA & "','" & sLOGIN_NDESA & "','" & x & "','" & txtBulan.Text & "','" & txtTahun.Text & "',NOW(),'" & cboKolom.SelectedIndex & "','" & MySqlHelper.EscapeString(txtKeterangan.Text.Replace("'", "`")) & "','" & cboLinkKe.SelectedIndex & "','" & MySqlHelper.EscapeString(txtTipe.Text) & "','" & MySqlHelper.EscapeString(txtNamaTipe.Text) & "')" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            ' Only Keterangan and the code are cleared; Bulan, Tahun, Kolom and the link choice
            ' stay set so several entries can be added in a row.
            txtKeterangan.Text = ""
            txtTipe.Text = ""
            txtKeterangan.Focus()

            frmDaftarNamaSetoran.RefreshGrid()
        Else
            ' An edit changes only KETERANGAN, LINK_KE, KODE and NAMA; DESA, NOMOR, BULAN, TAHUN
            ' and KOLOM keep their stored values.
            sSQL = "UPDATE MDAFTAR_SETORAN SET KETERANGAN='" & MySqlHelper.EscapeString(txtKeterangan.Text.Replace("'", "`")) & "',LINK_KE='" & cboLinkKe.SelectedIndex & "',KODE='" & MySqlHelper.EscapeString(txtTipe.Text) & "',NAMA='" & MySqlHelper.EscapeString(txtNamaTipe.Text) & "' WHERE RECNUM='" & MySqlHelper.EscapeString(txtRecnum.Text) & "'"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            frmDaftarNamaSetoran.RefreshGrid()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every keystroke. With no link selected, txtNamaTipe is cleared.
    ''' </summary>
    Private Sub txtTipe_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTipe.EditValueChanged

        ' The same index-to-table mapping as the save checks, so the name shown always comes from
        ' the table the code will be validated against.
        If cboLinkKe.SelectedIndex = 1 Then
            txtNamaTipe.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTENDER_DESA", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'", "NAMA", "").ToString
        ElseIf cboLinkKe.SelectedIndex = 2 Then
            txtNamaTipe.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'", "NAMA", "").ToString
        Else
            txtNamaTipe.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Opens a picker over the linked table. On confirm, the first returned value (the RECNUM key)
    ''' goes into txtTipe, which in turn fills txtNamaTipe through EditValueChanged.
    ''' </summary>
    Private Sub txtTipe_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTipe.ButtonClick
        If cboLinkKe.SelectedIndex = 1 Then
            ' KOLOM values '0' to '2' are shown as numbered labels, and every other value falls
            ' into the fourth label.
            sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MTENDER_DESA"
            If ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", New String() {"Kode", "Nama", "Kolom"}, _
                          True, New String() {"RECNUM"}, _
                          New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", CONNECTION_STRING) Then
                txtTipe.Text = sValues(0)
            End If
        ElseIf cboLinkKe.SelectedIndex = 2 Then
            sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
            If ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", New String() {"Kode", "Nama"}, _
                          True, New String() {"RECNUM"}, _
                          New Integer() {60, 300}, New Boolean() {True, True}, "", CONNECTION_STRING) Then
                txtTipe.Text = sValues(0)
            End If
        End If
    End Sub

    Private Sub txtKeterangan_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeterangan.EditValueChanged

    End Sub

    ''' <summary>
    ''' Enter moves focus to the next field instead of submitting.
    ''' </summary>
    Private Sub txtKeterangan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboKolom.Focus()
        End If
    End Sub

    Private Sub cboKolom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboKolom.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboLinkKe.Focus()
        End If
    End Sub

    Private Sub cboLinkKe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLinkKe.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTipe.Focus()
        End If
    End Sub

    Private Sub txtTipe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTipe.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on an empty code opens the same pickers as the edit button, built with
            ' identical queries and columns, so a change to one must be copied to the other. Enter
            ' with a code present moves focus to the save button without saving.
            If txtTipe.Text = "" Then
                If cboLinkKe.SelectedIndex = 1 Then
                    sSQL = "SELECT RECNUM,NAMA,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM FROM MTENDER_DESA"
                    If ShowPrompt("Pilih Keterangan", sSQL, "MJAMAAH", New String() {"Kode", "Nama", "Kolom"},
                                  True, New String() {"RECNUM"},
                                  New Integer() {60, 300, 100}, New Boolean() {True, True, True}, "", CONNECTION_STRING) Then
                        txtTipe.Text = sValues(0)
                    End If
                ElseIf cboLinkKe.SelectedIndex = 2 Then
                    sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
                    If ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", New String() {"Kode", "Nama"},
                                  True, New String() {"RECNUM"},
                                  New Integer() {60, 300}, New Boolean() {True, True}, "", CONNECTION_STRING) Then
                        txtTipe.Text = sValues(0)
                    End If
                End If
            Else
                SimpleButton1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form the same way as cmdKeluar, discarding unsaved input.
    ''' </summary>
    Private Sub frmDaftarNamaSetoranInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class

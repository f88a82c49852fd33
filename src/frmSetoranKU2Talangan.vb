' A form that records a cash advance against one existing TSETORAN_KU2 row, keyed by the RECNUM
' held in txtRecnum. The user picks a cash type code from MTIPE_KAS, either typed or chosen
' through the lookup prompt, and its name is filled in automatically. The user then enters a
' description and an amount. The save button checks each field in turn, updates the row, refreshes
' the grid on frmSetoranKU2 and closes. Pressing Enter moves focus from type to description to
' amount to the save button.
Imports MySql.Data.MySqlClient

Public Class frmSetoranKU2Talangan
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub frmSetoranKU2Talangan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmSetoranKU2Talangan_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If txtTipe.Text = "" Then
            MsgBox("Talangan dari Kas tidak boleh kosong.", vbInformation, "Talangan Kas")
            Exit Sub
        End If

        ' The code must match an existing RECNUM in MTIPE_KAS, and escaping the text keeps a quote
        ' in the input from breaking the WHERE clause.
        If Not bValidFieldValue_MULTI(Database.CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'") Then
            MsgBox("Salah pengisian kode di Tipe Kas", vbInformation, "Error")
            txtTipe.Focus()
            Exit Sub
        End If

        If txtKeterangan.Text = "" Then
            MsgBox("Keterangan Talangan tidak boleh kosong.", vbInformation, "Talangan Kas")
            Exit Sub
        End If

        If txtNilai.Value = 0 Then
            MsgBox("Nilai Talangan tidak boleh Nol.", vbInformation, "Talangan Kas")
            Exit Sub
        End If

        ' TOTAL_NILAI is rebuilt from the row's own NILAI rather than its old total, so NILAI
        ' 500000 with an advance of 25000 gives 525000, and saving again replaces the advance
        ' instead of adding it twice. Invariant culture keeps a decimal point in the SQL number.
        sSQL = "UPDATE TSETORAN_KU2 SET TIPE_KAS='" & MySqlHelper.EscapeString(txtTipe.Text) & "'," &
            "NTIPE_KAS='" & MySqlHelper.EscapeString(txtNamaTipe.Text) & "'," &
            "KET_TALANGAN='" & MySqlHelper.EscapeString(txtKeterangan.Text) & "'," &
            "NILAI_TALANGAN='" & txtNilai.Value.ToString(Globalization.CultureInfo.InvariantCulture) & "'," &
            "TOTAL_NILAI=NILAI+" & txtNilai.Value.ToString(Globalization.CultureInfo.InvariantCulture) &
            " WHERE RECNUM='" & MySqlHelper.EscapeString(txtRecnum.Text) & "'"
        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        ' The grid is refreshed before closing so the parent list shows the new total.
        frmSetoranKU2.RefreshGrid()
        Me.Close()
    End Sub

    Private Sub txtTipe_EditValueChanged(sender As Object, e As EventArgs) Handles txtTipe.EditValueChanged
        ' This runs on every edit, so the name follows the code as it is typed, and an unknown
        ' code gives the empty default name.
        txtNamaTipe.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & MySqlHelper.EscapeString(txtTipe.Text) & "'", "NAMA", "").ToString
    End Sub

    Private Sub txtTipe_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTipe.ButtonClick
        sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
        ' The chosen RECNUM is copied only when the prompt returns True, and setting Text raises
        ' EditValueChanged, which fills in the name.
        If ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", {"Kode", "Nama"}, True, {"RECNUM"}, {60, 300}, {True, True}, "", CONNECTION_STRING) Then
            txtTipe.Text = sValues(0)
        End If
    End Sub

    Private Sub txtTipe_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipe.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Enter on an empty code opens the same lookup, while Enter on a filled code moves on
            ' to the description.
            If txtTipe.Text = "" Then
                sSQL = "SELECT RECNUM,NAMA FROM MTIPE_KAS"
                If ShowPrompt("Pilih Tipe Kas", sSQL, "MJAMAAH", {"Kode", "Nama"}, True, {"RECNUM"}, {60, 300}, {True, True}, "", CONNECTION_STRING) Then
                    txtTipe.Text = sValues(0)
                End If
            Else
                txtKeterangan.Focus()
            End If
        End If
    End Sub

    Private Sub txtKeterangan_EditValueChanged(sender As Object, e As EventArgs) Handles txtKeterangan.EditValueChanged

    End Sub

    Private Sub txtKeterangan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeterangan.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            txtNilai.Focus()
        End If

    End Sub

    Private Sub txtNilai_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNilai.KeyDown
        If (e.KeyCode = Windows.Forms.Keys.Enter) Then
            SimpleButton1.Focus()
        End If
    End Sub
End Class

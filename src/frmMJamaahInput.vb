' A data entry form that adds or edits a single member record in the MJAMAAH table. RefreshData
' loads a row by RECNUM and sets bEdit, and that flag decides whether SimpanData runs an INSERT or
' an UPDATE keyed by RECNUM; DataIsValid must pass before either runs. Combo values are stored and
' restored as SelectedIndex, so each column holds the position of its combo item. Pressing Enter
' moves focus along a fixed chain that ends at the save button. The head-of-household code field
' is shown and reached only when family status index is 1, and its picker and change events fill
' in the head's name.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors

Public Class frmMJamaahInput
    ''' <summary>
    ''' False means the next save inserts a new row. RefreshData sets it to True only when a row is
    ''' found, and a successful edit save resets it to False. It also decides whether DataIsValid
    ''' runs the duplicate-name check and which control gets focus on activation.
    ''' </summary>
    Public bEdit As Boolean = False

    ''' <summary>
    ''' Resets the entry fields for a fresh record. The head code field and bEdit are left as they
    ''' are. Family role and the cboMubalegh combo default to indexes 3 and 1 rather than 0.
    ''' </summary>
    Public Sub ClearForm()
        txtRecnum.Text = ""
        txtNama.Text = ""
        cboDapukan.SelectedIndex = 0
        txtTempatLahir.Text = ""
        dtTglLahir.Text = ""
        cboJenisKelamin.SelectedIndex = 0
        cboGolDarah.SelectedIndex = 0
        cboStatusPernikahan.SelectedIndex = 0
        cboStatusKeluarga.SelectedIndex = 0
        cboPeranKeluarga.SelectedIndex = 3
        cboMubalegh.SelectedIndex = 1
        cboStatusPendidikan.SelectedIndex = 0
        txtKeahlian.Text = ""
        txtProfesi.Text = ""
        cboInfakRutin.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The flag works inversely to the name: passing True clears ReadOnly and shows the head picker
    ''' button, and False locks the fields. txtRecnum and the head name box are not changed.
    ''' </summary>
    Public Sub LockedControl(ByVal bLocked As Boolean)
        txtNama.Properties.ReadOnly = Not bLocked
        cboDapukan.Properties.ReadOnly = Not bLocked
        txtTempatLahir.Properties.ReadOnly = Not bLocked
        dtTglLahir.Properties.ReadOnly = Not bLocked
        cboJenisKelamin.Properties.ReadOnly = Not bLocked
        cboGolDarah.Properties.ReadOnly = Not bLocked
        cboStatusPernikahan.Properties.ReadOnly = Not bLocked
        cboStatusKeluarga.Properties.ReadOnly = Not bLocked
        txtKodeKepalaKeluarga.Properties.ReadOnly = Not bLocked
        txtKodeKepalaKeluarga.Properties.Buttons(0).Visible = bLocked
        cboPeranKeluarga.Properties.ReadOnly = Not bLocked
        cboMubalegh.Properties.ReadOnly = Not bLocked
        cboStatusPendidikan.Properties.ReadOnly = Not bLocked
        txtKeahlian.Properties.ReadOnly = Not bLocked
        txtProfesi.Properties.ReadOnly = Not bLocked
        cboInfakRutin.Properties.ReadOnly = Not bLocked
    End Sub

    Public Sub RefreshData(ByVal sKey As String)
        Try
            ' Apostrophes in the key are doubled so the value stays inside the SQL string literal.
            sSQL = "SELECT * FROM MJAMAAH WHERE RECNUM='" & sKey.Replace("'", "''") & "'"
            Dim ds As New DataSet
            ds = GetDataSet_MULTI(CONNECTION_STRING, "MJAMAAH", sSQL)

            ' If no row matches, the form is cleared and bEdit keeps its previous value.
            If ds.Tables("MJAMAAH").Rows.Count > 0 Then
                txtRecnum.Text = ds.Tables("MJAMAAH").Rows(0)("RECNUM").ToString
                txtNama.Text = ds.Tables("MJAMAAH").Rows(0)("NAMA").ToString
                ' Stored indexes are cast straight to Integer. A DBNull value throws here, control
                ' jumps to the Catch, and the fields assigned before this point stay filled.
                cboDapukan.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("DAPUKAN"), Integer)
                txtTempatLahir.Text = ds.Tables("MJAMAAH").Rows(0)("TEMPAT_LAHIR").ToString
                dtTglLahir.DateTime = CType(ds.Tables("MJAMAAH").Rows(0)("TGL_LAHIR"), Date)
                cboJenisKelamin.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("JENIS_KELAMIN"), Integer)
                cboGolDarah.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("GOL_DARAH"), Integer)
                cboStatusPernikahan.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("STATUS_PERNIKAHAN"), Integer)
                cboStatusKeluarga.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("STATUS_KELUARGA"), Integer)
                ' This runs after STATUS_KELUARGA is set, so the SelectedIndexChanged handler,
                ' which blanks the code when the index is 1, cannot wipe the loaded code. Setting
                ' the text also fires EditValueChanged, which fills in the head's name.
                txtKodeKepalaKeluarga.Text = ds.Tables("MJAMAAH").Rows(0)("KEPALA_KELUARGA").ToString
                cboPeranKeluarga.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("PERAN_KELUARGA"), Integer)
                cboMubalegh.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("MUBALEGH"), Integer)
                cboStatusPendidikan.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("STATUS_PENDIDIKAN"), Integer)
                txtKeahlian.Text = ds.Tables("MJAMAAH").Rows(0)("KEAHLIAN").ToString
                txtProfesi.Text = ds.Tables("MJAMAAH").Rows(0)("PEKERJAAN").ToString
                cboInfakRutin.SelectedIndex = CType(ds.Tables("MJAMAAH").Rows(0)("INFAK_RUTIN"), Integer)
                bEdit = True
            Else
                ClearForm()
            End If

        Catch ex As Exception
            ' Errors are only shown to the user; the caller is not told that loading failed.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub


    Private Sub SimpanData()
        Try
            ' DataIsValid has already shown its own message and set focus, so this simply stops.
            If Not DataIsValid() Then Exit Sub

            If Not bEdit Then
                ' RECNUM and KEPALA_KELUARGA are not part of this INSERT. The region columns come
                ' from the login globals, and the head code is written by the separate update
                ' further down.
                sSQL = "INSERT INTO MJAMAAH(DESA,NDESA,KLP,NKLP,NAMA,DAPUKAN,TEMPAT_LAHIR,TGL_LAHIR,JENIS_KELAMIN,GOL_DARAH,STATUS_PERNIKAHAN,STATUS_KELUARGA,PERAN_KELUARGA,MUBALEGH,STATUS_PENDIDIKAN,KEAHLIAN,PEKERJAAN,INFAK_RUTIN) VALUES("
                ' In free text, apostrophes are replaced by backticks instead of being doubled.
                ' Every lookup by NAMA applies the same replacement, so the stored names still
                ' match. The date is fixed as yyyy/MM/dd, so 5 March 1990 becomes '1990/03/05'.
                sSQL = sSQL & "'" & sLOGIN_DESA & "','" & sLOGIN_NDESA & "','" & sLOGIN_KLP & "','" & sLOGIN_NKLP & "','" & txtNama.Text.Replace("'", "`") & "','" & cboDapukan.SelectedIndex & "','" & txtTempatLahir.Text.Replace("'", "`") & "','" & dtTglLahir.DateTime.ToString("yyyy/MM/dd") & "','" & cboJenisKelamin.SelectedIndex & "',"
                sSQL = sSQL & "'" & cboGolDarah.SelectedIndex & "','" & cboStatusPernikahan.SelectedIndex & "','" & cboStatusKeluarga.SelectedIndex & "','" & cboPeranKeluarga.SelectedIndex & "','" & cboMubalegh.SelectedIndex & "'," & vbCrLf
                sSQL = sSQL & "'" & cboStatusPendidikan.SelectedIndex & "','" & txtKeahlian.Text.Replace("'", "`") & "','" & txtProfesi.Text.Replace("'", "`") & "','" & cboInfakRutin.SelectedIndex & "')" & vbCrLf
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            Else
                ' The update targets the row whose RECNUM is held in txtRecnum, which RefreshData
                ' filled in.
                sSQL = "UPDATE MJAMAAH SET NAMA='" & txtNama.Text.Replace("'", "`") & "',DAPUKAN='" & cboDapukan.SelectedIndex & "',TEMPAT_LAHIR ='" & txtTempatLahir.Text.Replace("'", "`") & "',TGL_LAHIR='" & dtTglLahir.DateTime.ToString("yyyy/MM/dd") & "'," & vbCrLf
                sSQL = sSQL & "JENIS_KELAMIN ='" & cboJenisKelamin.SelectedIndex & "',GOL_DARAH='" & cboGolDarah.SelectedIndex & "',STATUS_PERNIKAHAN='" & cboStatusPernikahan.SelectedIndex & "',STATUS_KELUARGA='" & cboStatusKeluarga.SelectedIndex & "',PERAN_KELUARGA='" & cboPeranKeluarga.SelectedIndex & "',MUBALEGH='" & cboMubalegh.SelectedIndex & "'," & vbCrLf
                sSQL = sSQL & "STATUS_PENDIDIKAN='" & cboStatusPendidikan.SelectedIndex & "',KEAHLIAN='" & txtKeahlian.Text.Replace("'", "`") & "',PEKERJAAN='" & txtProfesi.Text.Replace("'", "`") & "',INFAK_RUTIN='" & cboInfakRutin.SelectedIndex & "' WHERE RECNUM ='" & txtRecnum.Text.Replace("'", "''") & "'"
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
            End If

            ' Status index 0 makes the member their own head. Their RECNUM is found by NAMA, which
            ' was checked as unique before an insert. This lets a freshly inserted row, whose
            ' RECNUM the form never sees, point to itself.
            If cboStatusKeluarga.SelectedIndex = 0 Then
                txtKodeKepalaKeluarga.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "NAMA='" & txtNama.Text.Replace("'", "`") & "'", "RECNUM", "").ToString()
            End If

            ' The head code is written to every row with this NAMA. For statuses other than 0 and
            ' 1, whatever text is in the hidden code field is written as it stands.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MJAMAAH SET KEPALA_KELUARGA='" & txtKodeKepalaKeluarga.Text.Replace("'", "''") & "' WHERE NAMA='" & txtNama.Text.Replace("'", "`") & "'")

            ' The list grid is refreshed before the form is cleared, so it shows the saved row.
            frmMJamaah.RefreshGrid()
            ClearForm()

            ' An edit save closes the form. An add save keeps it open for the next entry.
            If bEdit Then
                bEdit = False
                Me.Close()
            Else
                txtNama.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes; each failing check shows a message and focuses
    ''' the offending control.
    ''' </summary>
    Private Function DataIsValid() As Boolean
        Try
            If txtNama.Text = "" Then
                MsgBox("Nama Lengkap tidak boleh kosong.", vbInformation + vbOKOnly, "Pesan")
                txtNama.Focus()
                Return False
            End If

            If Not bEdit Then
                If bValidFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "NAMA='" & txtNama.Text.Replace("'", "`") & "'") Then
                    MsgBox("Nama sudah ada.", vbInformation + vbOKOnly, "Pesan")
                    txtNama.Focus()
                    Return False
                End If
            End If

            ' Status index 1 needs a head code that matches an existing RECNUM.
            If cboStatusKeluarga.SelectedIndex = 1 Then
                If txtKodeKepalaKeluarga.Text = "" Then
                    MsgBox("Pilih Kepala Keluarga dahulu.", vbInformation + vbOKOnly, "Pesan")
                    txtKodeKepalaKeluarga.Focus()
                    Return False
                Else
                    If Not bValidFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "RECNUM='" & txtKodeKepalaKeluarga.Text.Replace("'", "''") & "'") Then
                        MsgBox("Kode Kepala Keluarga tidak valid, harap pilih kembali Kode Kepala Keluarga.", vbInformation + vbOKOnly, "Pesan")
                        txtKodeKepalaKeluarga.Focus()
                        Return False
                    End If
                End If
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "Error")
            ' Exit Function returns the Boolean default, False, so an exception also blocks the
            ' save.
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Each Enter handler moves focus to the next field in the entry order.
    ''' </summary>
    Private Sub txtNama_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNama.KeyDown
        If e.KeyCode = Keys.Enter Then cboDapukan.Focus()
    End Sub
    Private Sub cboDapukan_KeyDown(sender As Object, e As KeyEventArgs) Handles cboDapukan.KeyDown
        If e.KeyCode = Keys.Enter Then txtTempatLahir.Focus()
    End Sub
    Private Sub txtTempatLahir_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTempatLahir.KeyDown
        If e.KeyCode = Keys.Enter Then dtTglLahir.Focus()
    End Sub
    Private Sub dtTglLahir_KeyDown(sender As Object, e As KeyEventArgs) Handles dtTglLahir.KeyDown
        If e.KeyCode = Keys.Enter Then cboJenisKelamin.Focus()
    End Sub
    Private Sub cboJenisKelamin_KeyDown(sender As Object, e As KeyEventArgs) Handles cboJenisKelamin.KeyDown
        If e.KeyCode = Keys.Enter Then cboGolDarah.Focus()
    End Sub
    Private Sub cboGolDarah_KeyDown(sender As Object, e As KeyEventArgs) Handles cboGolDarah.KeyDown
        If e.KeyCode = Keys.Enter Then cboStatusPernikahan.Focus()
    End Sub
    Private Sub cboStatusPernikahan_KeyDown(sender As Object, e As KeyEventArgs) Handles cboStatusPernikahan.KeyDown
        If e.KeyCode = Keys.Enter Then cboStatusKeluarga.Focus()
    End Sub
    ''' <summary>
    ''' The head code field is visible only for status index 1, so for other statuses Enter skips
    ''' it.
    ''' </summary>
    Private Sub cboStatusKeluarga_KeyDown(sender As Object, e As KeyEventArgs) Handles cboStatusKeluarga.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboStatusKeluarga.SelectedIndex = 1 Then
                txtKodeKepalaKeluarga.Focus()
            Else
                cboPeranKeluarga.Focus()
            End If
        End If
    End Sub
    Private Sub txtKodeKepalaKeluarga_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKodeKepalaKeluarga.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' With an empty or unknown code, Enter opens the picker instead of advancing. Focus
            ' stays here, so a second Enter moves on once the code is valid.
            If txtKodeKepalaKeluarga.Text = "" Or Not bValidFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "RECNUM='" & txtKodeKepalaKeluarga.Text.Replace("'", "''") & "'") Then
                ' The picker lists only rows whose status is '0', meaning heads. Its first
                ' returned value goes into the code field.
                If ShowPrompt("Pilih Kepala Keluarga", "SELECT RECNUM,NAMA FROM MJAMAAH WHERE STATUS_KELUARGA='0'", "MJAMAAH", {"Kode", "Nama"}, True, {"RECNUM"}, {60, 300}, {True, True}, "", CONNECTION_STRING) = True Then
                    txtKodeKepalaKeluarga.Text = sValues(0)
                End If
            Else
                cboPeranKeluarga.Focus()
            End If

        End If

    End Sub

    Private Sub cboPeranKeluarga_KeyDown(sender As Object, e As KeyEventArgs) Handles cboPeranKeluarga.KeyDown
        If e.KeyCode = Keys.Enter Then cboMubalegh.Focus()
    End Sub
    Private Sub cboMubalegh_KeyDown(sender As Object, e As KeyEventArgs) Handles cboMubalegh.KeyDown
        If e.KeyCode = Keys.Enter Then cboStatusPendidikan.Focus()
    End Sub
    Private Sub cboStatusPendidikan_KeyDown(sender As Object, e As KeyEventArgs) Handles cboStatusPendidikan.KeyDown
        If e.KeyCode = Keys.Enter Then txtKeahlian.Focus()
    End Sub
    Private Sub txtKeahlian_KeyDown(sender As Object, e As KeyEventArgs) Handles txtKeahlian.KeyDown
        If e.KeyCode = Keys.Enter Then txtProfesi.Focus()
    End Sub
    Private Sub txtProfesi_KeyDown(sender As Object, e As KeyEventArgs) Handles txtProfesi.KeyDown
        If e.KeyCode = Keys.Enter Then cboInfakRutin.Focus()
    End Sub
    Private Sub cboInfakRutin_KeyDown(sender As Object, e As KeyEventArgs) Handles cboInfakRutin.KeyDown
        ' The chain ends on the save button, so one more Enter triggers the save.
        If e.KeyCode = Keys.Enter Then SimpleButton1.Focus()
    End Sub

    Private Sub frmMJamaahInput_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Closes without saving or clearing.
    ''' </summary>
    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Call SimpanData()
    End Sub

    ''' <summary>
    ''' Choosing index 1 blanks any old code and shows the head fields. Other indexes only hide them
    ''' and keep their text.
    ''' </summary>
    Private Sub cboStatusKeluarga_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboStatusKeluarga.SelectedIndexChanged
        If cboStatusKeluarga.SelectedIndex = 1 Then
            txtKodeKepalaKeluarga.Text = ""
            lblKepalaKeluarga.Visible = True
            txtKodeKepalaKeluarga.Visible = True
            txtNamaKepalaKeluarga.Visible = True
        Else
            lblKepalaKeluarga.Visible = False
            txtKodeKepalaKeluarga.Visible = False
            txtNamaKepalaKeluarga.Visible = False
        End If
    End Sub

    Private Sub txtKodeKepalaKeluarga_EditValueChanged(sender As Object, e As EventArgs) Handles txtKodeKepalaKeluarga.EditValueChanged
        ' Every text change queries the head's name. An unknown code gives an empty name.
        txtNamaKepalaKeluarga.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "RECNUM='" & txtKodeKepalaKeluarga.Text.Replace("'", "''") & "'", "NAMA", "").ToString()
    End Sub

    Private Sub txtKodeKepalaKeluarga_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtKodeKepalaKeluarga.ButtonClick
        ' Same picker as the Enter path, opened from the editor's button, which LockedControl
        ' hides when the form is locked.
        If ShowPrompt("Pilih Kepala Keluarga", "SELECT RECNUM,NAMA FROM MJAMAAH WHERE STATUS_KELUARGA='0'", "MJAMAAH", {"Kode", "Nama"}, True, {"RECNUM"}, {60, 300}, {True, True}, "", CONNECTION_STRING) = True Then
            txtKodeKepalaKeluarga.Text = sValues(0)
        End If
    End Sub

    ''' <summary>
    ''' A new record starts at the name field. An edit starts at the next field, cboDapukan.
    ''' </summary>
    Private Sub frmMJamaahInput_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        If Not bEdit Then
            txtNama.Focus()
        Else
            cboDapukan.Focus()
        End If
    End Sub

    Private Sub cboInfakRutin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboInfakRutin.SelectedIndexChanged

    End Sub
End Class

' Shows the TBULANAN_IR rows for one jamaah, month and year in an editable grid and saves each
' edited row straight back to the database. RefreshGrid must run first, because it creates the
' adapter and table that SaveGridData later updates. The exit button stores the chosen percentage
' on all of those rows, refreshes frmInputIRBulanan's grid and closes this form.
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu

Public Class frmPromptInputIR
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder

    Public Sub RefreshGrid()
        Try

            ' KOLOM codes 0, 1 and 2 become numbered labels, and any other value falls through to
            ' '4. KELOMPOK'.
            sSQL = "SELECT CONCAT(NOMOR,'.') AS NOMOR,RECNUM,CASE WHEN KOLOM='0' THEN '1. PUSAT' WHEN KOLOM='1' THEN '2. DAERAH' WHEN KOLOM='2' THEN '3. DESA' ELSE '4. KELOMPOK' END AS KOLOM,KODE,NAMA,BULAN,TAHUN,NILAI FROM TBULANAN_IR WHERE JAMAAH=@JAMAAH AND BULAN=@BULAN AND TAHUN=@TAHUN"
            Dim cmdSelect As New MySqlCommand(sSQL, New MySqlConnection(CONNECTION_STRING))
            cmdSelect.Parameters.AddWithValue("@JAMAAH", txtJamaah.Text)
            cmdSelect.Parameters.AddWithValue("@BULAN", txtBulan.Text)
            cmdSelect.Parameters.AddWithValue("@TAHUN", txtTahun.Text)
            daRetail = New MySqlDataAdapter(cmdSelect)
            ' Attaching the builder to the adapter lets daRetail.Update generate write commands
            ' from this SELECT.
            cbRetail = New MySqlCommandBuilder(daRetail)


            dtRetail = New DataTable
            daRetail.Fill(dtRetail)

            grdGrid.DataSource = dtRetail

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        ' Index 0 counts as no choice. Otherwise the index itself, such as 2, is written as
        ' PERSENTASE for every row that matches the three filter boxes.
        If cboPersentase.SelectedIndex = 0 Then
            MsgBox("Pilih persentase FR dahulu.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Input FR")
        Else
            Call ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE TBULANAN_IR SET PERSENTASE='" & cboPersentase.SelectedIndex & "' WHERE JAMAAH='" & MySqlHelper.EscapeString(txtJamaah.Text) & "' AND BULAN='" & MySqlHelper.EscapeString(txtBulan.Text) & "' AND TAHUN='" & MySqlHelper.EscapeString(txtTahun.Text) & "'")
            frmInputIRBulanan.RefreshGrid()
            Me.Close()
        End If
    End Sub

    Private Sub GridView6_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView6.CustomColumnDisplayText
        Select Case e.Column.Name

            Case "ROW_NO"
                ' A negative list index is not a data-source row, so the total row count is shown
                ' instead.
                If e.ListSourceRowIndex >= 0 Then
                    e.DisplayText = (e.ListSourceRowIndex + 1).ToString & "."
                Else
                    e.DisplayText = Me.GridView6.RowCount.ToString & "."
                End If


        End Select
    End Sub

    Private Sub GridView6_InvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles GridView6.InvalidRowException
        ' NoAction suppresses the grid's default error prompt for an invalid row.
        e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
    End Sub

    Private Sub GridView6_RowUpdated(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView6.RowUpdated
        ' The result is ignored, so failures surface only through SaveGridData's message box.
        If Not SaveGridData() Then

        End If

    End Sub

    Private Function SaveGridData() As Boolean
        Try
            Dim dgvResult As DevExpress.XtraGrid.Views.Base.ColumnView

            dgvResult = DirectCast(grdGrid.FocusedView, DevExpress.XtraGrid.Views.Base.ColumnView)
            ' Closing the editor commits the cell value being typed, so UpdateCurrentRow sees it.
            dgvResult.CloseEditor()

            ' If the row cannot be committed, execution falls through and the function returns its
            ' default False.
            If dgvResult.UpdateCurrentRow Then

                Dim updateCmd As MySqlCommandBuilder

                updateCmd = New MySqlCommandBuilder(daRetail)
                ' OverwriteChanges makes the generated UPDATE match rows by key rather than by
                ' every original value, so edits made elsewhere since loading are overwritten.
                updateCmd.ConflictOption = ConflictOption.OverwriteChanges
                daRetail.UpdateCommand = updateCmd.GetUpdateCommand
                daRetail.Update(dtRetail)
                Return True
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

            SaveGridData = False

        End Try
    End Function

    Private Sub frmPromptInputIR_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class

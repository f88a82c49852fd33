Imports MySql.Data.MySqlClient

Public Class frmInputIRBulanan

    ''' <summary>
    ''' The group's FR-paying members with their FR total of the chosen month.
    ''' </summary>
    Public Sub RefreshGrid()
        Try
            sSQL = "SELECT A.RECNUM,A.NAMA,IFNULL(SUM(B.NILAI),0) AS TOTAL FROM MJAMAAH A " &
                "LEFT JOIN TBULANAN_IR B ON B.JAMAAH=A.RECNUM AND B.BULAN=@BULAN AND B.TAHUN=@TAHUN " &
                "WHERE A.DESA=@DESA AND A.KLP=@KLP AND A.INFAK_RUTIN='0' GROUP BY A.RECNUM,A.NAMA ORDER BY A.NAMA"
            Dim da As New MySqlDataAdapter(sSQL, CONNECTION_STRING)
            da.SelectCommand.Parameters.AddWithValue("@BULAN", cboBulan.SelectedIndex + 1)
            da.SelectCommand.Parameters.AddWithValue("@TAHUN", cboTahun.Text)
            da.SelectCommand.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
            da.SelectCommand.Parameters.AddWithValue("@KLP", sLOGIN_KLP)
            Dim dt As New DataTable
            da.Fill(dt)
            grdGrid.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the focused member's FR of the month; a first opening makes its rows from the month's template,
    ''' dated with the month they are handed in (SETOR_BULAN/SETOR_TAHUN).
    ''' </summary>
    Private Sub BukaJamaah()
        If Not GridView6.IsDataRow(GridView6.FocusedRowHandle) Then Exit Sub
        Dim sJamaah As String = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "RECNUM").ToString
        Try
            Using cn As New MySqlConnection(CONNECTION_STRING)
                cn.Open()
                Dim cmd As New MySqlCommand("SELECT COUNT(*) FROM TBULANAN_IR WHERE JAMAAH=@JAMAAH AND BULAN=@BULAN AND TAHUN=@TAHUN", cn)
                cmd.Parameters.AddWithValue("@JAMAAH", sJamaah)
                cmd.Parameters.AddWithValue("@NJAMAAH", GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NAMA").ToString)
                cmd.Parameters.AddWithValue("@BULAN", cboBulan.SelectedIndex + 1)
                cmd.Parameters.AddWithValue("@TAHUN", cboTahun.Text)
                cmd.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
                cmd.Parameters.AddWithValue("@NDESA", sLOGIN_NDESA)
                cmd.Parameters.AddWithValue("@KLP", sLOGIN_KLP)
                cmd.Parameters.AddWithValue("@NKLP", sLOGIN_NKLP)
                cmd.Parameters.AddWithValue("@SETOR_BULAN", Now.Month)
                cmd.Parameters.AddWithValue("@SETOR_TAHUN", Now.Year)
                If CInt(cmd.ExecuteScalar()) = 0 Then
                    cmd.CommandText = "INSERT INTO TBULANAN_IR(NOMOR,KOLOM,KODE,NAMA,NILAI,JAMAAH,NJAMAAH,BULAN,TAHUN,DESA,NDESA,KLP,NKLP,SETOR_BULAN,SETOR_TAHUN,TGL) " &
                        "SELECT NOMOR,KOLOM,KODE,NAMA,0,@JAMAAH,@NJAMAAH,BULAN,TAHUN,@DESA,@NDESA,@KLP,@NKLP,@SETOR_BULAN,@SETOR_TAHUN,NOW() FROM MTEMPLATE_IR " &
                        "WHERE DESA=@DESA AND KLP=@KLP AND BULAN=@BULAN AND TAHUN=@TAHUN ORDER BY KOLOM,NOMOR"
                    cmd.ExecuteNonQuery()
                End If
                cmd.CommandText = "SELECT IFNULL(MAX(PERSENTASE),0) FROM TBULANAN_IR WHERE JAMAAH=@JAMAAH AND BULAN=@BULAN AND TAHUN=@TAHUN"
                Dim iPersentase As Integer = CInt(cmd.ExecuteScalar())

                With frmPromptInputIR
                    .txtJamaah.Text = sJamaah
                    .txtNamaJamaah.Text = GridView6.GetRowCellValue(GridView6.FocusedRowHandle, "NAMA").ToString
                    .txtBulan.Text = (cboBulan.SelectedIndex + 1).ToString
                    .txtTahun.Text = cboTahun.Text
                    .txtBulanTahun.Text = cboBulan.Text & " " & cboTahun.Text
                    .cboPersentase.SelectedIndex = iPersentase
                    .RefreshGrid()
                    .ShowDialog(Form1)
                End With
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub frmInputIRBulanan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cboBulan.SelectedIndex = Now.Month - 1
        cboTahun.Properties.Items.Clear()
        Dim iIndex As Integer = 0
        For i = 2020 To Now.Year + 10
            cboTahun.Properties.Items.Add(i.ToString, iIndex, 0)
            If Now.Year = i Then cboTahun.SelectedIndex = iIndex
            iIndex += 1
        Next
        RefreshGrid()
    End Sub

    Private Sub cboBulan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBulan.SelectedIndexChanged, cboTahun.SelectedIndexChanged
        RefreshGrid()
    End Sub

    Private Sub GridView6_DoubleClick(sender As Object, e As EventArgs) Handles GridView6.DoubleClick
        BukaJamaah()
    End Sub

    Private Sub GridView6_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView6.CustomColumnDisplayText
        If e.Column.Name = "ROW_NO" AndAlso e.ListSourceRowIndex >= 0 Then e.DisplayText = (e.ListSourceRowIndex + 1).ToString & "."
    End Sub

    Private Sub frmInputIRBulanan_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.Enter AndAlso grdGrid.ContainsFocus Then
            BukaJamaah()
        End If
    End Sub

    Private Sub cmdKeluar_Click(sender As Object, e As EventArgs) Handles cmdKeluar.Click
        Me.Close()
    End Sub
End Class

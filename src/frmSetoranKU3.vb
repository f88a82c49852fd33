' Shows a month and year picker, a banded grid whose deposit columns take their captions from
' template rows for the logged-in desa and klp, and the user's rows from TSETORAN_KU3. On load,
' the month and year combos are set before the four template queries run, because
' GetTemplateDataSet reads them as query parameters. Each query picks one KOLOM value, 0 to 3, and
' fills the columns of one prefix: PST, DRH, DSA or KLP. RefreshGrid binds the grid to dtRetail
' and keeps the adapter and command builder in fields so the table can be written back.
Imports MySql.Data.MySqlClient
Imports SelleLin.Database

Partial Public Class frmSetoranKU3
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboTahun As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents cboBulan As DevExpress.XtraEditors.ImageComboBoxEdit
    Public WithEvents grdGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents ROW_NO As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn52 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn53 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn54 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn55 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn56 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn57 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn58 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn59 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn60 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn61 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn62 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn63 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn64 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn65 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn66 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn67 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn68 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn69 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn70 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn71 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn72 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn73 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn74 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents gridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    ''' <summary>
    ''' Set together by RefreshGrid; the command builder is attached to daRetail so that edits in
    ''' dtRetail can be saved through daRetail.Update with generated commands.
    ''' </summary>
    Dim dtRetail As DataTable
    Dim daRetail As MySqlDataAdapter
    Dim cbRetail As MySqlCommandBuilder

    Private Sub frmSetoranKU3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Assumes the month items are in calendar order: March gives index 2.
            ' GetTemplateDataSet adds 1 back to get the month.
            cboBulan.SelectedIndex = Now.Month - 1
            cboTahun.Properties.Items.Clear()
            ' The year list runs from 2020 to ten years past the current year. In 2025 it holds
            ' 2020 to 2035, which is 16 items, with index 5 selected.
            Dim n As Integer = Now.Year + 10
            Dim k As Integer = 0
            Dim yk As Integer
            For yk = 2020 To n
                ' Each item's value is its position k, not the year, so the queries take the year
                ' from cboTahun.Text.
                cboTahun.Properties.Items.Add(yk.ToString, k, 0)
                If Now.Year = yk Then
                    cboTahun.SelectedIndex = k
                End If
                k = k + 1
            Next

            ' KOLOM '0' rows feed the PST columns. The join supplies JUDUL_SETORAN as the caption,
            ' and ORDER BY KODE decides which column gets which caption.
            sSQL = "SELECT A.*,B.JUDUL_SETORAN FROM MTEMPLATE_IR A INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA=@DESA AND A.KLP=@KLP AND A.BULAN=@BULAN AND A.TAHUN=@TAHUN AND A.KOLOM='0' ORDER BY KODE"
            Dim ds_PST As New DataSet
            ds_PST = GetTemplateDataSet("PST", sSQL)
            ' With no rows, the PST columns keep the caption and visibility they already had. The
            ' loop only shows columns and never hides them.
            If ds_PST.Tables("PST").Rows.Count > 0 Then
                For J As Integer = 0 To ds_PST.Tables("PST").Rows.Count - 1
                    ' Each template row needs a grid column named PST1, PST2 and so on, in KODE
                    ' order; if there are more rows than columns, the lookup returns Nothing, and
                    ' the Catch then shows the error and skips the later levels.
                    AdvBandedGridView1.Columns("PST" & J + 1).Caption = ds_PST.Tables("PST").Rows(J).Item("JUDUL_SETORAN").ToString
                    AdvBandedGridView1.Columns("PST" & J + 1).Visible = True
                Next
            End If

            ' The same pattern repeats for KOLOM '1' and the DRH columns. Any grid column past the
            ' last template row is left unchanged.
            sSQL = "SELECT A.*,B.JUDUL_SETORAN FROM MTEMPLATE_IR A INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA=@DESA AND A.KLP=@KLP AND A.BULAN=@BULAN AND A.TAHUN=@TAHUN AND A.KOLOM='1' ORDER BY KODE"
            Dim ds_DRH As New DataSet
            ds_DRH = GetTemplateDataSet("DRH", sSQL)
            If ds_DRH.Tables("DRH").Rows.Count > 0 Then
                For J As Integer = 0 To ds_DRH.Tables("DRH").Rows.Count - 1
                    AdvBandedGridView1.Columns("DRH" & J + 1).Caption = ds_DRH.Tables("DRH").Rows(J).Item("JUDUL_SETORAN").ToString
                    AdvBandedGridView1.Columns("DRH" & J + 1).Visible = True
                Next
            End If

            ' KOLOM '2' rows caption the DSA columns.
            sSQL = "SELECT A.*,B.JUDUL_SETORAN FROM MTEMPLATE_IR A INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA=@DESA AND A.KLP=@KLP AND A.BULAN=@BULAN AND A.TAHUN=@TAHUN AND A.KOLOM='2' ORDER BY KODE"
            Dim ds_DSA As New DataSet
            ds_DSA = GetTemplateDataSet("DSA", sSQL)
            If ds_DSA.Tables("DSA").Rows.Count > 0 Then
                For J As Integer = 0 To ds_DSA.Tables("DSA").Rows.Count - 1
                    AdvBandedGridView1.Columns("DSA" & J + 1).Caption = ds_DSA.Tables("DSA").Rows(J).Item("JUDUL_SETORAN").ToString
                    AdvBandedGridView1.Columns("DSA" & J + 1).Visible = True
                Next
            End If

            ' KOLOM '3' rows caption the KLP columns.
            sSQL = "SELECT A.*,B.JUDUL_SETORAN FROM MTEMPLATE_IR A INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA=@DESA AND A.KLP=@KLP AND A.BULAN=@BULAN AND A.TAHUN=@TAHUN AND A.KOLOM='3' ORDER BY KODE"
            Dim ds_KLP As New DataSet
            ds_KLP = GetTemplateDataSet("KLP", sSQL)
            If ds_KLP.Tables("KLP").Rows.Count > 0 Then
                For J As Integer = 0 To ds_KLP.Tables("KLP").Rows.Count - 1
                    AdvBandedGridView1.Columns("KLP" & J + 1).Caption = ds_KLP.Tables("KLP").Rows(J).Item("JUDUL_SETORAN").ToString
                    AdvBandedGridView1.Columns("KLP" & J + 1).Visible = True
                Next
            End If

        Catch ex As Exception
            ' A failure in any query or column lookup skips the remaining levels. The form still
            ' opens with the captions set so far.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query on a fresh adapter built from CONNECTION_STRING, and Fill opens and closes
    ''' the connection itself. The query must use exactly the four parameter names below. The result
    ''' table is named tableName so the caller can index it by the same name.
    ''' </summary>
    Private Function GetTemplateDataSet(tableName As String, query As String) As DataSet
        Dim ds As New DataSet
        Using da As New MySqlDataAdapter(query, CONNECTION_STRING)
            da.SelectCommand.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
            da.SelectCommand.Parameters.AddWithValue("@KLP", sLOGIN_KLP)
            ' The month is sent as unpadded text, so March becomes "3". With no month selected,
            ' SelectedIndex is -1 and the value becomes "0".
            da.SelectCommand.Parameters.AddWithValue("@BULAN", (cboBulan.SelectedIndex + 1).ToString)
            da.SelectCommand.Parameters.AddWithValue("@TAHUN", cboTahun.Text)
            da.Fill(ds, tableName)
        End Using
        Return ds
    End Function

    ''' <summary>
    ''' Key presses made while a child control has focus reach this handler only if the form's
    ''' KeyPreview is on.
    ''' </summary>
    Private Sub frmSetoranKU3_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Close()
    End Sub

    ''' <summary>
    ''' Loads only the rows whose UID equals the current user name, using the shared CN_MULTI
    ''' connection rather than CONNECTION_STRING. Each call replaces the adapter, builder and table
    ''' and rebinds the grid, so unsaved edits in the old dtRetail are dropped. The command builder
    ''' can only generate update and delete commands if TSETORAN_KU3 has a primary key.
    ''' </summary>
    Sub RefreshGrid()
        Try
            sSQL = "SELECT * FROM TSETORAN_KU3 WHERE UID=@UID "
            daRetail = New MySqlDataAdapter(sSQL, Database.CN_MULTI)
            daRetail.SelectCommand.Parameters.AddWithValue("@UID", Database.sUserName)
            cbRetail = New MySqlCommandBuilder(daRetail)
            dtRetail = New DataTable
            daRetail.Fill(dtRetail)
            grdGrid.DataSource = dtRetail
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers the ROW_NO cells from the data source position, not the on-screen order. Source row
    ''' 0 shows "1.", even after the grid is sorted.
    ''' </summary>
    Private Sub AdvBandedGridView1_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles AdvBandedGridView1.CustomColumnDisplayText
        Dim column As DevExpress.XtraGrid.Columns.GridColumn = e.Column
        If column.Name = "ROW_NO" Then
            If e.ListSourceRowIndex >= 0 Then
                e.DisplayText = (e.ListSourceRowIndex + 1).ToString & "."
            Else
                ' A cell with no data row, where the index is negative, shows the view's RowCount
                ' instead. With five rows this gives "5.".
                e.DisplayText = AdvBandedGridView1.RowCount.ToString & "."
            End If
        End If
    End Sub

End Class

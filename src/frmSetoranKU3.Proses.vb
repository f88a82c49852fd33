' Builds a per-user report table of each member's deposits for the chosen month and year, then
' prints the grid that shows it. The first button clears the current user's rows in TSETORAN_KU3
' and inserts one row per member of the logged-in DESA/KLP whose INFAK_RUTIN is '0'. It then fills
' numbered amount columns from TBULANAN_IR, following the MTEMPLATE_IR layout for that period, and
' finishes with a TOTAL sum and a grid refresh. Two helpers read the same period per member for a
' month list and a percentage label, and all SQL is built by concatenation through SqlText.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Printing
Imports DevExpress.LookAndFeel
Imports MySql.Data.MySqlClient

Partial Public Class frmSetoranKU3
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Prepares a value for use inside a single-quoted SQL literal; every query in this form wraps
    ''' user names, login codes, combo text and row values with it.
    ''' </summary>
    Private Shared Function SqlText(ByVal sValue As String) As String
        ' A Nothing value becomes an empty string, so the surrounding quotes still produce a valid
        ' literal ('').
        If sValue Is Nothing Then Return ""
        ' EscapeString escapes quote and backslash characters so the value cannot end the literal
        ' early.
        Return MySqlHelper.EscapeString(sValue)
    End Function

    ''' <summary>
    ''' Rebuilds the report for the selected period. The order matters: delete, insert, fill the
    ''' columns, total, then refresh. Each UPDATE targets the row inserted for the same UID and
    ''' JAMAAH, so the row must exist first.
    ''' </summary>
    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Only the current user's rows are removed, so TSETORAN_KU3 acts as a scratch area keyed
        ' by UID and repeated runs do not duplicate members.
        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, "DELETE FROM TSETORAN_KU3 WHERE UID='" & SqlText(Database.sUserName) & "'")
        frmProgress.Show()
        Dim ds As New Data.DataSet
        ' Only members of the logged-in DESA and KLP with INFAK_RUTIN '0' get a report row.
        Database.sSQL = "SELECT * FROM MJAMAAH WHERE DESA='" & SqlText(Database.sLOGIN_DESA) & "' AND KLP='" & SqlText(Database.sLOGIN_KLP) & "' AND INFAK_RUTIN='0'"
        ds = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "JAMAAH", Database.sSQL)
        ' With no matching members, the whole fill is skipped, but the TOTAL update and refresh
        ' below still run on an empty set.
        If ds.Tables("JAMAAH").Rows.Count > 0 Then
            For i = 0 To ds.Tables("JAMAAH").Rows.Count - 1
                ' The progress window title shows the member being processed, while lblInfo below
                ' shows the template item.
                frmProgress.Text = ds.Tables("JAMAAH").Rows(i)("NAMA").ToString
                ' The BULAN and PERSEN columns are filled once per member from the two helpers.
                ' The amount columns start without explicit values here and are set by the UPDATEs
                ' that follow.
                Database.sSQL = "INSERT INTO TSETORAN_KU3 (UID,JAMAAH,NJAMAAH,BULAN,PERSEN) VALUES ('" & SqlText(Database.sUserName) & "','" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "','" & SqlText(ds.Tables("JAMAAH").Rows(i)("NAMA").ToString) & "','" & SqlText(getBulanIR(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString)) & "','" & SqlText(GetPersentaseIR(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString)) & "')"
                Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)
                '============================================== -- PENDAPATAN
                '0	PEMASUKAN
                Database.sSQL = "SELECT * FROM MTEMPLATE_IR WHERE DESA='" & SqlText(Database.sLOGIN_DESA) & "' AND KLP='" & SqlText(Database.sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & SqlText(cboTahun.Text) & "' AND KOLOM='0' ORDER BY KODE"
                ' Template rows with KOLOM '0', ordered by KODE, decide which PST column each KODE
                ' goes into. The query does not depend on the member, so every member gets the
                ' same column mapping.
                Dim dsPST As New Data.DataSet
                dsPST = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "IR", Database.sSQL)
                If dsPST.Tables("IR").Rows.Count > 0 Then
                    frmProgress.PB.Refresh()
                    frmProgress.PB.Properties.Minimum = 1
                    ' The bar range is reset for each section, so it tracks progress through the
                    ' current section's items only, not through all members.
                    frmProgress.PB.Properties.Maximum = dsPST.Tables("IR").Rows.Count
                    frmProgress.PB.Properties.Step = 1
                    frmProgress.PB.Position = 0
                    For k = 0 To dsPST.Tables("IR").Rows.Count - 1
                        frmProgress.lblInfo.Text = dsPST.Tables("IR").Rows(k)("NAMA").ToString
                        frmProgress.lblInfo.Update()
                        frmProgress.PB.PerformStep()
                        frmProgress.PB.Update()
                        ' The k-th template row (0-based) writes column PST(k+1); for example, the
                        ' third KODE goes to PST3. The value is the member's summed NILAI for that
                        ' KODE in the chosen period, with 0 when there are none, divided by 1000.
                        ' For example, 250000 is stored as 250 and 1500 as 1.5. The invariant
                        ' culture keeps the decimal point as "." whatever the Windows locale.
                        Database.sSQL = "UPDATE TSETORAN_KU3 SET PST" & k + 1 & "='" & CDbl(Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND KODE='" & SqlText(dsPST.Tables("IR").Rows(k)("KODE").ToString) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "'", "IFNULL(SUM(NILAI),0)", "") / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "' " & vbCrLf
                        Database.sSQL = Database.sSQL & "WHERE UID='" & SqlText(Database.sUserName) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "' " & vbCrLf
                        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)
                    Next
                End If
                '1	DARI SETOR ANGGOTA
                Database.sSQL = "SELECT * FROM MTEMPLATE_IR WHERE DESA='" & SqlText(Database.sLOGIN_DESA) & "' AND KLP='" & SqlText(Database.sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & SqlText(cboTahun.Text) & "' AND KOLOM='1' ORDER BY KODE"
                ' Same pattern as above for KOLOM '1', filling the DRH columns.
                Dim dsDRH As New Data.DataSet
                dsDRH = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "IR", Database.sSQL)
                If dsDRH.Tables("IR").Rows.Count > 0 Then
                    frmProgress.PB.Refresh()
                    frmProgress.PB.Properties.Minimum = 1
                    frmProgress.PB.Properties.Maximum = dsDRH.Tables("IR").Rows.Count
                    frmProgress.PB.Properties.Step = 1
                    frmProgress.PB.Position = 0
                    For k = 0 To dsDRH.Tables("IR").Rows.Count - 1
                        frmProgress.lblInfo.Text = dsDRH.Tables("IR").Rows(k)("NAMA").ToString
                        frmProgress.lblInfo.Update()
                        frmProgress.PB.PerformStep()
                        frmProgress.PB.Update()
                        Database.sSQL = "UPDATE TSETORAN_KU3 SET DRH" & k + 1 & "='" & CDbl(Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND KODE='" & SqlText(dsDRH.Tables("IR").Rows(k)("KODE").ToString) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "'", "IFNULL(SUM(NILAI),0)", "") / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "' " & vbCrLf
                        Database.sSQL = Database.sSQL & "WHERE UID='" & SqlText(Database.sUserName) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "' " & vbCrLf
                        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)
                    Next
                End If
                '2	SISA ANGGARAN
                Database.sSQL = "SELECT * FROM MTEMPLATE_IR WHERE DESA='" & SqlText(Database.sLOGIN_DESA) & "' AND KLP='" & SqlText(Database.sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & SqlText(cboTahun.Text) & "' AND KOLOM='2' ORDER BY KODE"
                ' Same pattern for KOLOM '2', filling the DSA columns.
                Dim dsDSA As New Data.DataSet
                dsDSA = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "IR", Database.sSQL)
                If dsDSA.Tables("IR").Rows.Count > 0 Then
                    frmProgress.PB.Refresh()
                    frmProgress.PB.Properties.Minimum = 1
                    frmProgress.PB.Properties.Maximum = dsDSA.Tables("IR").Rows.Count
                    frmProgress.PB.Properties.Step = 1
                    frmProgress.PB.Position = 0
                    For k = 0 To dsDSA.Tables("IR").Rows.Count - 1
                        frmProgress.lblInfo.Text = dsDSA.Tables("IR").Rows(k)("NAMA").ToString
                        frmProgress.lblInfo.Update()
                        frmProgress.PB.PerformStep()
                        frmProgress.PB.Update()
                        Database.sSQL = "UPDATE TSETORAN_KU3 SET DSA" & k + 1 & "='" & CDbl(Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND KODE='" & SqlText(dsDSA.Tables("IR").Rows(k)("KODE").ToString) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "'", "IFNULL(SUM(NILAI),0)", "") / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "' " & vbCrLf
                        Database.sSQL = Database.sSQL & "WHERE UID='" & SqlText(Database.sUserName) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "' " & vbCrLf
                        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)
                    Next
                End If
                '3	TOTAL ANGGARAN ATAU SISA ANGGARAN DARI KELOMPOK LAIN
                Database.sSQL = "SELECT * FROM MTEMPLATE_IR WHERE DESA='" & SqlText(Database.sLOGIN_DESA) & "' AND KLP='" & SqlText(Database.sLOGIN_KLP) & "' AND BULAN='" & cboBulan.SelectedIndex + 1 & "' AND TAHUN='" & SqlText(cboTahun.Text) & "' AND KOLOM='3' ORDER BY KODE"
                ' Same pattern for KOLOM '3', filling the KLP columns.
                Dim dsKLP As New Data.DataSet
                dsKLP = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "IR", Database.sSQL)
                If dsKLP.Tables("IR").Rows.Count > 0 Then
                    frmProgress.PB.Refresh()
                    frmProgress.PB.Properties.Minimum = 1
                    frmProgress.PB.Properties.Maximum = dsKLP.Tables("IR").Rows.Count
                    frmProgress.PB.Properties.Step = 1
                    frmProgress.PB.Position = 0
                    For k = 0 To dsKLP.Tables("IR").Rows.Count - 1
                        frmProgress.lblInfo.Text = dsKLP.Tables("IR").Rows(k)("NAMA").ToString
                        frmProgress.lblInfo.Update()
                        frmProgress.PB.PerformStep()
                        frmProgress.PB.Update()
                        Database.sSQL = "UPDATE TSETORAN_KU3 SET KLP" & k + 1 & "='" & CDbl(Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND KODE='" & SqlText(dsKLP.Tables("IR").Rows(k)("KODE").ToString) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "'", "IFNULL(SUM(NILAI),0)", "") / 1000).ToString(Globalization.CultureInfo.InvariantCulture) & "' " & vbCrLf
                        Database.sSQL = Database.sSQL & "WHERE UID='" & SqlText(Database.sUserName) & "' AND JAMAAH='" & SqlText(ds.Tables("JAMAAH").Rows(i)("RECNUM").ToString) & "' " & vbCrLf
                        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)
                    Next
                End If
            Next
        End If

        ' TOTAL is computed in SQL over the current user's rows only. It adds exactly PST1–PST10,
        ' DRH1–DRH20, DSA1–DSA20 and KLP1–KLP20, so it must run after every section's UPDATEs.
        Database.sSQL = "UPDATE TSETORAN_KU3 SET TOTAL=PST1+PST2+PST3+PST4+PST5+PST6+PST7+PST8+PST9+PST10+"
        Database.sSQL = Database.sSQL & "DRH1+DRH2+DRH3+DRH4+DRH5+DRH6+DRH7+DRH8+DRH9+DRH10+DRH11+DRH12+DRH13+DRH14+DRH15+DRH16+DRH17+DRH18+DRH19+DRH20+"
        Database.sSQL = Database.sSQL & "DSA1+DSA2+DSA3+DSA4+DSA5+DSA6+DSA7+DSA8+DSA9+DSA10+DSA11+DSA12+DSA13+DSA14+DSA15+DSA16+DSA17+DSA18+DSA19+DSA20+"
        Database.sSQL = Database.sSQL & "KLP1+KLP2+KLP3+KLP4+KLP5+KLP6+KLP7+KLP8+KLP9+KLP10+KLP11+KLP12+KLP13+KLP14+KLP15+KLP16+KLP17+KLP18+KLP19+KLP20 WHERE UID='" & SqlText(Database.sUserName) & "' "
        Database.ExecuteSQL_MULTI(Database.CONNECTION_STRING, Database.sSQL)


        ' Reloads the grid so it shows the freshly built rows, then the progress window is closed.
        RefreshGrid()
        frmProgress.Close()
    End Sub

    ''' <summary>
    ''' Returns the months a member's deposit in the selected period covers. Several months are
    ''' joined with "/" in year-then-month order, for example "11/12" or "12/1" across a year end. A
    ''' single month is returned alone, and no deposits give "".
    ''' </summary>
    Private Function getBulanIR(ByVal sJamaah As String) As String
        Dim iBulan As Integer = 0
        ' Counts the distinct BULAN/TAHUN groups for this member whose SETOR_BULAN/SETOR_TAHUN
        ' match the selected period.
        Database.sSQL = "SELECT COUNT(T1.BULAN) AS BULAN FROM(" & vbCrLf
        Database.sSQL = Database.sSQL & "SELECT BULAN,TAHUN FROM TBULANAN_IR WHERE SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND JAMAAH='" & SqlText(sJamaah) & "' GROUP BY BULAN,TAHUN,SETOR_BULAN,SETOR_TAHUN" & vbCrLf
        Database.sSQL = Database.sSQL & ") T1 " & vbCrLf
        Dim dsJumlah As New Data.DataSet
        dsJumlah = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "JUMLAH", Database.sSQL)
        If dsJumlah.Tables("JUMLAH").Rows.Count > 0 Then
            ' The COUNT result is converted implicitly to Integer. An aggregate query returns one
            ' row, so a member with no data gets 0 here.
            iBulan = dsJumlah.Tables("JUMLAH").Rows(0)("BULAN")
        End If
        If iBulan > 1 Then
            ' Lists one BULAN per covered month, ordered by TAHUN then BULAN, so the joined text
            ' runs in time order.
            Database.sSQL = "SELECT BULAN FROM TBULANAN_IR WHERE SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND JAMAAH='" & SqlText(sJamaah) & "' GROUP BY BULAN,TAHUN,SETOR_BULAN,SETOR_TAHUN ORDER BY TAHUN,BULAN"
            Dim ds As New DataSet
            ds = Database.GetDataSet_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", Database.sSQL)
            Dim s As String = ""
            If ds.Tables("TBULANAN_IR").Rows.Count > 0 Then
                For i = 0 To ds.Tables("TBULANAN_IR").Rows.Count - 1
                    s = s & ds.Tables("TBULANAN_IR").Rows(i)("BULAN").ToString
                    ' The separator is added after every entry except the last, so three months
                    ' give "10/11/12".
                    If i <> ds.Tables("TBULANAN_IR").Rows.Count - 1 Then s = s & "/"
                Next
            End If
            Return s
        ElseIf iBulan = 1 Then
            ' With exactly one covered month, the BULAN field of the matching record is read, with
            ' the latest TAHUN and BULAN first.
            Return Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND JAMAAH='" & SqlText(sJamaah) & "' ORDER BY TAHUN DESC,BULAN DESC", "BULAN", "").ToString
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Turns the member's PERSENTASE code for the selected period into a display label. Codes 1 to
    ''' 4 map to steps of 2.5%, for example "2" becomes "5%". The labels use a decimal comma.
    ''' </summary>
    Private Function GetPersentaseIR(ByVal sJamaah As String) As String
        Select Case Database.GetFieldValue_MULTI(Database.CONNECTION_STRING, "TBULANAN_IR", "SETOR_BULAN='" & cboBulan.SelectedIndex + 1 & "' AND SETOR_TAHUN='" & SqlText(cboTahun.Text) & "' AND JAMAAH='" & SqlText(sJamaah) & "'", "PERSENTASE", "").ToString
            Case "1"
                Return "2,5%"
            Case "2"
                Return "5%"
            Case "3"
                Return "7,5%"
            Case "4"
                Return "10%"
            ' Any other code, including an empty result when the member has no record, yields an
            ' empty label.
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Prints grdGrid through a DevExpress PrintingSystem and opens a ribbon preview, where the
    ''' user can print or export.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim ps As New PrintingSystem()
        Dim link As New PrintableComponentLink(ps)
        ' The link's header/footer object is used to write the page header below.
        Dim pageHeaderFooter As PageHeaderFooter = TryCast(link.PageHeaderFooter, PageHeaderFooter)
        ' Create a links collection.
        ps.Links.Add(link)

        ' Hide the margin error message dialog.
        ps.ShowMarginsWarning = False

        ' Assign the report grid to the link.
        link.Component = grdGrid

        pageHeaderFooter.Header.Content.Clear()
        ' The three strings fill the header's left, center and right areas: the period with the
        ' month name in upper case, the group name, and the signature line.
        pageHeaderFooter.Header.Content.AddRange(New String() {"BULAN/TAHUN : " & Database.GetNamaBulan(cboBulan.SelectedIndex + 1).ToUpper & " " & cboTahun.Text, "KELOMPOK " & Database.sLOGIN_NKLP, "TTD : KI KELOMPOK"})
        pageHeaderFooter.Header.Font = New Drawing.Font("Tahoma", 10, FontStyle.Regular)

        ' Set the margins for the link.
        link.Margins.Left = 20
        link.Margins.Right = 20
        ' The larger top margin leaves room for the header above the grid.
        link.Margins.Top = 100
        link.Margins.Bottom = 20
        ' Landscape orientation is used.
        link.Landscape = True

        ' Specify the paper kind for the link.
        link.PaperKind = PaperKind.A4

        ' Create a document.
        link.CreateDocument()

        ' Show a print preview.
        link.ShowRibbonPreviewDialog(UserLookAndFeel.Default)

    End Sub


End Class

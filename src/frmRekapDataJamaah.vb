' Builds summary tables of jamaah records in MySQL and opens a report over them. Clicking
' SimpleButton1 picks the report by cboFormatLaporan's index: index 0 runs QUERY1 to refill
' LREKAP_JAMAAH with male and female counts per category and gathers label values for the report,
' while index 1 runs QUERY2 to refill LREKAP_JAMAAH2 with graduation counts by sex. Every query is
' limited to the login's DESA, and also to its KLP when iTingkatUser is 3. Escape or SimpleButton2
' closes the form.
Imports MySql.Data.MySqlClient

Public Class frmRekapDataJamaah
    Private Sub frmRekapDataJamaah_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub frmRekapDataJamaah_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing so the concatenation never fails; otherwise MySqlHelper
    ''' escapes quotes and backslashes so the value stays inside the single-quoted SQL literals
    ''' built below.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    Private Sub QUERY1()
        ' The INSERT below only appends, so the table is emptied first; without this, each run
        ' would add its rows to the last run's rows.
        ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM LREKAP_JAMAAH")

        sSQL = "INSERT INTO LREKAP_JAMAAH(URUT,KETERANGAN,LAKI,PEREMPUAN)" & vbCrLf
        ' T3 unions thirteen zero-count rows, one per label, with the real counts, and grouping by
        ' KETERANGAN adds each real row to its zero row; a category with no members therefore
        ' still shows, e.g. Duda comes out as 0 and 0 at URUT 12.
        sSQL = sSQL & "SELECT T3.URUT,T3.KETERANGAN,SUM(T3.LAKI) AS LAKI,SUM(T3.PEREMPUAN) AS PEREMPUAN FROM(" & vbCrLf
        sSQL = sSQL & "SELECT 'Usia Dini' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,1 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'PAUD' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,2 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Cabe Rawit' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,3 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Pra Remaja' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,4 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Remaja' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,5 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Pra Nikah 1' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,6 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Pra Nikah 2' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,7 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Pra Nikah 3' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,8 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Pra Nikah 4' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,9 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Usia Nikah' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,10 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Orang Tua' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,11 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Duda' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,12 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT 'Janda' AS KETERANGAN,0 AS LAKI,0 AS PEREMPUAN,13 AS URUT" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "" & vbCrLf
        sSQL = sSQL & "SELECT T2.KETERANGAN,T2.LAKI,T2.PEREMPUAN,T2.URUT FROM(" & vbCrLf
        ' The CASE has no ELSE, so a category text outside these eleven values gets a NULL URUT.
        sSQL = sSQL & "SELECT T1.KATEGORI AS KETERANGAN,SUM(T1.LAKI) AS LAKI,SUM(T1.PEREMPUAN) AS PEREMPUAN,CASE WHEN T1.KATEGORI='USIA DINI' THEN 1 WHEN T1.KATEGORI='PAUD' THEN 2 WHEN T1.KATEGORI='CABE RAWIT' THEN 3 WHEN T1.KATEGORI='PRA REMAJA' THEN 4 WHEN T1.KATEGORI='REMAJA' THEN 5 WHEN T1.KATEGORI='PRA NIKAH 1' THEN 6 WHEN T1.KATEGORI='PRA NIKAH 2' THEN 7 WHEN T1.KATEGORI='PRA NIKAH 3' THEN 8 WHEN T1.KATEGORI='PRA NIKAH 4' THEN 9 WHEN T1.KATEGORI='USIA NIKAH' THEN 10 WHEN T1.KATEGORI='ORANG TUA' THEN 11 END AS URUT FROM(" & vbCrLf
        ' JENIS_KELAMIN 0 scores 1 in LAKI and 1 scores 1 in PEREMPUAN, so summing gives head
        ' counts; any other value is counted in neither column.
        sSQL = sSQL & "SELECT NAMA,CASE WHEN JENIS_KELAMIN=0 THEN 1 ELSE 0 END AS LAKI,CASE WHEN JENIS_KELAMIN=1 THEN 1 ELSE 0 END AS PEREMPUAN," & vbCrLf
        ' TIMESTAMPDIFF counts whole years only, so someone whose birthday has not yet come this
        ' year is one year younger than the difference of the years.
        sSQL = sSQL & "TIMESTAMPDIFF(Year, TGL_LAHIR, CURDATE()) AS UMUR,GET_KATEGORI(STATUS_PERNIKAHAN,TIMESTAMPDIFF(YEAR, TGL_LAHIR, CURDATE())) AS KATEGORI,STATUS_PERNIKAHAN,RECNUM" & vbCrLf
        sSQL = sSQL & "FROM MJAMAAH " & vbCrLf
        ' Level 3 users see only their own KLP within the DESA; every other level sees the whole
        ' DESA.
        If iTingkatUser = 3 Then
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' AND KLP='" & SqlText(sLOGIN_KLP) & "' " & vbCrLf
        Else
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' " & vbCrLf
        End If
        ' Statuses 2 and 3 are left out here and counted by the second branch instead, so each
        ' member lands in exactly one row.
        sSQL = sSQL & ") T1 WHERE T1.STATUS_PERNIKAHAN NOT IN (2,3) GROUP BY T1.KATEGORI" & vbCrLf
        sSQL = sSQL & ") T2" & vbCrLf
        sSQL = sSQL & "" & vbCrLf
        sSQL = sSQL & "UNION ALL" & vbCrLf
        sSQL = sSQL & "SELECT T2.KETERANGAN,T2.LAKI,T2.PEREMPUAN,T2.URUT FROM(" & vbCrLf
        sSQL = sSQL & "SELECT T1.KETERANGAN,SUM(T1.LAKI) AS LAKI,SUM(T1.PEREMPUAN) AS PEREMPUAN,CASE WHEN T1.KETERANGAN='Duda' THEN 12 WHEN T1.KETERANGAN='Janda' THEN 13 END AS URUT FROM(" & vbCrLf
        ' Status 2 is labeled Janda and status 3 Duda; the sex columns still follow JENIS_KELAMIN,
        ' so the label and the counted column are independent.
        sSQL = sSQL & "SELECT STATUS_PERNIKAHAN,CASE WHEN STATUS_PERNIKAHAN=2 THEN 'Janda' ELSE 'Duda' END AS KETERANGAN,CASE WHEN JENIS_KELAMIN=0 THEN 1 ELSE 0 END AS LAKI,CASE WHEN JENIS_KELAMIN=1 THEN 1 ELSE 0 END AS PEREMPUAN" & vbCrLf
        sSQL = sSQL & "FROM MJAMAAH " & vbCrLf
        If iTingkatUser = 3 Then
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' AND KLP='" & SqlText(sLOGIN_KLP) & "' " & vbCrLf
        Else
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' " & vbCrLf
        End If
        sSQL = sSQL & ") T1 WHERE T1.STATUS_PERNIKAHAN IN (2,3) GROUP BY T1.KETERANGAN" & vbCrLf
        sSQL = sSQL & ") T2" & vbCrLf
        sSQL = sSQL & "" & vbCrLf
        sSQL = sSQL & ") T3" & vbCrLf
        sSQL = sSQL & "GROUP BY T3.KETERANGAN ORDER BY T3.URUT" & vbCrLf

        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
    End Sub

    Private Sub QUERY2()
        ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM LREKAP_JAMAAH2")

        ' The same delete-then-insert pattern as QUERY1 keeps only the latest run in
        ' LREKAP_JAMAAH2.
        sSQL = "INSERT INTO LREKAP_JAMAAH2(JENIS_KELAMIN,LULUS_SMP,LULUS_SMA,LULUS_D1,LULUS_S1,LULUS_S2)" & vbCrLf
        sSQL = sSQL & "SELECT T1.JENIS_KELAMIN,SUM(T1.LULUS_SMP) AS LULUS_SMP,SUM(T1.LULUS_SMA) AS LULUS_SMA,SUM(T1.LULUS_D1) AS LULUS_D1,SUM(T1.LULUS_S1) AS LULUS_S1,SUM(T1.LULUS_S2) AS LULUS_S2 FROM(" & vbCrLf
        ' JENIS_KELAMIN 0 becomes LAKI-LAKI and every other value PEREMPUAN, so at most two rows
        ' are inserted.
        sSQL = sSQL & "SELECT CASE WHEN JENIS_KELAMIN=0 THEN 'LAKI-LAKI' ELSE 'PEREMPUAN' END AS JENIS_KELAMIN," & vbCrLf
        ' Codes 12 down to 8 map to SMP, SMA, D1, S1 and S2; a member with any other code adds 0
        ' to every column but still counts toward its sex group's row.
        sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN=12 THEN 1 ELSE 0 END AS LULUS_SMP," & vbCrLf
        sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN=11 THEN 1 ELSE 0 END AS LULUS_SMA," & vbCrLf
        sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN=10 THEN 1 ELSE 0 END AS LULUS_D1," & vbCrLf
        sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN=9 THEN 1 ELSE 0 END AS LULUS_S1," & vbCrLf
        sSQL = sSQL & "CASE WHEN STATUS_PENDIDIKAN=8 THEN 1 ELSE 0 END AS LULUS_S2" & vbCrLf
        sSQL = sSQL & "FROM MJAMAAH " & vbCrLf
        If iTingkatUser = 3 Then
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' AND KLP='" & SqlText(sLOGIN_KLP) & "' " & vbCrLf
        Else
            sSQL = sSQL & "WHERE DESA='" & SqlText(sLOGIN_DESA) & "' " & vbCrLf
        End If
        sSQL = sSQL & ") T1 GROUP BY T1.JENIS_KELAMIN" & vbCrLf
        ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Both arrays start empty with upper bound -1; for index 1 they stay empty, so that report
        ' gets no label parameters.
        Dim ListPrm(-1) As String
        Dim ListVal(-1) As String
        ' If SelectedIndex matches no case, e.g. -1, no query runs and this report opens over
        ' whatever LREKAP_JAMAAH last held.
        Dim sRPTName As String = "LDetailJamaah.repx"
        Select Case cboFormatLaporan.SelectedIndex
            Case 0 'Detail Jamaah
                QUERY1()
                sRPTName = "LDetailJamaah.repx"
                ' Upper bound 8 gives nine slots, one for each name and value pair set below.
                ReDim Preserve ListPrm(8)
                ReDim Preserve ListVal(8)
                ListPrm(0) = "label2" : ListVal(0) = IIf(iTingkatUser = 3, "Kelompok", "Desa")
                ListPrm(1) = "label4" : ListVal(1) = IIf(iTingkatUser = 3, "KI Kelompok", "KI Desa")
                ListPrm(2) = "label6" : ListVal(2) = IIf(iTingkatUser = 3, "Wakil KI Kelompok", "Wakil KI Desa")
                ListPrm(3) = "lblNamaKel" : ListVal(3) = IIf(iTingkatUser = 3, sLOGIN_NKLP, sLOGIN_NDESA)
                ' KI and wakil names are looked up by DAPUKAN 1 and 2, and always by both DESA and
                ' KLP, even for users who are not level 3; an empty default is used when no row
                ' matches.
                ListPrm(4) = "lblKIKel" : ListVal(4) = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "DESA='" & SqlText(sLOGIN_DESA) & "' AND KLP='" & SqlText(sLOGIN_KLP) & "' AND DAPUKAN=1", "NAMA", "").ToString
                ListPrm(5) = "lblWakilKel" : ListVal(5) = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "DESA='" & SqlText(sLOGIN_DESA) & "' AND KLP='" & SqlText(sLOGIN_KLP) & "' AND DAPUKAN=2", "NAMA", "").ToString
                ' The member count uses the same scope as the queries; the family count on the
                ' next line adds STATUS_KELUARGA=0.
                ListPrm(6) = "lblJumlahJamaah" : ListVal(6) = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "DESA='" & SqlText(sLOGIN_DESA) & "' " & IIf(iTingkatUser = 3, "AND KLP='" & SqlText(sLOGIN_KLP) & "'", ""), "COUNT(NAMA)", "").ToString
                ListPrm(7) = "lblJumlahKeluarga" : ListVal(7) = GetFieldValue_MULTI(CONNECTION_STRING, "MJAMAAH", "DESA='" & SqlText(sLOGIN_DESA) & "' " & IIf(iTingkatUser = 3, "AND KLP='" & SqlText(sLOGIN_KLP) & "' ", "") & "AND STATUS_KELUARGA=0", "COUNT(NAMA)", "").ToString
                ListPrm(8) = "tableCell5" : ListVal(8) = IIf(iTingkatUser = 3, "DETAIL INFORMASI SENSUS JAMAAH KELOMPOK", "DETAIL INFORMASI SENSUS JAMAAH DESA")
            Case 1 'Lulus Pendidikan
                QUERY2()
                sRPTName = "LLulusPendidikan.repx"
        End Select
        ' The template is loaded from the Report folder under the application's startup path, and
        ' both arrays are passed in their paired order.
        ShowReportRibbon(Application.StartupPath & "\Report\" & sRPTName, "", ListPrm, ListVal, "Print Laporan Rekap Data Jama'ah", False, True)
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub
End Class

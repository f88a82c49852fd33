' Builds a cash movement report for one cash type, or for every cash type when the type box is
' empty. The print button clears the LMUTASI_KAS table and, for each type, inserts an opening
' balance row from GetSaldoAwal and then the entries dated inside the chosen range, before opening
' the LMutasiKas.repx report. iTingkatUser decides which sources feed both the opening balance and
' the period rows. Level 3 adds monthly contributions from TBULANAN_IR and deposits from
' TSETORAN_KU2 for the login desa and klp. Level 2 adds village-wide TSETORAN_KU2 deposits, but
' only to cash type "1".
Imports MySql.Data.MySqlClient

Public Class frmLMutasiKas
    Private Sub frmLMutasiKas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default range runs from the first day of the current month to now, so on the 15th it
        ' covers the 1st through the 15th.
        dtTgl_d.DateTime = DateSerial(Now.Year, Now.Month, 1)
        dtTgl_s.DateTime = Now
    End Sub

    Private Sub frmLMutasiKas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub txtTipeKas_EditValueChanged(sender As Object, e As EventArgs) Handles txtTipeKas.EditValueChanged
        ' The typed code is escaped before it goes into the quoted RECNUM filter, and the name box
        ' is refreshed on every edit of the code.
        txtNamaTipeKas.Text = GetFieldValue_MULTI(CONNECTION_STRING, "MTIPE_KAS", "RECNUM='" & MySqlHelper.EscapeString(txtTipeKas.Text) & "'", "NAMA", "").ToString()
    End Sub

    Private Sub txtTipeKas_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTipeKas.ButtonClick
        ' The prompt query lists NAMA first and RECNUM second, so sValues(1) is the chosen code.
        If ShowPrompt("Prompt Tipe Kas", "SELECT NAMA,RECNUM FROM MTIPE_KAS", "MTIPE_KAS", {"Nama", "Kode"}, False, {"RECNUM"}, {300, 100}, {True, True}, "", "") Then
            txtTipeKas.Text = sValues(1)
        End If
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nets debits against credits for one cash type across every source dated strictly before the
    ''' start date. Both arguments arrive already escaped from the print handler and are placed into
    ''' the SQL as they are. For example, debits of 500 and 200 and a credit of 300 give an opening
    ''' balance of 400.
    ''' </summary>
    Private Function GetSaldoAwal(sTipeKas As String, sNamaTipeKas As String) As Double
        Try
            Dim nOut As Double = 0.0
            Dim xWhere As String = ""
            Dim ds As New DataSet

            ' Each branch ends in "AND" so that the TIPE_KAS condition appended after it completes
            ' the filter. Level 3 filters by desa and klp; every other level filters by the stored
            ' TINGKATAN_USER and the desa.
            If iTingkatUser = 3 Then
                xWhere &= "DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND"
            Else
                xWhere &= "TINGKATAN_USER='" & iTingkatUser & "' AND DESA='" & sLOGIN_DESA & "' AND"
            End If

            ' The union is wrapped as T2 so that one SUM covers every branch, and IFNULL turns an
            ' empty union into 0 instead of NULL.
            sSQL = "SELECT IFNULL((SUM(T2.DEBET)-SUM(T2.KREDIT)),0) AS AKHIR FROM(" & vbCrLf

            sSQL &= "SELECT 'D' AS DK,TIPE_KAS,NAMA AS NTIPE_KAS,NO_KAS AS REF,TGL,KETERANGAN,NILAI AS DEBET,0 AS KREDIT FROM TKAS_MASUKA WHERE " & xWhere & " TIPE_KAS='" & sTipeKas & "' AND DATE(TGL) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf
            sSQL &= "UNION ALL" & vbCrLf
            sSQL &= "SELECT 'K' AS DK,TIPE_KAS,NAMA AS NTIPE_KAS,NO_KAS AS REF,TGL,KETERANGAN,0 AS DEBET,NILAI AS KREDIT FROM TKAS_KELUARA WHERE " & xWhere & " TIPE_KAS='" & sTipeKas & "' AND DATE(TGL) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf

            If iTingkatUser = 3 Then
                sSQL &= "UNION ALL" & vbCrLf
                sSQL &= "SELECT T1.DK,T1.TIPE_KAS,T1.NTIPE_KAS,T1.REF,T1.TGL,T1.KETERANGAN,T1.DEBET,T1.KREDIT FROM(" & vbCrLf
                ' The opening balance dates contributions by TAHUN and BULAN, as the period rows
                ' do. Both queries must change together if either one does.
                sSQL &= "SELECT 'D' AS DK,'" & sTipeKas & "' AS TIPE_KAS,'" & sNamaTipeKas & "' AS NTIPE_KAS,CONCAT('FR : ',NJAMAAH,', ',A.BULAN,'/',A.TAHUN) AS REF,STR_TO_DATE(CONCAT(A.TAHUN,'-',A.BULAN,'-1'), '%Y-%m-%d') AS TGL,A.NAMA AS KETERANGAN,A.NILAI AS DEBET,0 AS KREDIT FROM TBULANAN_IR A" & vbCrLf
                sSQL &= "INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA='" & sLOGIN_DESA & "' AND A.KLP='" & sLOGIN_KLP & "' AND B.TIPE_KAS='" & sTipeKas & "'" & vbCrLf
                ' TBULANAN_IR has only a year and a month, so the date is built as day 1 of that
                ' month and filtered outside the subquery. Month 3 counts toward the opening
                ' balance only if the 1st of month 3 falls before the start date.
                sSQL &= ") T1 WHERE DATE(T1.TGL) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf

                sSQL &= "UNION ALL" & vbCrLf
                ' LINK_KE 2 rows are matched on KODE and always count as credits, while LINK_KE 1
                ' rows below are matched on TIPE_KAS.
                sSQL &= "SELECT 'K' AS DK,KODE AS TIPE_KAS,NAMA AS NTIPE_KAS,CONCAT('Setoran KU 2 : ',BULAN,'-',TAHUN) AS REF,TGL_INPUT AS TGL,KETERANGAN,0 AS DEBET,NILAI AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND KODE='" & sTipeKas & "' AND DATE(TGL_INPUT) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND LINK_KE='2'" & vbCrLf

                sSQL &= "UNION ALL" & vbCrLf
                ' The sign of NILAI_TALANGAN picks the side: -150 becomes a debit of 150, and 150
                ' becomes a credit of 150. A zero yields 'D' with both amounts 0, which leaves the
                ' sum unchanged.
                sSQL &= "SELECT CASE WHEN NILAI_TALANGAN<0 THEN 'D' ELSE 'K' END AS DK,TIPE_KAS,NTIPE_KAS,CONCAT('Setoran KU 2 : ',BULAN,'-',TAHUN) AS REF,TGL_INPUT AS TGL,KET_TALANGAN AS KETERANGAN,CASE WHEN NILAI_TALANGAN<0 THEN NILAI_TALANGAN*-1 ELSE 0 END AS DEBET,CASE WHEN NILAI_TALANGAN>0 THEN NILAI_TALANGAN ELSE 0 END AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND TIPE_KAS='" & sTipeKas & "' AND DATE(TGL_INPUT) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND LINK_KE='1'" & vbCrLf
            ElseIf iTingkatUser = 2 Then
                ' At level 2, deposits from every klp of the desa are counted only toward cash
                ' type "1".
                If sTipeKas = "1" Then
                    sSQL &= "UNION ALL" & vbCrLf
                    sSQL &= "SELECT 'D' AS DK,'1' AS TIPE_KAS,'KAS' AS NTIPE_KAS,CONCAT('Setoran Klp. ',NKLP,' : ',BULAN,'-',TAHUN) AS REF,TGL_INPUT AS TGL,KETERANGAN,NILAI AS DEBET,0 AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND DATE(TGL_INPUT) < '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND NILAI<>0" & vbCrLf
                End If
            End If

            sSQL &= ") T2 "

            ds = GetDataSet_MULTI(CONNECTION_STRING, "AWAL", sSQL)
            ' An aggregate without GROUP BY returns one row, so the check normally passes and
            ' AKHIR holds a number.
            If ds.Tables("AWAL").Rows.Count > 0 Then nOut = CDbl(ds.Tables("AWAL").Rows(0)("AKHIR"))

            Return nOut
        Catch ex As Exception
            ' Any query or conversion failure is shown and yields 0, so the report still opens and
            ' shows a zero opening balance.
            MsgBox(ex.Message)
            Return 0
        End Try
    End Function

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim nAwal As Double = 0.0
        Dim nDebet As Double = 0.0
        Dim xTipe As String = ""
        Dim saRptPrm() As String
        Dim saRptVal() As String

        ' The table is emptied before the loop, so the report shows only the rows inserted by this
        ' run.
        ExecuteSQL_MULTI(CONNECTION_STRING, "DELETE FROM LMUTASI_KAS")

        sSQL = "SELECT * FROM MTIPE_KAS " & vbCrLf
        If txtTipeKas.Text <> "" Then
            sSQL &= "WHERE RECNUM='" & MySqlHelper.EscapeString(txtTipeKas.Text) & "'" & vbCrLf
        End If

        Dim ds As New DataSet
        ds = GetDataSet_MULTI(CONNECTION_STRING, "MTIPE_KAS", sSQL)
        If ds.Tables("MTIPE_KAS").Rows.Count > 0 Then
            For X As Integer = 0 To ds.Tables("MTIPE_KAS").Rows.Count - 1
                ' Code and name are escaped once here and reused in GetSaldoAwal and in both
                ' INSERT statements.
                Dim sTPKAS As String = MySqlHelper.EscapeString(ds.Tables("MTIPE_KAS").Rows(X)("RECNUM").ToString())
                Dim sNMTPKAS As String = MySqlHelper.EscapeString(ds.Tables("MTIPE_KAS").Rows(X)("NAMA").ToString())
                Dim nSAWAL As Double = GetSaldoAwal(sTPKAS, sNMTPKAS)

                sSQL = "INSERT INTO LMUTASI_KAS(DK,TIPE_KAS,NTIPE_KAS,REF,TGL,KETERANGAN,DEBET,KREDIT) VALUES (" & vbCrLf
                ' The opening row is dated the day before the start date so it falls ahead of the
                ' period rows. Its sign picks the side: 400 gives D with DEBET 400, and -250 gives
                ' K with KREDIT 250. Invariant culture keeps a dot as the decimal separator in the
                ' SQL.
                sSQL &= "'" & IIf(nSAWAL >= 0, "D", "K") & "','" & sTPKAS & "','" & sNMTPKAS & "','-','" & dtTgl_d.DateTime.AddDays(-1).ToString("yyyy/MM/dd") & "','SALDO AWAL'," & CDbl(IIf(nSAWAL >= 0, nSAWAL, 0)).ToString(Globalization.CultureInfo.InvariantCulture) & "," & CDbl(IIf(nSAWAL < 0, (nSAWAL * -1), 0)).ToString(Globalization.CultureInfo.InvariantCulture) & ")" & vbCrLf
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

                ' This filter must match the one in GetSaldoAwal, or the opening balance and the
                ' period rows would cover different records.
                Dim xWhere As String = ""
                If iTingkatUser = 3 Then
                    xWhere &= "DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND"
                Else
                    xWhere &= "TINGKATAN_USER='" & iTingkatUser & "' AND DESA='" & sLOGIN_DESA & "' AND"
                End If

                sSQL = "INSERT INTO LMUTASI_KAS(DK,TIPE_KAS,NTIPE_KAS,REF,TGL,KETERANGAN,DEBET,KREDIT)" & vbCrLf
                ' BETWEEN includes both ends, while the opening balance takes only dates before
                ' the start, so no entry is counted twice.
                sSQL &= "SELECT 'D' AS DK,TIPE_KAS,NAMA AS NTIPE_KAS,NO_KAS AS REF,TGL,KETERANGAN,NILAI AS DEBET,0 AS KREDIT FROM TKAS_MASUKA WHERE " & xWhere & " TIPE_KAS='" & sTPKAS & "' AND DATE(TGL) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf
                sSQL &= "UNION ALL" & vbCrLf
                sSQL &= "SELECT 'K' AS DK,TIPE_KAS,NAMA AS NTIPE_KAS,NO_KAS AS REF,TGL,KETERANGAN,0 AS DEBET,NILAI AS KREDIT FROM TKAS_KELUARA WHERE " & xWhere & " TIPE_KAS='" & sTPKAS & "' AND DATE(TGL) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf

                If iTingkatUser = 3 Then
                    sSQL &= "UNION ALL" & vbCrLf
                    ' With index 1 selected, the monthly rows are wrapped in T2 and summed per DK,
                    ' type, name, date and KETERANGAN, with REF showing month/two-digit year. The
                    ' opening parenthesis here and the GROUP BY below must stay under the same
                    ' condition.
                    If cboDariFRBulanan.SelectedIndex = 1 Then
                        sSQL &= "SELECT T2.DK,T2.TIPE_KAS,T2.NTIPE_KAS,CONCAT('Form FR, Bulan : ',MONTH(T2.TGL),'/',RIGHT(YEAR(T2.TGL),2)) AS REF,T2.TGL,T2.KETERANGAN,SUM(T2.DEBET) AS DEBET,SUM(T2.KREDIT) AS KREDIT FROM(" & vbCrLf
                    End If

                    sSQL &= "SELECT T1.DK,T1.TIPE_KAS,T1.NTIPE_KAS,T1.REF,T1.TGL,T1.KETERANGAN,T1.DEBET,T1.KREDIT FROM(" & vbCrLf
                    sSQL &= "SELECT 'D' AS DK,'" & sTPKAS & "' AS TIPE_KAS,'" & sNMTPKAS & "' AS NTIPE_KAS,CONCAT('FR : ',NJAMAAH,', ',A.BULAN,'/',RIGHT(A.TAHUN,2)) AS REF,STR_TO_DATE(CONCAT(A.TAHUN,'-',A.BULAN,'-1'), '%Y-%m-%d') AS TGL,A.NAMA AS KETERANGAN,A.NILAI AS DEBET,0 AS KREDIT FROM TBULANAN_IR A" & vbCrLf
                    ' Zero values are left out of the listing. The opening balance query does not
                    ' need this filter, because zeros add nothing to a sum.
                    sSQL &= "INNER JOIN MKETERANGAN_IR B ON A.KODE=B.RECNUM WHERE A.DESA='" & sLOGIN_DESA & "' AND A.KLP='" & sLOGIN_KLP & "' AND B.TIPE_KAS='" & sTPKAS & "' AND A.NILAI<>0" & vbCrLf
                    sSQL &= ") T1 WHERE DATE(T1.TGL) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "'" & vbCrLf

                    If cboDariFRBulanan.SelectedIndex = 1 Then
                        sSQL &= ") T2 GROUP BY T2.DK,T2.TIPE_KAS,T2.NTIPE_KAS,T2.TGL,T2.KETERANGAN" & vbCrLf
                    End If

                    sSQL &= "UNION ALL" & vbCrLf
                    ' REF here uses a two-digit year, while the opening balance query uses the
                    ' full year. Only period rows show this text.
                    sSQL &= "SELECT 'K' AS DK,KODE AS TIPE_KAS,NAMA AS NTIPE_KAS,CONCAT('Setoran KU 2 : ',BULAN,'/',RIGHT(TAHUN,2)) AS REF,TGL_INPUT AS TGL,KETERANGAN,0 AS DEBET,NILAI AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND KODE='" & sTPKAS & "' AND DATE(TGL_INPUT) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "' AND LINK_KE='2' AND NILAI<>0" & vbCrLf

                    sSQL &= "UNION ALL" & vbCrLf
                    sSQL &= "SELECT CASE WHEN NILAI_TALANGAN<0 THEN 'D' ELSE 'K' END AS DK,TIPE_KAS,NTIPE_KAS,CONCAT('Setoran KU 2 : ',BULAN,'/',RIGHT(TAHUN,2)) AS REF,TGL_INPUT AS TGL,KET_TALANGAN AS KETERANGAN,CASE WHEN NILAI_TALANGAN<0 THEN NILAI_TALANGAN*-1 ELSE 0 END AS DEBET,CASE WHEN NILAI_TALANGAN>0 THEN NILAI_TALANGAN ELSE 0 END AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND KLP='" & sLOGIN_KLP & "' AND TIPE_KAS='" & sTPKAS & "' AND DATE(TGL_INPUT) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "' AND LINK_KE='1'" & vbCrLf

                ElseIf iTingkatUser = 2 Then
                    If sTPKAS = "1" Then
                        sSQL &= "UNION ALL" & vbCrLf
                        ' This grouping toggle works the same way as the level 3 one, wrapping
                        ' only the village deposit rows.
                        If cboDariFRBulanan.SelectedIndex = 1 Then
                            sSQL &= "SELECT T2.DK,T2.TIPE_KAS,T2.NTIPE_KAS,CONCAT('Setoran KU, Bulan : ',MONTH(T2.TGL),'/',RIGHT(YEAR(T2.TGL),2)) AS REF,T2.TGL,T2.KETERANGAN,SUM(T2.DEBET) AS DEBET,SUM(T2.KREDIT) AS KREDIT FROM(" & vbCrLf
                        End If
                        sSQL &= "SELECT 'D' AS DK,'1' AS TIPE_KAS,'KAS' AS NTIPE_KAS,CONCAT('Setoran ',NKLP,' : ',BULAN,'/',RIGHT(TAHUN,2)) AS REF,TGL_INPUT AS TGL,KETERANGAN,NILAI AS DEBET,0 AS KREDIT FROM TSETORAN_KU2 WHERE DESA='" & sLOGIN_DESA & "' AND DATE(TGL_INPUT) BETWEEN '" & dtTgl_d.DateTime.ToString("yyyy/MM/dd") & "' AND '" & dtTgl_s.DateTime.ToString("yyyy/MM/dd") & "' AND NILAI<>0" & vbCrLf
                        If cboDariFRBulanan.SelectedIndex = 1 Then
                            sSQL &= ") T2 GROUP BY T2.DK,T2.TIPE_KAS,T2.NTIPE_KAS,T2.TGL,T2.KETERANGAN " & vbCrLf
                        End If
                    End If
                End If

                ' The whole union runs as a single INSERT ... SELECT for the current cash type.
                ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            Next
        End If

        saRptPrm = {"SaldoAwal", "Awal", "Akhir", "TIPE", "TGL", "NamaPerusahaan"}
        ' The period text is formatted as dd/MM/yyyy - dd/MM/yyyy from the two date boxes.
        saRptVal = {Format(nAwal, "#,##0"), Format(nAwal, "#,##0"), Format(nAwal + nDebet, "#,##0"), xTipe, Format(dtTgl_d.DateTime, "dd/MM/yyyy") & " - " & Format(dtTgl_s.DateTime, "dd/MM/yyyy"), "Paguyuban Contoh"}
        ' The report layout is loaded from the Report folder under the application's startup path.
        ShowReportRibbon(Application.StartupPath & "\Report\LMutasiKas.repx", "", saRptPrm, saRptVal, "Print Laporan Mutasi Kas", False, True)
    End Sub

End Class

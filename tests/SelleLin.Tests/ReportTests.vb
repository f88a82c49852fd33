Imports DevExpress.XtraPrinting.Control
Imports ReportDocument = DevExpress.XtraPrinting.ReportDocument

''' <summary>The reports: Laporan Data FR, Rekap Data Jama'ah, Laporan Mutasi Kas, Setoran KU 2 and KU 3 printed.</summary>
Public Class ReportTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

    ''' <summary>The document ShowReportRibbon put into the preview window.</summary>
    Private Shared Function ReportDoc() As ReportDocument
        Return Ui.Run(Function() F.frmReportRibbon.PrintControl1.PrintingSystem.Document)
    End Function

    ''' <summary>Runs the click that opens a modal grid preview and returns the document the preview shows.</summary>
    Private Shared Function GridPreview(click As Action) As ReportDocument
        Dim doc As ReportDocument = Nothing
        Ui.OnDialog(Of Form)(Sub(d)
                                 doc = d.Controls.OfType(Of PrintControl)().First().PrintingSystem.Document
                                 d.Close()
                             End Sub)
        Ui.Run(click)
        Return doc
    End Function

    Private Shared Function Cells(doc As ReportDocument) As List(Of String)
        Return doc.Rows.Select(Function(r) String.Join("|", r.Cells)).ToList()
    End Function

    ''' <summary>An amount as the layouts show it.</summary>
    Private Shared Function N(v As Double) As String
        Return Format(v, "#,##0")
    End Function

    Private Shared Function Lines(doc As ReportDocument) As List(Of String)
        Return doc.Lines.Concat(doc.FooterLines).Select(Function(l) l.Text).ToList()
    End Function

    Private Shared Function Rows(sql As String, ParamArray args As Object()) As List(Of String)
        Return Table(sql, args).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray.Select(Function(v) If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd"), Convert.ToString(v))))).ToList()
    End Function

    Private Shared Sub IR(jamaah As String, njamaah As String, klp As String, bulan As Integer, kode As String, nama As String, nilai As Double)
        Exec("INSERT INTO TBULANAN_IR(DESA,NDESA,KLP,NKLP,JAMAAH,NJAMAAH,BULAN,TAHUN,KOLOM,KODE,NAMA,NILAI,SETOR_BULAN,SETOR_TAHUN) VALUES ('1','DESA SATU',@p0,'KLP',@p1,@p2,@p3,2024,'3',@p4,@p5,@p6,@p7,'2024')",
             klp, jamaah, njamaah, bulan, kode, nama, nilai, bulan)
    End Sub

    <Fact>
    Public Sub LapDataIRProsesListsTheGroupsMonthAndPreviewShowsIt()
        LoginGroupUser()
        IR("7", "BUDI", "2", 3, "1", "SODAQOH", 10000)
        IR("8", "ANI", "2", 3, "2", "INFAQ", 20000)
        IR("7", "BUDI", "2", 4, "1", "SODAQOH", 30000)
        IR("9", "LAIN", "5", 3, "1", "SODAQOH", 40000)
        Ui.Run(Sub()
                   F.frmLapDataIR.Show()
                   F.frmLapDataIR.cboBulan.SelectedIndex = 2
                   F.frmLapDataIR.cboTahun.SelectedIndex = 4
                   F.frmLapDataIR.SimpleButton1.PerformClick()
               End Sub)
        Assert.Equal({"7|BUDI|3|SODAQOH|10000", "8|ANI|3|INFAQ|20000"}, Rows("SELECT JAMAAH,NJAMAAH,BULAN,KETERANGAN,NILAI FROM LDATA_IR ORDER BY JAMAAH"))
        Assert.Equal(2, Ui.Run(Function() F.frmLapDataIR.GridView1.RowCount))

        Dim doc = GridPreview(Sub() F.frmLapDataIR.SimpleButton2.PerformClick())
        Assert.Equal(2, doc.Rows.Count)
        Assert.Contains(doc.Rows, Function(r) r.Cells.Contains("BUDI") AndAlso r.Cells.Contains("4. KELOMPOK"))
    End Sub

    <Fact>
    Public Sub LapDataIRTakesOneMemberAndOneItemPickedThroughThePrompt()
        LoginGroupUser()
        Exec("INSERT INTO MJAMAAH(RECNUM,NAMA,DESA,KLP,INFAK_RUTIN,STATUS_KELUARGA) VALUES (7,'BUDI','1','2','0','0'),(8,'ANI','1','2','0','0')")
        Exec("INSERT INTO MKETERANGAN_IR(RECNUM,NAMA,KOLOM,TINGKATAN_USER,DESA,KLP) VALUES (1,'SODAQOH','3',3,'1','2'),(2,'INFAQ','3',3,'1','2')")
        IR("7", "BUDI", "2", 3, "1", "SODAQOH", 10000)
        IR("7", "BUDI", "2", 3, "2", "INFAQ", 15000)
        IR("8", "ANI", "2", 3, "1", "SODAQOH", 20000)
        Ui.OnDialog(Of frmPrompt)(Sub(d)
                                      d.txtCari.Text = "BUDI"
                                      d.DialogResult = DialogResult.OK
                                  End Sub)
        Ui.Run(Sub()
                   F.frmLapDataIR.Show()
                   F.frmLapDataIR.cboBulan.SelectedIndex = 2
                   F.frmLapDataIR.cboTahun.SelectedIndex = 4
                   Ui.ClickEditorButton(F.frmLapDataIR.txtJamaah)
               End Sub)
        Ui.OnDialog(Of frmPrompt)(Sub(d)
                                      d.txtCari.Text = "INFAQ"
                                      d.DialogResult = DialogResult.OK
                                  End Sub)
        Ui.Run(Sub() Ui.ClickEditorButton(F.frmLapDataIR.txtKeterangan))
        Assert.Equal("BUDI", Ui.Run(Function() F.frmLapDataIR.txtNamaJamaah.Text))
        Assert.Equal("4. KELOMPOK", Ui.Run(Function() F.frmLapDataIR.txtKolom.Text))
        Ui.Run(Sub() F.frmLapDataIR.SimpleButton1.PerformClick())
        Assert.Equal({"7|INFAQ|15000"}, Rows("SELECT JAMAAH,KETERANGAN,NILAI FROM LDATA_IR"))
    End Sub

    ''' <summary>Group 2 of village 1: KI (man, married, head), Wakil (woman, married), a boy of four, a widow (head);
    ''' and a boy of four in group 3.</summary>
    Private Shared Sub Jamaah()
        Exec("INSERT INTO MJAMAAH(NAMA,DESA,KLP,DAPUKAN,JENIS_KELAMIN,TGL_LAHIR,STATUS_PERNIKAHAN,STATUS_KELUARGA,STATUS_PENDIDIKAN) VALUES " &
             "('AHMAD','1','2','1','0',DATE_SUB(CURDATE(),INTERVAL 40 YEAR),'0','0','9')," &
             "('AISYAH','1','2','2','1',DATE_SUB(CURDATE(),INTERVAL 38 YEAR),'0','1','11')," &
             "('ALI','1','2','0','0',DATE_SUB(CURDATE(),INTERVAL 4 YEAR),'1','1','0')," &
             "('HINDUN','1','2','0','1',DATE_SUB(CURDATE(),INTERVAL 60 YEAR),'2','0','11')," &
             "('UMAR','1','3','0','0',DATE_SUB(CURDATE(),INTERVAL 4 YEAR),'1','1','12')")
    End Sub

    <Fact>
    Public Sub RekapDetailJamaahCountsEachCategoryByGenderAndNamesTheGroupsLeaders()
        Jamaah()
        LoginGroupUser()
        Ui.Run(Sub()
                   F.frmRekapDataJamaah.Show()
                   F.frmRekapDataJamaah.cboFormatLaporan.SelectedIndex = 0
                   F.frmRekapDataJamaah.SimpleButton1.PerformClick()
               End Sub)
        Dim rekap = Rows("SELECT URUT,KETERANGAN,LAKI,PEREMPUAN FROM LREKAP_JAMAAH ORDER BY URUT")
        Assert.Equal(13, rekap.Count)
        Assert.Equal({"2|PAUD|1|0", "11|Orang Tua|1|1", "13|Janda|0|1"}, rekap.Where(Function(r) Not r.EndsWith("|0|0")))
        Assert.True(Ui.Run(Function() F.frmReportRibbon.Visible))
        Dim doc = ReportDoc()
        Assert.Equal({"DETAIL INFORMASI SENSUS JAMAAH KELOMPOK", "Kelompok : KLP DUA", "Jumlah Jama'ah : 4", "Jumlah Keluarga : 2", "KI Kelompok : AHMAD", "Wakil KI Kelompok : AISYAH"}, Lines(doc))
        Assert.Equal({"Jumlah", "", "2", "2", "4"}, doc.Rows.Last().Cells)
    End Sub

    <Fact>
    Public Sub RekapAtVillageLevelCountsEveryGroupOfTheVillage()
        Jamaah()
        LoginVillageUser()
        Ui.Run(Sub()
                   F.frmRekapDataJamaah.Show()
                   F.frmRekapDataJamaah.cboFormatLaporan.SelectedIndex = 0
                   F.frmRekapDataJamaah.SimpleButton1.PerformClick()
               End Sub)
        Assert.Equal({"2|PAUD|2|0"}, Rows("SELECT URUT,KETERANGAN,LAKI,PEREMPUAN FROM LREKAP_JAMAAH WHERE URUT=2"))
        Dim texts = Lines(ReportDoc())
        Assert.Equal({"DETAIL INFORMASI SENSUS JAMAAH DESA", "Desa : DESA SATU", "Jumlah Jama'ah : 5", "Jumlah Keluarga : 2"}, texts.Take(4))
    End Sub

    <Fact>
    Public Sub RekapLulusPendidikanCountsTheDegreesByGender()
        Jamaah()
        LoginGroupUser()
        Ui.Run(Sub()
                   F.frmRekapDataJamaah.Show()
                   F.frmRekapDataJamaah.cboFormatLaporan.SelectedIndex = 1
                   F.frmRekapDataJamaah.SimpleButton1.PerformClick()
               End Sub)
        Assert.Equal({"LAKI-LAKI|0|0|0|1|0", "PEREMPUAN|0|2|0|0|0"}, Rows("SELECT * FROM LREKAP_JAMAAH2 ORDER BY JENIS_KELAMIN"))
        Assert.Equal({"LAKI-LAKI|0|0|0|1|0|1", "PEREMPUAN|0|2|0|0|0|2", "Jumlah|0|2|0|1|0|3"}, Cells(ReportDoc()))
    End Sub

    ''' <summary>Cash types 1 KAS and 2 BANK; FR item 1 (SODAQOH) counts to KAS. Before March 2024 (group 2): in 100000,
    ''' out 30000, FR 10000, a KU2 "Link ke Kas" line 20000, a talangan 5000 on a "Link ke FR" line of 7000 (opening 55000).
    ''' In March: in 50000, out 15000, FR 12000 and 3000, KU2 "Link ke Kas" 25000, talangan 8000 on an FR line of
    ''' 9000; BANK in 40000; group 3's entry and April's are not the group's March.</summary>
    Private Shared Sub Kas()
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (1,'KAS'),(2,'BANK')")
        Exec("INSERT INTO MKETERANGAN_IR(RECNUM,NAMA,KOLOM,TIPE_KAS,TINGKATAN_USER,DESA,KLP) VALUES (1,'SODAQOH','3','1',3,'1','2')")
        Dim masuk = "INSERT INTO TKAS_MASUKA(TINGKATAN_USER,DESA,KLP,NO_KAS,TGL,TIPE_KAS,NAMA,KETERANGAN,NILAI) VALUES (3,1,@p0,@p1,@p2,@p3,'KAS',@p4,@p5)"
        Exec(masuk, 2, "KM-1", #2/10/2024#, "1", "LAMA", 100000)
        Exec(masuk, 2, "KM-2", #3/5/2024#, "1", "MASUK", 50000)
        Exec(masuk, 2, "KM-3", #3/7/2024#, "2", "BANK MASUK", 40000)
        Exec(masuk, 3, "KM-4", #3/6/2024#, "1", "KLP LAIN", 70000)
        Exec(masuk, 2, "KM-5", #4/1/2024#, "1", "APRIL", 80000)
        Exec(masuk.Replace("TKAS_MASUKA", "TKAS_KELUARA"), 2, "KK-1", #2/15/2024#, "1", "KELUAR LAMA", 30000)
        Exec(masuk.Replace("TKAS_MASUKA", "TKAS_KELUARA"), 2, "KK-2", #3/10/2024#, "1", "KELUAR", 15000)
        IR("7", "BUDI", "2", 2, "1", "SODAQOH", 10000)
        IR("7", "BUDI", "2", 3, "1", "SODAQOH", 12000)
        IR("8", "ANI", "2", 3, "1", "SODAQOH", 3000)
        Dim ku2 = "INSERT INTO TSETORAN_KU2(DESA,NDESA,KLP,NKLP,NOMOR,BULAN,TAHUN,TGL_INPUT,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,NILAI,TIPE_KAS,NTIPE_KAS,KET_TALANGAN,NILAI_TALANGAN,TOTAL_NILAI) " &
                  "VALUES ('1','DESA SATU','2','KLP DUA',1,@p0,2024,@p1,'3',@p2,@p3,'1',@p4,@p5,@p6,@p7,@p8,@p9,@p5+@p9)"
        Exec(ku2, 2, #2/20/2024#, "BELI KAS LAMA", "2", "KAS", 20000, "", "", "", 0)
        Exec(ku2, 2, #2/20/2024#, "SODAQOH LAMA", "1", "SODAQOH", 7000, "1", "KAS", "TALANGAN LAMA", 5000)
        Exec(ku2, 3, #3/12/2024#, "BELI KAS", "2", "KAS", 25000, "", "", "", 0)
        Exec(ku2, 3, #3/12/2024#, "SODAQOH", "1", "SODAQOH", 9000, "1", "KAS", "TALANGAN", 8000)
    End Sub

    Private Shared Sub MutasiKas(tipe As String, rekap As Integer)
        Ui.Run(Sub()
                   F.frmLMutasiKas.Show()
                   F.frmLMutasiKas.dtTgl_d.DateTime = #3/1/2024#
                   F.frmLMutasiKas.dtTgl_s.DateTime = #3/31/2024#
                   F.frmLMutasiKas.txtTipeKas.Text = tipe
                   F.frmLMutasiKas.cboDariFRBulanan.SelectedIndex = rekap
                   F.frmLMutasiKas.SimpleButton1.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub MutasiKasOpensEachCashTypeWithItsBalanceAndListsThePeriodsMovements()
        Kas()
        LoginGroupUser()
        MutasiKas("", 0)
        Assert.Equal({"1|D|2024-02-29|-|SALDO AWAL|55000|0",
                      "1|D|2024-03-01|FR : ANI, 3/24|SODAQOH|3000|0",
                      "1|D|2024-03-01|FR : BUDI, 3/24|SODAQOH|12000|0",
                      "1|D|2024-03-05|KM-2|MASUK|50000|0",
                      "1|K|2024-03-10|KK-2|KELUAR|0|15000",
                      "1|K|2024-03-12|Setoran KU 2 : 3/24|BELI KAS|0|25000",
                      "1|K|2024-03-12|Setoran KU 2 : 3/24|TALANGAN|0|8000",
                      "2|D|2024-02-29|-|SALDO AWAL|0|0",
                      "2|D|2024-03-07|KM-3|BANK MASUK|40000|0"},
                     Rows("SELECT TIPE_KAS,DK,TGL,REF,KETERANGAN,DEBET,KREDIT FROM LMUTASI_KAS ORDER BY TIPE_KAS,TGL,REF,KETERANGAN"))
        Dim doc = ReportDoc()
        Assert.Equal({"Paguyuban Contoh", "LAPORAN MUTASI KAS", "Periode : 01/03/2024 - 31/03/2024"}, Lines(doc))
        Dim texts = Cells(doc)
        Assert.Equal("Kas : 1 - KAS", texts(0))
        Assert.Equal("Jumlah|||" & N(120000) & "|" & N(48000) & "|" & N(72000), texts(8))
        Assert.Equal("Kas : 2 - BANK", texts(9))
    End Sub

    <Fact>
    Public Sub MutasiKasOpensWithAnFROfAnEarlierMonthPaidInThePeriod()
        Kas()
        Exec("UPDATE TBULANAN_IR SET SETOR_BULAN=3 WHERE BULAN=2")
        LoginGroupUser()
        MutasiKas("1", 0)
        Assert.Equal({"55000"}, Rows("SELECT DEBET FROM LMUTASI_KAS WHERE KETERANGAN='SALDO AWAL'"))
    End Sub

    <Fact>
    Public Sub MutasiKasRekapSumsTheFRMonthAndOneCashTypeStandsAlone()
        Kas()
        LoginGroupUser()
        MutasiKas("1", 1)
        Assert.Equal({"D|2024-03-01|Form FR, Bulan : 3/24|SODAQOH|15000|0"}, Rows("SELECT DK,TGL,REF,KETERANGAN,DEBET,KREDIT FROM LMUTASI_KAS WHERE REF LIKE 'Form FR%'"))
        Assert.Equal(0, CInt(Scalar("SELECT COUNT(*) FROM LMUTASI_KAS WHERE TIPE_KAS<>'1' OR REF LIKE 'FR :%'")))
        Assert.Equal(6, CInt(Scalar("SELECT COUNT(*) FROM LMUTASI_KAS")))
    End Sub

    <Fact>
    Public Sub MutasiKasAtVillageLevelTakesEveryGroupsRemittanceIntoKas()
        Kas()
        LoginVillageUser()
        MutasiKas("1", 0)
        Assert.Equal({"D|-|SALDO AWAL|27000|0", "D|Setoran KLP DUA : 3/24|BELI KAS|25000|0", "D|Setoran KLP DUA : 3/24|SODAQOH|9000|0"},
                     Rows("SELECT DK,REF,KETERANGAN,DEBET,KREDIT FROM LMUTASI_KAS ORDER BY TGL,KETERANGAN"))
    End Sub

    <Fact>
    Public Sub SetoranKU2PreviewPrintsTheGroupsMonthUnderItsTitle()
        LoginGroupUser()
        Dim ku2 = "INSERT INTO TSETORAN_KU2(DESA,KLP,NOMOR,BULAN,TAHUN,KOLOM,KETERANGAN,LINK_KE,NILAI,NILAI_TALANGAN,TOTAL_NILAI) VALUES ('1',@p0,@p1,@p2,2024,@p3,@p4,'0',@p5,@p6,@p5+@p6)"
        Exec(ku2, "2", 1, 3, "0", "PUSAT SATU", 10000, 0)
        Exec(ku2, "2", 1, 3, "3", "KLP SATU", 20000, 5000)
        Exec(ku2, "2", 1, 4, "0", "APRIL", 30000, 0)
        Exec(ku2, "3", 1, 3, "0", "KLP LAIN", 40000, 0)
        Ui.Run(Sub()
                   F.frmSetoranKU2.Show()
                   F.frmSetoranKU2.cboBulan.SelectedIndex = 2
                   F.frmSetoranKU2.cboTahun.SelectedIndex = 4
                   F.frmSetoranKU2.SimpleButton1.PerformClick()
               End Sub)
        Dim doc = ReportDoc()
        Assert.Equal({"SETORAN INFAQ DAN SHODAQOH DESA SATU", "KELOMPOK : KLP DUA, MARET TH 2024"}, Lines(doc))
        Assert.Equal({"1. PUSAT", "1.|PUSAT SATU|" & N(10000) & "|0|" & N(10000), "Jumlah||" & N(10000) & "|0|" & N(10000),
                      "4. KELOMPOK", "1.|KLP SATU|" & N(20000) & "|" & N(5000) & "|" & N(25000), "Jumlah||" & N(20000) & "|" & N(5000) & "|" & N(25000)}, Cells(doc))
        Assert.Equal("Print Setoran KU 2", Ui.Run(Function() F.frmReportRibbon.Text))
    End Sub

    <Fact>
    Public Sub SetoranKU3PreviewPrintsItsGridUnderTheMonthAndGroup()
        LoginGroupUser()
        Exec("INSERT INTO MJAMAAH(RECNUM,NAMA,DESA,KLP,INFAK_RUTIN) VALUES (7,'BUDI','1','2','0')")
        Exec("INSERT INTO MTEMPLATE_IR(KODE,NAMA,KOLOM,BULAN,TAHUN,TINGKATAN_USER,DESA,KLP) VALUES ('1','SODAQOH','0',3,2024,3,'1','2')")
        IR("7", "BUDI", "2", 3, "1", "SODAQOH", 25000)
        Dim doc = GridPreview(Sub()
                                  F.frmSetoranKU3.Show()
                                  F.frmSetoranKU3.cboBulan.SelectedIndex = 2
                                  F.frmSetoranKU3.cboTahun.SelectedIndex = 4
                                  F.frmSetoranKU3.SimpleButton3.PerformClick()
                                  F.frmSetoranKU3.SimpleButton1.PerformClick()
                              End Sub)
        Assert.Equal({"BULAN/TAHUN : MARET 2024", "KELOMPOK KLP DUA", "TTD : KI KELOMPOK"}, doc.PageHeader)
        Assert.True(doc.Landscape)
        Assert.Equal(1, doc.Rows.Count)
        Assert.Contains("BUDI", doc.Rows(0).Cells)
        Assert.Contains("25", doc.Rows(0).Cells)
    End Sub
End Class

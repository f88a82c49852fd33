Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Setoran: Daftar Nama Setoran (village user) with its input dialog, Setoran KU 2 with its input and talangan
''' dialogs, and Setoran KU 3 (group user), each opened as Form1 opens it.
''' </summary>
Public Class SetoranTests
    Private ReadOnly m As Integer = Now.Month, y As Integer = Now.Year
    Private ReadOnly prev As Date = Now.AddMonths(-1)

    Public Sub New()
        TestDb.Fresh()
    End Sub

    ''' <summary>Focuses the grid row with this KETERANGAN.</summary>
    Private Sub Focus(view As GridView, keterangan As String)
        For i As Integer = 0 To view.RowCount - 1
            If CStr(view.GetRowCellValue(i, "KETERANGAN")) = keterangan Then view.FocusedRowHandle = i : Return
        Next
        Throw New Exception("no row " & keterangan)
    End Sub

    ''' <summary>The rows the grid shows (its view counts group rows too).</summary>
    Private Function Count(grid As DevExpress.XtraGrid.GridControl) As Integer
        Return CType(grid.DataSource, DataTable).Rows.Count
    End Function

    Private Sub AddDaftar(bulan As Integer, tahun As Integer, nomor As Integer, kolom As Integer, ket As String, Optional link As Integer = 0, Optional kode As String = "")
        Exec("INSERT INTO MDAFTAR_SETORAN(DESA,NDESA,NOMOR,BULAN,TAHUN,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA) VALUES ('1','DESA SATU',@p0,@p1,@p2,@p3,@p4,@p5,@p6,'')", nomor, bulan, tahun, kolom, ket, link, kode)
    End Sub

    Private Sub AddKU2(nomor As Integer, kolom As Integer, ket As String, link As Integer, kode As String, nilai As Double, talangan As Double)
        Exec("INSERT INTO TSETORAN_KU2(DESA,NDESA,KLP,NKLP,NOMOR,BULAN,TAHUN,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA,NILAI,NILAI_TALANGAN,TOTAL_NILAI) VALUES ('1','DESA SATU','2','KLP DUA',@p0,@p1,@p2,@p3,@p4,@p5,@p6,'',@p7,@p8,@p7+@p8)", nomor, m, y, kolom, ket, link, kode, nilai, talangan)
    End Sub

    ''' <summary>An FR deposit of group 2 (or another) handed in this month.</summary>
    Private Sub AddFR(jamaah As Integer, kode As Integer, nilai As Double, Optional bulan As Integer = 0, Optional klp As String = "2", Optional persen As Integer = 0)
        Exec("INSERT INTO TBULANAN_IR(BULAN,TAHUN,JAMAAH,KODE,NILAI,DESA,KLP,SETOR_BULAN,SETOR_TAHUN,PERSENTASE) VALUES (@p0,@p1,@p2,@p3,@p4,'1',@p5,@p6,@p7,@p8)", If(bulan = 0, m, bulan), y, jamaah, kode, nilai, klp, m, y, persen)
    End Sub

    Private Function Rows(sql As String, ParamArray args As Object()) As String
        Return String.Join(";", Table(sql, args).Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ' ---- Daftar Nama Setoran ----

    <Fact>
    Public Sub DaftarAddNumbersEntriesPerColumnAndTakesTheLinkedName()
        Exec("INSERT INTO MTENDER_DESA(RECNUM,NAMA,KOLOM) VALUES (7,'TENDER PUSAT','0')")
        AddDaftar(m, y, 1, 1, "DAERAH SATU")
        LoginVillageUser()
        Ui.OnDialog(Of frmDaftarNamaSetoranInput)(Sub(d)
                                                   d.txtKeterangan.Text = "TENDER"
                                                   d.cboLinkKe.SelectedIndex = 1
                                                   d.txtTipe.Text = "7"
                                                   d.SimpleButton1.PerformClick()
                                                   d.cboKolom.SelectedIndex = 1
                                                   d.cboLinkKe.SelectedIndex = 0
                                                   d.txtKeterangan.Text = "DAERAH DUA"
                                                   d.SimpleButton1.PerformClick()
                                                   d.cmdKeluar.PerformClick()
                                               End Sub)
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                F.frmDaftarNamaSetoran.SimpleButton3.PerformClick()
                Assert.Equal(3, Count(F.frmDaftarNamaSetoran.grdGrid))
            End Sub)
        Assert.Equal("1,0,TENDER,1,7,TENDER PUSAT;1,1,DAERAH SATU,0,,;2,1,DAERAH DUA,0,,", Rows("SELECT NOMOR,KOLOM,KETERANGAN,LINK_KE,KODE,IF(LINK_KE='1',NAMA,'') FROM MDAFTAR_SETORAN WHERE DESA='1' AND BULAN=@p0 AND TAHUN=@p1 ORDER BY KOLOM,NOMOR", m, y))
    End Sub

    <Fact>
    Public Sub DaftarDoubleClickEditsTheEntry()
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (4,'KAS DESA')")
        AddDaftar(m, y, 1, 1, "LAMA")
        LoginVillageUser()
        Ui.OnDialog(Of frmDaftarNamaSetoranInput)(Sub(d)
                                                   Assert.Equal("LAMA", d.txtKeterangan.Text)
                                                   Assert.Equal(1, d.cboKolom.SelectedIndex)
                                                   d.txtKeterangan.Text = "BARU"
                                                   d.cboLinkKe.SelectedIndex = 2
                                                   d.txtTipe.Text = "4"
                                                   d.SimpleButton1.PerformClick()
                                               End Sub)
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                Focus(F.frmDaftarNamaSetoran.GridView6, "LAMA")
                Ui.DoubleClick(F.frmDaftarNamaSetoran.GridView6)
                Assert.False(F.frmDaftarNamaSetoranInput.Visible)
                Assert.Equal("BARU", F.frmDaftarNamaSetoran.GridView6.GetRowCellValue(0, "KETERANGAN"))
            End Sub)
        Assert.Equal("1,1,BARU,2,4,KAS DESA", Rows("SELECT NOMOR,KOLOM,KETERANGAN,LINK_KE,KODE,NAMA FROM MDAFTAR_SETORAN"))
    End Sub

    <Fact>
    Public Sub DaftarDeleteFromTheMenuRenumbersTheColumn()
        AddDaftar(m, y, 1, 0, "A")
        AddDaftar(m, y, 2, 0, "B")
        AddDaftar(m, y, 3, 0, "C")
        AddDaftar(m, y, 1, 1, "A")
        LoginVillageUser()
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                Focus(F.frmDaftarNamaSetoran.GridView6, "A")
                Ui.Choose(F.frmDaftarNamaSetoran.popupHapus)
                Assert.Equal(3, Count(F.frmDaftarNamaSetoran.grdGrid))
            End Sub)
        Assert.StartsWith("Apakah data ini ingin dihapus?", Ui.LastMessage)
        Assert.Equal("0,1,B;0,2,C;1,1,A", Rows("SELECT KOLOM,NOMOR,KETERANGAN FROM MDAFTAR_SETORAN ORDER BY KOLOM,NOMOR"))
    End Sub

    <Fact>
    Public Sub DaftarCopiesThePreviousMonth()
        AddDaftar(prev.Month, prev.Year, 1, 0, "A", 1, "7")
        AddDaftar(prev.Month, prev.Year, 1, 2, "B")
        LoginVillageUser()
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                F.frmDaftarNamaSetoran.SimpleButton4.PerformClick()
                Assert.Equal(2, Count(F.frmDaftarNamaSetoran.grdGrid))
            End Sub)
        Assert.Equal("1,0,A,1,7;1,2,B,0,", Rows("SELECT NOMOR,KOLOM,KETERANGAN,LINK_KE,KODE FROM MDAFTAR_SETORAN WHERE DESA='1' AND BULAN=@p0 AND TAHUN=@p1 ORDER BY KOLOM", m, y))
    End Sub

    <Fact>
    Public Sub DaftarPostsTheMonthToEveryGroupOfTheVillageThatHasNoSheet()
        Exec("INSERT INTO MKELOMPOK(DESA,NDESA,KODE,NAMA) VALUES (1,'DESA SATU',2,'KLP DUA'),(1,'DESA SATU',3,'KLP TIGA'),(9,'DESA LAIN',4,'KLP EMPAT')")
        Exec("INSERT INTO TSETORAN_KU2(DESA,KLP,NOMOR,BULAN,TAHUN,KOLOM,KETERANGAN,NILAI) VALUES ('1','3',1,@p0,@p1,'0','SUDAH ADA',500)", m, y)
        AddDaftar(m, y, 1, 0, "A", 1, "7")
        AddDaftar(m, y, 1, 2, "B")
        LoginVillageUser()
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                F.frmDaftarNamaSetoran.SimpleButton1.PerformClick()
            End Sub)
        Assert.Equal("Data berhasil diposting ke semua Kelompok.", Ui.LastMessage)
        Assert.Equal("2,KLP DUA,1,0,A,1,7,0;2,KLP DUA,1,2,B,0,,0;3,,1,0,SUDAH ADA,,,500",
                     Rows("SELECT KLP,NKLP,NOMOR,KOLOM,KETERANGAN,LINK_KE,KODE,NILAI FROM TSETORAN_KU2 WHERE DESA='1' AND BULAN=@p0 AND TAHUN=@p1 ORDER BY KLP,KOLOM", m, y))
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM TSETORAN_KU2"))
    End Sub

    <Fact>
    Public Sub DaftarRefusesAddAndCopyOutsideTheirRules()
        LoginVillageUser()
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                F.frmDaftarNamaSetoran.SimpleButton4.PerformClick()
            End Sub)
        Assert.Equal("Data tidak ditemukan untuk Bulan : " & GetNamaBulan(prev.Month) & " " & prev.Year, Ui.LastMessage)

        AddDaftar(m, y, 1, 0, "A")
        AddDaftar(prev.Month, prev.Year, 1, 0, "P")
        Ui.Run(Sub() F.frmDaftarNamaSetoran.SimpleButton4.PerformClick())
        Assert.StartsWith("Proses tidak dapat dilanjutkan, karena sudah terdapat data di Bulan : " & GetNamaBulan(m) & " " & y, Ui.LastMessage)

        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.cboBulan.SelectedIndex = prev.Month - 1
                F.frmDaftarNamaSetoran.cboTahun.Text = prev.Year.ToString
                F.frmDaftarNamaSetoran.SimpleButton3.PerformClick()
            End Sub)
        Assert.Equal("Tidak dapat menambah data, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", Ui.LastMessage)
        Ui.Run(Sub() F.frmDaftarNamaSetoran.SimpleButton4.PerformClick())
        Assert.Equal("Proses tidak bisa dilanjutkan, karena Periode yang dipilih tidak sama dengan tanggal hari ini.", Ui.LastMessage)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM MDAFTAR_SETORAN"))
    End Sub

    <Fact>
    Public Sub DaftarInputRefusesAnEmptyTextAMissingOrUnknownCode()
        Exec("INSERT INTO MTENDER_DESA(RECNUM,NAMA) VALUES (7,'TENDER')")
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (4,'KAS')")
        LoginVillageUser()
        Dim said As New List(Of String)
        Ui.OnDialog(Of frmDaftarNamaSetoranInput)(Sub(d)
                                                   d.SimpleButton1.PerformClick()
                                                   said.Add(Ui.LastMessage)
                                                   d.txtKeterangan.Text = "X"
                                                   d.cboLinkKe.SelectedIndex = 1
                                                   d.SimpleButton1.PerformClick()
                                                   said.Add(Ui.LastMessage)
                                                   d.txtTipe.Text = "4"
                                                   d.SimpleButton1.PerformClick()
                                                   said.Add(Ui.LastMessage)
                                                   d.cboLinkKe.SelectedIndex = 2
                                                   d.txtTipe.Text = "7"
                                                   d.SimpleButton1.PerformClick()
                                                   said.Add(Ui.LastMessage)
                                                   d.cmdKeluar.PerformClick()
                                               End Sub)
        Ui.Run(Sub()
                F.frmDaftarNamaSetoran.Show()
                F.frmDaftarNamaSetoran.SimpleButton3.PerformClick()
            End Sub)
        Assert.Equal({"Keterangan harus di isi..", "Pilih Nama FR dahulu.", "Salah pengisian kode di Nama FR, untuk Link ke Link ke FR", "Salah pengisian kode di Tipe Kas, untuk Link ke Link ke Kas"}, said)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM MDAFTAR_SETORAN"))
    End Sub

    ' ---- Setoran KU 2 ----

    <Fact>
    Public Sub KU2DoubleClickLinksALineToFRAndKeepsItsTotal()
        Exec("INSERT INTO MKETERANGAN_IR(RECNUM,NAMA) VALUES (3,'FR PUSAT')")
        AddKU2(1, 0, "INFAQ", 0, "", 0, 5000)
        AddFR(11, 3, 20000)
        AddFR(12, 3, 30000, bulan:=If(m = 1, 12, m - 1))
        AddFR(13, 3, 99999, klp:="5")
        LoginGroupUser()
        Ui.OnDialog(Of frmSetoranKU2Input)(Sub(d)
                                            d.cboLinkKe.SelectedIndex = 1
                                            d.txtTipe.Text = "3"
                                            d.SimpleButton1.PerformClick()
                                        End Sub)
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                F.frmSetoranKU2.cboTahun.Text = (y + 1).ToString
                Ui.DoubleClick(F.frmSetoranKU2.GridView6) ' an empty month has nothing to edit
                F.frmSetoranKU2.cboTahun.Text = y.ToString
                Focus(F.frmSetoranKU2.GridView6, "INFAQ")
                Ui.DoubleClick(F.frmSetoranKU2.GridView6)
                Assert.Equal(55000.0, F.frmSetoranKU2.GridView6.GetRowCellValue(0, "TOTAL_NILAI"))
            End Sub)
        Assert.Equal("1,3,FR PUSAT,50000,5000,55000", Rows("SELECT LINK_KE,KODE,NAMA,NILAI,NILAI_TALANGAN,TOTAL_NILAI FROM TSETORAN_KU2"))
    End Sub

    <Fact>
    Public Sub KU2InputRefusesAnEmptyTextAMissingOrUnknownCodeAndAnItemWithoutDepositsCountsZero()
        Exec("INSERT INTO MKETERANGAN_IR(RECNUM,NAMA) VALUES (3,'FR PUSAT')")
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (4,'KAS')")
        AddKU2(1, 0, "INFAQ", 2, "4", 700, 100)
        LoginGroupUser()
        Dim said As New List(Of String)
        Ui.OnDialog(Of frmSetoranKU2Input)(Sub(d)
                                            d.txtKeterangan.Text = ""
                                            d.SimpleButton1.PerformClick()
                                            said.Add(Ui.LastMessage)
                                            d.txtKeterangan.Text = "INFAQ"
                                            d.txtTipe.Text = ""
                                            d.SimpleButton1.PerformClick()
                                            said.Add(Ui.LastMessage)
                                            d.txtTipe.Text = "3"
                                            d.SimpleButton1.PerformClick()
                                            said.Add(Ui.LastMessage)
                                            d.cboLinkKe.SelectedIndex = 1
                                            d.txtTipe.Text = "4"
                                            d.SimpleButton1.PerformClick()
                                            said.Add(Ui.LastMessage)
                                            d.txtTipe.Text = "3"
                                            d.SimpleButton1.PerformClick()
                                        End Sub)
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                Focus(F.frmSetoranKU2.GridView6, "INFAQ")
                Ui.DoubleClick(F.frmSetoranKU2.GridView6)
            End Sub)
        Assert.Equal({"Keterangan harus di isi..", "Pilih Tipe Kas dahulu.", "Salah pengisian kode di Tipe Kas, untuk Link ke Link ke Kas", "Salah pengisian kode di Nama FR, untuk Link ke Link ke FR"}, said)
        Assert.Equal("1,3,0,100", Rows("SELECT LINK_KE,KODE,NILAI,TOTAL_NILAI FROM TSETORAN_KU2"))
    End Sub

    <Fact>
    Public Sub KU2TalanganAddsToTheTotalOfAnFRLine()
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (4,'KAS DESA')")
        AddKU2(1, 0, "INFAQ", 1, "3", 50000, 0)
        LoginGroupUser()
        Ui.OnDialog(Of frmSetoranKU2Talangan)(Sub(d)
                                               d.txtTipe.Text = "4"
                                               d.txtKeterangan.Text = "PINJAM KAS"
                                               d.txtNilai.Value = 20000
                                               d.SimpleButton1.PerformClick()
                                           End Sub)
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                Focus(F.frmSetoranKU2.GridView6, "INFAQ")
                Ui.Choose(F.frmSetoranKU2.popupTalangan)
                Assert.Equal(70000.0, F.frmSetoranKU2.GridView6.GetRowCellValue(0, "TOTAL_NILAI"))
            End Sub)
        Assert.Equal("4,KAS DESA,PINJAM KAS,50000,20000,70000", Rows("SELECT TIPE_KAS,NTIPE_KAS,KET_TALANGAN,NILAI,NILAI_TALANGAN,TOTAL_NILAI FROM TSETORAN_KU2"))
    End Sub

    <Fact>
    Public Sub KU2TalanganIsRefusedOnOtherLinesAndWithoutCashTextOrValue()
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (4,'KAS DESA')")
        AddKU2(1, 0, "KAS", 2, "4", 100, 0)
        AddKU2(2, 0, "INFAQ", 1, "3", 50000, 0)
        LoginGroupUser()
        Dim said As New List(Of String)
        Ui.OnDialog(Of frmSetoranKU2Talangan)(Sub(d)
                                               d.SimpleButton1.PerformClick()
                                               said.Add(Ui.LastMessage)
                                               d.txtTipe.Text = "9"
                                               d.SimpleButton1.PerformClick()
                                               said.Add(Ui.LastMessage)
                                               d.txtTipe.Text = "4"
                                               d.SimpleButton1.PerformClick()
                                               said.Add(Ui.LastMessage)
                                               d.txtKeterangan.Text = "PINJAM"
                                               d.SimpleButton1.PerformClick()
                                               said.Add(Ui.LastMessage)
                                               d.cmdKeluar.PerformClick()
                                           End Sub)
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                Focus(F.frmSetoranKU2.GridView6, "KAS")
                Ui.Choose(F.frmSetoranKU2.popupTalangan)
                said.Add(Ui.LastMessage)
                Focus(F.frmSetoranKU2.GridView6, "INFAQ")
                Ui.Choose(F.frmSetoranKU2.popupTalangan)
            End Sub)
        Assert.Equal({"Hanya Link ke FR saja yang bisa ditambahkan Talangan Kas.", "Talangan dari Kas tidak boleh kosong.", "Salah pengisian kode di Tipe Kas", "Keterangan Talangan tidak boleh kosong.", "Nilai Talangan tidak boleh Nol."}, said)
        Assert.Equal("100,0,100;50000,0,50000", Rows("SELECT NILAI,NILAI_TALANGAN,TOTAL_NILAI FROM TSETORAN_KU2 ORDER BY NOMOR"))
    End Sub

    <Fact>
    Public Sub KU2DeleteFromTheMenuRenumbersTheColumn()
        AddKU2(1, 0, "A", 0, "", 0, 0)
        AddKU2(2, 0, "B", 0, "", 0, 0)
        AddKU2(3, 0, "C", 0, "", 0, 0)
        AddKU2(1, 1, "B", 0, "", 0, 0)
        LoginGroupUser()
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                Focus(F.frmSetoranKU2.GridView6, "B")
                Ui.Choose(F.frmSetoranKU2.popupHapus)
                Assert.Equal(3, Count(F.frmSetoranKU2.grdGrid))
            End Sub)
        Assert.Equal("0,1,A;0,2,C;1,1,B", Rows("SELECT KOLOM,NOMOR,KETERANGAN FROM TSETORAN_KU2 ORDER BY KOLOM,NOMOR"))
    End Sub

    <Fact>
    Public Sub KU2ReloadRecomputesTheFRLinesOfTheCurrentMonthOnly()
        AddKU2(1, 0, "FR", 1, "3", 1, 1000)
        AddKU2(2, 0, "FR KOSONG", 1, "8", 400, 0)
        AddKU2(3, 0, "KAS", 2, "3", 700, 0)
        AddFR(11, 3, 20000)
        AddFR(12, 3, 5000.5)
        LoginGroupUser()
        Ui.Run(Sub()
                F.frmSetoranKU2.Show()
                F.frmSetoranKU2.cboBulan.SelectedIndex = prev.Month - 1
                F.frmSetoranKU2.cboTahun.Text = prev.Year.ToString
                F.frmSetoranKU2.SimpleButton5.PerformClick()
            End Sub)
        Assert.Equal("Tidak dapat Reload data, Periode tidak sama dengan tanggal hari ini.", Ui.LastMessage)
        Assert.Equal("1,1001;400,400;700,700", Rows("SELECT NILAI,TOTAL_NILAI FROM TSETORAN_KU2 ORDER BY NOMOR"))

        Ui.RunIn("id-ID", Sub()
                             F.frmSetoranKU2.cboBulan.SelectedIndex = m - 1
                             F.frmSetoranKU2.cboTahun.Text = y.ToString
                             F.frmSetoranKU2.SimpleButton5.PerformClick()
                             Assert.Equal(26000.5, F.frmSetoranKU2.GridView6.GetRowCellValue(0, "TOTAL_NILAI"))
                         End Sub)
        Assert.Equal("25000.5,26000.5;0,0;700,700", Rows("SELECT NILAI,TOTAL_NILAI FROM TSETORAN_KU2 ORDER BY NOMOR"))
    End Sub

    ' ---- Setoran KU 3 ----

    <Fact>
    Public Sub KU3RunSumsEachPayingMembersTemplateItemsInThousands()
        Exec("INSERT INTO MJAMAAH(RECNUM,NAMA,DESA,KLP,INFAK_RUTIN) VALUES (11,'ALI','1','2','0'),(12,'BUDI','1','2','0'),(13,'CICI','1','2','1'),(14,'DODI','1','5','0')")
        Exec("INSERT INTO MKETERANGAN_IR(RECNUM,NAMA,JUDUL_SETORAN) VALUES (1,'INFAQ PUSAT','INF'),(2,'SHODAQOH PUSAT','SHO'),(3,'DAERAH','DRH')")
        Exec("INSERT INTO MTEMPLATE_IR(KODE,NAMA,KOLOM,BULAN,TAHUN,DESA,KLP) VALUES ('2','SHODAQOH PUSAT','0',@p0,@p1,'1','2'),('1','INFAQ PUSAT','0',@p0,@p1,'1','2'),('3','DAERAH','1',@p0,@p1,'1','2')", m, y)
        AddFR(11, 1, 25000, persen:=2)
        AddFR(11, 3, 10000, persen:=2)
        AddFR(12, 2, 5000, bulan:=1, persen:=4)
        AddFR(12, 2, 5500, bulan:=2, persen:=4)
        AddFR(13, 1, 7000)
        LoginGroupUser()
        Ui.RunIn("id-ID", Sub()
                F.frmSetoranKU3.Show()
                Assert.Equal(Enumerable.Range(2020, y + 11 - 2020).Select(Function(n) n.ToString), F.frmSetoranKU3.cboTahun.Properties.Items.Select(Function(i) i.Description))
                Assert.Equal(y.ToString, F.frmSetoranKU3.cboTahun.Text)
                F.frmSetoranKU3.SimpleButton3.PerformClick()
                Dim v = F.frmSetoranKU3.AdvBandedGridView1
                Assert.Equal(2, v.RowCount)
                Assert.Equal({"INF", "SHO", "DRH"}, {v.Columns("PST1").Caption, v.Columns("PST2").Caption, v.Columns("DRH1").Caption})
                Assert.True(v.Columns("PST2").Visible)
                Assert.False(v.Columns("PST3").Visible)
            End Sub)
        Assert.Equal("11,ALI," & m & ",5%,25,0,10,35;12,BUDI,1/2,10%,0,10.5,0,10.5",
                     Rows("SELECT JAMAAH,NJAMAAH,BULAN,PERSEN,PST1,PST2,DRH1,TOTAL FROM TSETORAN_KU3 WHERE UID='KLP' ORDER BY JAMAAH"))
    End Sub

    <Fact>
    Public Sub KU3RunTellsAGridThatCannotBeRead()
        LoginGroupUser()
        Exec("RENAME TABLE TSETORAN_KU3 TO TSETORAN_KU3_X")
        Try
            Ui.Run(Sub()
                    F.frmSetoranKU3.Show()
                    F.frmSetoranKU3.SimpleButton3.PerformClick()
                End Sub)
        Finally
            Exec("RENAME TABLE TSETORAN_KU3_X TO TSETORAN_KU3")
        End Try
        ' Clearing the user's rows, writing the totals and reading the grid each say so.
        Assert.Equal(3, Ui.Messages.Where(Function(s) s.Contains("TSETORAN_KU3' doesn't exist")).Count())
    End Sub
End Class

''' <summary>FR per month: Template FR (frmTemplateIR), Input FR Bulanan (frmInputIRBulanan) and its frmPromptInputIR.</summary>
Public Class FrTests
    Private ReadOnly bulan As Integer = Now.Month
    Private ReadOnly tahun As Integer = Now.Year

    Public Sub New()
        TestDb.Fresh()
        LoginGroupUser()
    End Sub

    ''' <summary>An FR item of the group (MKETERANGAN_IR, kolom 3 = kelompok); returns its code.</summary>
    Private Function AddKeterangan(nama As String) As String
        Exec("INSERT INTO MKETERANGAN_IR(NAMA,KOLOM,TINGKATAN_USER,DESA,NDESA,KLP,NKLP) VALUES (@p0,'3',3,'1','DESA SATU','2','KLP DUA')", nama)
        Return Scalar("SELECT MAX(RECNUM) FROM MKETERANGAN_IR").ToString
    End Function

    Private Function AddJamaah(nama As String, klp As String, infakRutin As String) As String
        Exec("INSERT INTO MJAMAAH(NAMA,DESA,NDESA,KLP,NKLP,INFAK_RUTIN) VALUES (@p0,'1','DESA SATU',@p1,'KLP',@p2)", nama, klp, infakRutin)
        Return Scalar("SELECT MAX(RECNUM) FROM MJAMAAH").ToString
    End Function

    ''' <summary>Puts the code into Template FR's editor and presses Tambah (the form is open).</summary>
    Private Sub TambahTemplate(kode As String)
        Ui.Run(Sub()
                   F.frmTemplateIR.txtKeterangan.Text = kode
                   F.frmTemplateIR.SimpleButton1.PerformClick()
               End Sub)
    End Sub

    Private Shared Function ColumnOf(g As DataGridView, header As String) As Integer
        Return g.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.HeaderText = header).Index
    End Function

    <Fact>
    Public Sub TemplateAddsThePickedItemAndRefusesNoneOrOneAlreadyInTheMonth()
        Dim kode = AddKeterangan("INFAQ KELOMPOK")
        Ui.Run(Sub() F.frmTemplateIR.Show())

        Ui.Run(Sub() F.frmTemplateIR.SimpleButton1.PerformClick())
        Assert.Equal("Pilih Keterangan IR dahulu.", Ui.LastMessage)

        Ui.OnDialog(Of frmPrompt)(Sub(d) d.DialogResult = DialogResult.OK)
        Ui.Run(Sub() Ui.ClickEditorButton(F.frmTemplateIR.txtKeterangan))
        Ui.Run(Sub()
                   Assert.Equal(kode, F.frmTemplateIR.txtKeterangan.Text)
                   Assert.Equal("INFAQ KELOMPOK", F.frmTemplateIR.txtNamaKeterangan.Text)
                   Assert.Equal("4. KELOMPOK", F.frmTemplateIR.txtKolom.Text)
                   F.frmTemplateIR.SimpleButton1.PerformClick()
                   Assert.Equal("", F.frmTemplateIR.txtKeterangan.Text)
                   Assert.Equal(1, F.frmTemplateIR.GridView6.RowCount - 1) ' one group row + its item
               End Sub)
        Dim r = Table("SELECT * FROM MTEMPLATE_IR").Rows.Cast(Of DataRow).Single()
        Assert.Equal({kode, "INFAQ KELOMPOK", "3", "1", bulan.ToString, tahun.ToString, "3", "1", "2", "KLP DUA"},
                     {r("KODE"), r("NAMA"), r("KOLOM"), r("NOMOR"), r("BULAN"), r("TAHUN"), r("TINGKATAN_USER"), r("DESA"), r("KLP"), r("NKLP")}.Select(Function(v) v.ToString))

        TambahTemplate(kode)
        Assert.Equal("Keterangan IR sudah ada.", Ui.LastMessage)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM MTEMPLATE_IR"))
    End Sub

    <Fact>
    Public Sub TemplateHapusRefusesAnItemUsedThisMonthOrOfAnotherLevelAndDeletesAFreeOne()
        Dim kode = AddKeterangan("INFAQ KELOMPOK")
        Exec("INSERT INTO MTEMPLATE_IR(TINGKATAN_USER,DESA,KLP,KODE,NAMA,KOLOM,BULAN,TAHUN,NOMOR) VALUES (2,'1','2','99','DARI DESA','2',@p0,@p1,1)", bulan, tahun)
        Exec("INSERT INTO TBULANAN_IR(JAMAAH,KODE,NAMA,BULAN,TAHUN,NILAI) VALUES ('1',@p0,'INFAQ KELOMPOK',@p1,@p2,1000)", kode, bulan, tahun)
        Ui.Run(Sub() F.frmTemplateIR.Show())
        TambahTemplate(kode)
        Dim hapus = Sub(nama As String)
                        Dim g = Ui.Canvas(F.frmTemplateIR.grdGrid)
                        Dim row = Enumerable.Range(0, g.RowCount).First(Function(i) CStr(g.Rows(i).Cells(ColumnOf(g, "Keterangan")).Value) = nama)
                        Ui.ClickCell(F.frmTemplateIR.grdGrid, ColumnOf(g, "Hapus"), row)
                    End Sub

        Ui.Run(Sub() hapus("INFAQ KELOMPOK"))
        Assert.Equal("Data tidak dapat dihapus, dikarenakan sudah digunakan di Input FR Bulanan.", Ui.LastMessage)
        Ui.Run(Sub() hapus("DARI DESA"))
        Assert.Equal("Data tidak dapat dihapus.", Ui.LastMessage)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM MTEMPLATE_IR"))

        Exec("DELETE FROM TBULANAN_IR")
        Ui.Run(Sub() hapus("INFAQ KELOMPOK"))
        Assert.Equal("DARI DESA", Scalar("SELECT GROUP_CONCAT(NAMA) FROM MTEMPLATE_IR"))
        Assert.Equal(1, Ui.Run(Function() F.frmTemplateIR.GridView6.RowCount - 1))
    End Sub

    <Fact>
    Public Sub CopyFillsAnEmptyMonthWithEachGroupsRowsThenAddsOnlyWhatTheMonthLacks()
        Dim src = Now.AddMonths(-1)
        For Each r In {({"2", "7", "1"}), ({"2", "8", "2"}), ({"3", "9", "1"})}
            Exec("INSERT INTO MTEMPLATE_IR(TINGKATAN_USER,DESA,NDESA,KLP,NKLP,KODE,NAMA,KOLOM,BULAN,TAHUN,NOMOR) VALUES (3,'1','DESA SATU',@p0,'KLP',@p1,'FR','3',@p2,@p3,@p4)", r(0), r(1), src.Month, src.Year, r(2))
        Next
        Ui.Reset()
        LoginVillageUser()
        Dim copy = Sub() Ui.Run(Sub()
                                    F.frmTemplateIR.Show()
                                    F.frmTemplateIR.SimpleButton2.PerformClick()
                                    F.frmTemplateIR.cboBulanCopy.SelectedIndex = src.Month - 1
                                    F.frmTemplateIR.cboTahunCopy.Text = src.Year.ToString
                                    F.frmTemplateIR.cboBulanCopy2.SelectedIndex = bulan - 1
                                    F.frmTemplateIR.cboTahunCopy2.Text = tahun.ToString
                                    F.frmTemplateIR.SimpleButton3.PerformClick()
                                End Sub)
        Dim copied = Function() Scalar("SELECT GROUP_CONCAT(CONCAT_WS(',',TINGKATAN_USER,DESA,KLP,KODE,NOMOR) ORDER BY KODE SEPARATOR ';') FROM MTEMPLATE_IR WHERE BULAN=@p0 AND TAHUN=@p1", bulan, tahun)
        copy()
        Assert.Equal("3,1,2,7,1;3,1,2,8,2;3,1,3,9,1", copied())

        Exec("DELETE FROM MTEMPLATE_IR WHERE BULAN=@p0 AND TAHUN=@p1 AND KODE='8'", bulan, tahun)
        Ui.Reply(DialogResult.Yes)
        copy()
        Assert.StartsWith("Data untuk bulan ", Ui.LastMessage)
        Assert.Equal("3,1,2,7,1;3,1,2,8,2;3,1,3,9,1", copied())
        Assert.Equal(6L, Scalar("SELECT COUNT(*) FROM MTEMPLATE_IR"))
    End Sub

    ''' <summary>Two FR items in this month's template and the group's paying member ANI; Input FR Bulanan open.</summary>
    Private Function SiapkanInput() As String
        Dim k1 = AddKeterangan("INFAQ KELOMPOK"), k2 = AddKeterangan("SHODAQOH")
        Ui.Run(Sub() F.frmTemplateIR.Show())
        TambahTemplate(k1)
        TambahTemplate(k2)
        Ui.Run(Sub() F.frmTemplateIR.Close())
        Dim ani = AddJamaah("ANI", "2", "0")
        AddJamaah("BUDI TIDAK RUTIN", "2", "1")
        AddJamaah("CICI KELOMPOK LAIN", "3", "0")
        Ui.Run(Sub() F.frmInputIRBulanan.Show())
        Return ani
    End Function

    ''' <summary>Opens the focused member of Input FR Bulanan; the action gets frmPromptInputIR while it is open.</summary>
    Private Sub BukaJamaah(action As Action(Of frmPromptInputIR))
        Ui.OnDialog(Of frmPromptInputIR)(action)
        Ui.Run(Sub() Ui.DoubleClick(F.frmInputIRBulanan.GridView6))
    End Sub

    <Fact>
    Public Sub OpeningAPayingMemberMakesItsMonthFromTheTemplateOnceAndFillsThePrompt()
        Dim ani = SiapkanInput()
        Ui.Run(Sub()
                   Assert.Equal(1, F.frmInputIRBulanan.GridView6.RowCount)
                   Assert.Equal("ANI", F.frmInputIRBulanan.GridView6.GetRowCellValue(0, "NAMA"))
               End Sub)

        Dim seen As String = ""
        BukaJamaah(Sub(d)
                       seen = String.Join("|", d.txtJamaah.Text, d.txtNamaJamaah.Text, d.txtBulan.Text, d.txtTahun.Text, d.txtBulanTahun.Text, d.cboPersentase.SelectedIndex, d.GridView6.RowCount)
                       d.Close()
                   End Sub)
        Assert.Equal(String.Join("|", ani, "ANI", bulan, tahun, GetNamaBulan(bulan) & " " & tahun, 0, 2), seen)
        Dim rows = Table("SELECT * FROM TBULANAN_IR ORDER BY NOMOR").Rows.Cast(Of DataRow).ToList()
        Assert.Equal(2, rows.Count)
        Dim r = rows(1)
        Assert.Equal({"2", "3", "SHODAQOH", "0", ani, "ANI", bulan.ToString, tahun.ToString, "1", "DESA SATU", "2", "KLP DUA", Now.Month.ToString, Now.Year.ToString, Today.ToString("yyyy-MM-dd")},
                     {r("NOMOR"), r("KOLOM"), r("NAMA"), r("NILAI"), r("JAMAAH"), r("NJAMAAH"), r("BULAN"), r("TAHUN"), r("DESA"), r("NDESA"), r("KLP"), r("NKLP"), r("SETOR_BULAN"), r("SETOR_TAHUN"), CDate(r("TGL")).ToString("yyyy-MM-dd")}.Select(Function(v) v.ToString))

        BukaJamaah(Sub(d) d.Close())
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM TBULANAN_IR"))
    End Sub

    <Fact>
    Public Sub AnEditedNilaiReachesTheTableAndTheMembersTotal()
        SiapkanInput()
        BukaJamaah(Sub(d)
                       Dim g = Ui.Canvas(d.grdGrid)
                       Dim c = ColumnOf(g, "Nilai")
                       g.CurrentCell = g.Rows(0).Cells(c)
                       g.BeginEdit(True)
                       g.EditingControl.Text = "25000"
                       g.CurrentCell = g.Rows(1).Cells(c) ' Enter moves on to the next row's Nilai
                       d.cboPersentase.SelectedIndex = 4
                       d.cmdKeluar.PerformClick()
                   End Sub)
        Assert.Equal(25000.0, Scalar("SELECT NILAI FROM TBULANAN_IR WHERE NOMOR=1"))
        Assert.Equal(25000.0, CDbl(Ui.Run(Function() F.frmInputIRBulanan.GridView6.GetRowCellValue(0, "TOTAL"))))
    End Sub

    <Fact>
    Public Sub OkRefusesAnUnchosenPercentageThenStoresItForTheMembersMonth()
        Dim ani = SiapkanInput()
        Dim open As Boolean
        BukaJamaah(Sub(d)
                       d.cmdKeluar.PerformClick()
                       open = d.Visible
                       d.cboPersentase.SelectedIndex = 3
                       d.cmdKeluar.PerformClick()
                   End Sub)
        Assert.True(open)
        Assert.Equal("Pilih persentase FR dahulu.", Ui.LastMessage)
        Assert.Equal("3,3", Scalar("SELECT GROUP_CONCAT(PERSENTASE) FROM TBULANAN_IR WHERE JAMAAH=@p0", ani))

        Dim shown As Integer
        BukaJamaah(Sub(d)
                       shown = d.cboPersentase.SelectedIndex
                       d.Close()
                   End Sub)
        Assert.Equal(3, shown)
    End Sub
End Class

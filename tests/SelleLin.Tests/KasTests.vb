Imports System.Reflection

''' <summary>Kas Masuk and Kas Keluar (items M8, M9): numbered vouchers with optional detail lines.</summary>
Public Class KasTests
    Private ReadOnly Bulan As String = Now.ToString("yyyy/MM")

    Public Sub New()
        TestDb.Fresh()
        Exec("INSERT INTO MTIPE_KAS(RECNUM,NAMA) VALUES (1,'KAS KELOMPOK'),(2,'KAS DESA')")
    End Sub

    ''' <summary>Types a line where the grid stands, its new-item row's Keterangan, as a user does: Keterangan, Enter, Nilai, Enter.</summary>
    Private Shared Sub TypeLine(frm As Object, ket As String, nilai As String)
        Dim g = Ui.Canvas(frm.grdGrid)
        Assert.Equal((g.Rows.Count - 1) & ",1", g.CurrentCell.RowIndex & "," & g.CurrentCell.ColumnIndex)
        For Each t In {ket, nilai}
            g.BeginEdit(True)
            g.EditingControl.Text = t
            GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(g, {Keys.Enter})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks the delete button of a line.</summary>
    Private Shared Sub DeleteLine(frm As Object, row As Integer)
        Ui.ClickCell(frm.grdGrid, 3, row)
    End Sub

    ''' <summary>A voucher without lines, saved through the form.</summary>
    Private Shared Sub NewVoucher(frm As frmKasMasuk, tipe As String, ket As String, nilai As Decimal)
        frm.cmdTambah.PerformClick()
        frm.txtTipeKas.Text = tipe
        frm.txtKeterangan.Text = ket
        frm.txtNilai.Value = nilai
        frm.cmdSimpan.PerformClick()
    End Sub

    Private Shared Function Voucher(tabel As String, noKas As String) As DataRow
        Dim t = Table("SELECT * FROM " & tabel & " WHERE NO_KAS=@p0", noKas)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0))
    End Function

    <Fact>
    Public Sub KasMasukIsSavedWithTheGroupsPlaceUnderTheNextNumberOfTheMonth()
        LoginGroupUser()
        ' Numbers of the group's last month and of another group do not count.
        Exec("INSERT INTO TKAS_MASUKA(TINGKATAN_USER,DESA,KLP,NO_KAS) VALUES (3,1,2,@p0),(3,1,3,@p1)",
             "KM-302-" & Now.AddMonths(-1).ToString("yyyy/MM") & "-000005", "KM-303-" & Bulan & "-000007")
        Ui.OnDialog(Of frmPrompt)(Sub(d)
                                      d.txtCari.Text = "DESA"
                                      d.DialogResult = DialogResult.OK
                                  End Sub)
        Ui.Run(Sub()
                   F.frmKasMasuk.Show()
                   F.frmKasMasuk.cmdTambah.PerformClick()
                   Assert.Equal("KM-302-" & Bulan & "-000001", F.frmKasMasuk.txtFaktur.Text)
                   Ui.Press(F.frmKasMasuk.txtTipeKas, Keys.F1)
                   Assert.Equal("KAS DESA", F.frmKasMasuk.txtNamaTipeKas.Text)
                   F.frmKasMasuk.txtKeterangan.Text = "Infaq"
                   F.frmKasMasuk.txtNilai.Value = 50000
                   F.frmKasMasuk.cmdSimpan.PerformClick()
                   Assert.True(F.frmKasMasuk.cmdTambah.Enabled)
                   Assert.False(F.frmKasMasuk.cmdSimpan.Enabled)
               End Sub)
        Dim r = Voucher("TKAS_MASUKA", "KM-302-" & Bulan & "-000001")
        Assert.Equal("3|1|DESA SATU|2|KLP DUA|2|KAS DESA|1|Infaq|50000|" & Now.ToString("yyyy-MM-dd"),
                     String.Join("|", r!TINGKATAN_USER, r!DESA, r!NDESA, r!KLP, r!NKLP, r!TIPE_KAS, r!NAMA, r!ADA_DETAIL, r!KETERANGAN, r!NILAI, CDate(r!TGL).ToString("yyyy-MM-dd")))

        ' F4, then Enter on Nilai saves: the next voucher of the month is one more.
        Ui.Run(Sub()
                   Ui.Press(F.frmKasMasuk, Keys.F4)
                   F.frmKasMasuk.txtTipeKas.Text = "1"
                   F.frmKasMasuk.txtKeterangan.Text = "Kotak"
                   F.frmKasMasuk.txtNilai.Value = 1500
                   Ui.Press(F.frmKasMasuk.txtNilai, Keys.Enter)
               End Sub)
        Assert.Equal(1500.0, Voucher("TKAS_MASUKA", "KM-302-" & Bulan & "-000002")!NILAI)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub KasKeluarOfAVillageUserIsNumberedForItsVillage()
        LoginVillageUser()
        ' A group's voucher of the same village does not count.
        Exec("INSERT INTO TKAS_KELUARA(TINGKATAN_USER,DESA,KLP,NO_KAS) VALUES (3,1,2,@p0)", "KK-201-" & Bulan & "-000004")
        Ui.Run(Sub()
                   F.frmKasKeluar.Show()
                   F.frmKasKeluar.cmdTambah.PerformClick()
                   F.frmKasKeluar.txtTipeKas.Text = "1"
                   F.frmKasKeluar.txtKeterangan.Text = "Listrik"
                   F.frmKasKeluar.txtNilai.Value = 75000
                   F.frmKasKeluar.cmdSimpan.PerformClick()
               End Sub)
        Assert.Empty(Ui.Messages)
        Dim r = Voucher("TKAS_KELUARA", "KK-201-" & Bulan & "-000001")
        Assert.Equal("2|1|0|Listrik|75000", String.Join("|", r!TINGKATAN_USER, r!DESA, r!KLP, r!KETERANGAN, r!NILAI))
    End Sub

    <Fact>
    Public Sub DataIsValidRefusesEachMissingFieldAndEscapeLeavesWithoutSaving()
        LoginGroupUser()
        Dim frm = Ui.Run(Function() F.frmKasMasuk)
        Dim refused = Function(tipe As String, ket As String, nilai As Decimal) As String
                          Ui.Run(Sub()
                                     frm.txtTipeKas.Text = tipe
                                     frm.txtKeterangan.Text = ket
                                     frm.txtNilai.Value = nilai
                                     frm.cmdSimpan.PerformClick()
                                 End Sub)
                          Return Ui.LastMessage
                      End Function
        Ui.Run(Sub()
                   frm.Show()
                   frm.cmdTambah.PerformClick()
               End Sub)
        Assert.Equal("Tipe Kas tidak boleh kosong.", refused("", "Infaq", 100))
        Assert.Equal("Salah pengisian di kolom Tipe Kas.", refused("9", "Infaq", 100))
        Assert.Equal("Keterangan tidak boleh kosong.", refused("1", "", 100))
        Assert.Equal("Nilai tidak boleh nol.", refused("1", "Infaq", 0))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM TKAS_MASUKA"))

        Ui.Run(Sub()
                   Ui.Press(frm, Keys.Escape)
                   Assert.True(frm.cmdTambah.Enabled)
                   Assert.Equal("", frm.txtFaktur.Text)
                   Ui.Press(frm, Keys.Escape)
                   Assert.False(frm.Visible)
               End Sub)
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM TKAS_MASUKA"))
    End Sub

    <Fact>
    Public Sub VoucherWithLinesStaysOpenForThemAndItsTotalFollowsThem()
        LoginGroupUser()
        Dim no = "KM-302-" & Bulan & "-000001"
        Dim header = Function() String.Join("|", Voucher("TKAS_MASUKA", no)!ADA_DETAIL, Voucher("TKAS_MASUKA", no)!NILAI)
        Ui.Run(Sub()
                   F.frmKasMasuk.Show()
                   F.frmKasMasuk.cmdTambah.PerformClick()
                   F.frmKasMasuk.txtTipeKas.Text = "1"
                   F.frmKasMasuk.cboAdaDetail.SelectedIndex = 0
                   F.frmKasMasuk.txtKeterangan.Text = "Pembangunan"
                   Ui.Press(F.frmKasMasuk.txtKeterangan, Keys.Enter)
                   Assert.True(F.frmKasMasuk.grdGrid.Visible)
                   Assert.True(F.frmKasMasuk.cmdSimpan.Enabled)
               End Sub)
        Assert.Equal("0|0", header())

        Ui.Run(Sub() TypeLine(F.frmKasMasuk, "Semen", "1000"))
        Ui.RunIn("id-ID", Sub() TypeLine(F.frmKasMasuk, "Pasir", "2500,5"))
        Assert.Equal("0|3500.5", header())
        Assert.Equal(3500.5D, Ui.Run(Function() F.frmKasMasuk.txtNilai.Value))

        ' The line just added is deleted with its button.
        Ui.Run(Sub() DeleteLine(F.frmKasMasuk, 0))
        Assert.Equal("Apakah anda yakin ingin data ini?", Ui.LastMessage)
        Assert.Equal("Pasir", Scalar("SELECT GROUP_CONCAT(KETERANGAN) FROM TKAS_MASUKB WHERE NO_KAS=@p0", no))
        Assert.Equal("0|2500.5", header())

        Ui.Run(Sub()
                   F.frmKasMasuk.cmdSimpan.PerformClick()
                   Assert.True(F.frmKasMasuk.cmdTambah.Enabled)
                   Assert.Equal(2500.5D, F.frmKasMasuk.txtNilai.Value)
               End Sub)
        Assert.Equal("0|2500.5", header())
    End Sub

    <Fact>
    Public Sub KasKeluarDeletingItsLastLineLeavesATotalOfNought()
        LoginGroupUser()
        Dim no = "KK-302-" & Bulan & "-000001"
        Ui.Run(Sub()
                   F.frmKasKeluar.Show()
                   F.frmKasKeluar.cmdTambah.PerformClick()
                   F.frmKasKeluar.txtTipeKas.Text = "2"
                   F.frmKasKeluar.cboAdaDetail.SelectedIndex = 0
                   F.frmKasKeluar.txtKeterangan.Text = "Konsumsi"
                   F.frmKasKeluar.cmdSimpan.PerformClick()
               End Sub)
        Ui.RunIn("id-ID", Sub() TypeLine(F.frmKasKeluar, "Snack", "1000,5"))
        Assert.Equal(1000.5, Voucher("TKAS_KELUARA", no)!NILAI)

        Ui.Run(Sub() DeleteLine(F.frmKasKeluar, 0))
        Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM TKAS_KELUARB"))
        Assert.Equal(0.0, Voucher("TKAS_KELUARA", no)!NILAI)
        Assert.Equal(0D, Ui.Run(Function() F.frmKasKeluar.txtNilai.Value))
        Assert.Equal({"Apakah anda yakin ingin data ini?"}, Ui.Messages)
    End Sub

    <Fact>
    Public Sub VoucherFoundThroughTabelIsEditedAndDeletedAfterTwoYes()
        LoginGroupUser()
        Dim no = "KM-302-" & Bulan & "-000001"
        Ui.OnDialog(Of frmPrompt)(Sub(d)
                                      d.txtCari.Text = "Infaq"
                                      d.DialogResult = DialogResult.OK
                                  End Sub)
        Ui.Run(Sub()
                   F.frmKasMasuk.Show()
                   NewVoucher(F.frmKasMasuk, "1", "Infaq", 50000)
                   NewVoucher(F.frmKasMasuk, "2", "Zakat", 20000)
                   F.frmKasMasuk.cmdTabel.PerformClick()
                   Assert.Equal(no, F.frmKasMasuk.txtFaktur.Text)
                   Assert.Equal("KAS KELOMPOK", F.frmKasMasuk.txtNamaTipeKas.Text)
                   Assert.Equal(50000D, F.frmKasMasuk.txtNilai.Value)

                   F.frmKasMasuk.cmdUbah.PerformClick()
                   Assert.True(F.frmKasMasuk.txtTipeKas.Properties.ReadOnly)
                   F.frmKasMasuk.dtTgl.DateTime = Now.Date
                   F.frmKasMasuk.txtKeterangan.Text = "Infaq Jumat"
                   F.frmKasMasuk.txtNilai.Value = 60000
                   F.frmKasMasuk.cmdSimpan.PerformClick()
               End Sub)
        Dim r = Voucher("TKAS_MASUKA", no)
        Assert.Equal("1|Infaq Jumat|60000|" & Now.Date.ToString("s"), String.Join("|", r!TIPE_KAS, r!KETERANGAN, r!NILAI, CDate(r!TGL).ToString("s")))
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM TKAS_MASUKA"))

        Ui.Reply(DialogResult.Yes)
        Ui.Reply(DialogResult.No)
        Ui.Run(Sub() F.frmKasMasuk.cmdHapus.PerformClick())
        Assert.Equal({"No Kas '" & no & "' akan di hapus?", "Anda yakin ingin menghapus data di atas?"}, Ui.Messages)
        Assert.NotNull(Voucher("TKAS_MASUKA", no))

        Ui.Reply(DialogResult.Yes)
        Ui.Reply(DialogResult.Yes)
        Ui.Run(Sub()
                   F.frmKasMasuk.cmdHapus.PerformClick()
                   Assert.Equal("", F.frmKasMasuk.txtFaktur.Text)
                   Assert.True(F.frmKasMasuk.cmdTambah.Enabled)
               End Sub)
        Assert.Null(Voucher("TKAS_MASUKA", no))
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM TKAS_MASUKA"))
    End Sub
End Class

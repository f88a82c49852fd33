''' <summary>Data Jama'ah: the list of frmMJamaah with its filters, and adding, editing and deleting members.</summary>
Public Class JamaahTests
    Public Sub New()
        TestDb.Fresh()
        Exec("INSERT INTO MDESA(NAMA) VALUES ('DESA SATU'),('DESA DUA')")
        Exec("INSERT INTO MKELOMPOK(DESA,NDESA,NAMA) VALUES (1,'DESA SATU','KLP SATU'),(1,'DESA SATU','KLP DUA'),(2,'DESA DUA','KLP TIGA')")
    End Sub

    ''' <summary>A member row as the input dialog writes it (RECNUM counts from 1 after TestDb.Fresh).</summary>
    Private Sub Member(nama As String, nikah As String, keluarga As String, kepala As String, umur As Integer, Optional ndesa As String = "DESA SATU", Optional nklp As String = "KLP DUA")
        Exec("INSERT INTO MJAMAAH(DESA,NDESA,KLP,NKLP,NAMA,DAPUKAN,TEMPAT_LAHIR,TGL_LAHIR,JENIS_KELAMIN,GOL_DARAH,STATUS_PERNIKAHAN,STATUS_KELUARGA,KEPALA_KELUARGA,PERAN_KELUARGA,MUBALEGH,STATUS_PENDIDIKAN,KEAHLIAN,PEKERJAAN,INFAK_RUTIN) " &
             "VALUES ('1',@p0,'2',@p1,@p2,'0','BOGOR',CURDATE() - INTERVAL @p3 YEAR,'0','0',@p4,@p5,@p6,'3','1','0','','','0')", ndesa, nklp, nama, umur, nikah, keluarga, kepala)
    End Sub

    ''' <summary>The list's rows in order, as "NAMA=" & the column asked for.</summary>
    Private Function Listed(Optional column As String = "NAMA") As List(Of String)
        Return Ui.Run(Function()
                          Dim v = F.frmMJamaah.GridView6
                          Return Enumerable.Range(0, 100).TakeWhile(Function(h) v.IsDataRow(h)).Select(Function(h) v.GetRowCellValue(h, "NAMA").ToString & "=" & v.GetRowCellValue(h, column).ToString).ToList()
                      End Function)
    End Function

    ''' <summary>Focuses the member's row in the list.</summary>
    Private Sub Focus(nama As String)
        Dim v = F.frmMJamaah.GridView6
        v.FocusedRowHandle = Enumerable.Range(0, 100).First(Function(h) CStr(v.GetRowCellValue(h, "NAMA")) = nama)
    End Sub

    <Fact>
    Public Sub TambahAddsAHeadAndAFamilyMemberPickedThroughThePromptWithTheLoginsPlace()
        LoginGroupUser()
        Ui.OnDialog(Of frmMJamaahInput)(Sub(d)
                                         d.txtNama.Text = "AHMAD"
                                         d.SimpleButton1.PerformClick()
                                         d.txtNama.Text = "SITI"
                                         d.cboStatusKeluarga.SelectedIndex = 1
                                         d.cboPeranKeluarga.SelectedIndex = 5
                                         Ui.OnDialog(Of frmPrompt)(Sub(p) p.DialogResult = DialogResult.OK)
                                         Ui.Press(d.txtKodeKepalaKeluarga, Keys.Enter)
                                         Assert.Equal("AHMAD", d.txtNamaKepalaKeluarga.Text)
                                         d.SimpleButton1.PerformClick()
                                         Assert.True(d.Visible)
                                         d.cmdKeluar.PerformClick()
                                     End Sub)
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                F.frmMJamaah.cmdTambah.PerformClick()
            End Sub)

        Dim rows = Table("SELECT RECNUM,NAMA,DESA,NDESA,KLP,NKLP,STATUS_KELUARGA,KEPALA_KELUARGA,PERAN_KELUARGA FROM MJAMAAH ORDER BY RECNUM").Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal({"1", "AHMAD", "1", "DESA SATU", "2", "KLP DUA", "0", "1", "3"}, rows(0).ItemArray.Select(Function(x) x.ToString))
        Assert.Equal({"2", "SITI", "1", "DESA SATU", "2", "KLP DUA", "1", "1", "5"}, rows(1).ItemArray.Select(Function(x) x.ToString))
        Assert.Equal({"AHMAD=Kepala Keluarga", "SITI=Anggota Keluarga"}, Listed("STATUS_KELUARGA"))
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub SimpanRefusesAnEmptyNameAnExistingNameAndAMemberWithoutAKnownHead()
        LoginGroupUser()
        Ui.OnDialog(Of frmMJamaahInput)(Sub(d)
                                         d.SimpleButton1.PerformClick()
                                         d.txtNama.Text = "AHMAD"
                                         d.SimpleButton1.PerformClick()
                                         d.txtNama.Text = "AHMAD"
                                         d.SimpleButton1.PerformClick()
                                         d.txtNama.Text = "SITI"
                                         d.cboStatusKeluarga.SelectedIndex = 1
                                         d.SimpleButton1.PerformClick()
                                         d.txtKodeKepalaKeluarga.Text = "99"
                                         d.SimpleButton1.PerformClick()
                                         d.cmdKeluar.PerformClick()
                                     End Sub)
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                F.frmMJamaah.cmdTambah.PerformClick()
            End Sub)

        Assert.Equal({"Nama Lengkap tidak boleh kosong.", "Nama sudah ada.", "Pilih Kepala Keluarga dahulu.", "Kode Kepala Keluarga tidak valid, harap pilih kembali Kode Kepala Keluarga."}, Ui.Messages)
        Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM MJAMAAH"))
    End Sub

    <Fact>
    Public Sub DoubleClickLoadsTheMemberWithItsNameReadOnlyAndSavingChangesTheRowAndClosesTheDialog()
        Member("AHMAD", "0", "0", "1", 40)
        Member("SITI", "0", "1", "1", 35)
        LoginGroupUser()
        Dim loaded = ""
        Ui.OnDialog(Of frmMJamaahInput)(Sub(d)
                                         loaded = d.txtRecnum.Text & " " & d.txtNama.Text & " " & d.txtNama.Properties.ReadOnly & " " & d.txtKodeKepalaKeluarga.Text & " " & d.txtTempatLahir.Text
                                         d.txtProfesi.Text = "GURU"
                                         d.cboStatusPernikahan.SelectedIndex = 2
                                         d.SimpleButton1.PerformClick()
                                         Assert.False(d.Visible)
                                     End Sub)
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                Focus("SITI")
                Ui.DoubleClick(F.frmMJamaah.GridView6)
            End Sub)

        Assert.Equal("2 SITI True 1 BOGOR", loaded)
        Assert.Equal("SITI|GURU|2|1|1|DESA SATU", String.Join("|", Table("SELECT NAMA,PEKERJAAN,STATUS_PERNIKAHAN,STATUS_KELUARGA,KEPALA_KELUARGA,NDESA FROM MJAMAAH WHERE RECNUM=2").Rows(0).ItemArray))
        Assert.Equal({"AHMAD=Menikah", "SITI=Janda"}, Listed("STATUS_PERNIKAHAN"))
    End Sub

    <Fact>
    Public Sub StatusKeluargaIsLockedForAHeadWithFamilyAndFreeForTheHeadWithoutFamilyOpenedAfterIt()
        Member("AHMAD", "0", "0", "1", 40)
        Member("SITI", "0", "1", "1", 35)
        Member("BUDI", "0", "0", "3", 50)
        LoginGroupUser()
        Dim locked As New List(Of Boolean)
        Ui.OnDialog(Of frmMJamaahInput)(Sub(d)
                                         locked.Add(d.cboStatusKeluarga.Properties.ReadOnly)
                                         d.cmdKeluar.PerformClick()
                                     End Sub)
        Ui.OnDialog(Of frmMJamaahInput)(Sub(d)
                                         locked.Add(d.cboStatusKeluarga.Properties.ReadOnly)
                                         d.cboStatusKeluarga.SelectedIndex = 1
                                         d.txtKodeKepalaKeluarga.Text = "1"
                                         d.SimpleButton1.PerformClick()
                                     End Sub)
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                Focus("AHMAD")
                Ui.DoubleClick(F.frmMJamaah.GridView6)
                Focus("BUDI")
                Ui.DoubleClick(F.frmMJamaah.GridView6)
            End Sub)

        Assert.Equal({True, False}, locked)
        Assert.Equal("1|1", String.Join("|", Table("SELECT STATUS_KELUARGA,KEPALA_KELUARGA FROM MJAMAAH WHERE RECNUM=3").Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub HapusIsRefusedForAMemberUsedInMonthlyFrAndForAHeadWithFamily()
        Member("AHMAD", "0", "0", "1", 40)
        Member("SITI", "0", "1", "1", 35)
        Exec("INSERT INTO TBULANAN_IR(BULAN,TAHUN,JAMAAH,NJAMAAH,NILAI) VALUES (1,2026,'2','SITI',5000)")
        LoginGroupUser()
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                Focus("SITI")
                F.frmMJamaah.cmdHapus.PerformClick()
                Focus("AHMAD")
                F.frmMJamaah.cmdHapus.PerformClick()
            End Sub)

        Assert.Equal({"Anda yakin ingin menghapus data di atas?", "Tidak bisa hapus karena Nama Jama'ah sudah digunakan di Input FR Bulanan.",
                      "Anda yakin ingin menghapus data di atas?", "Tidak bisa hapus karena masih memiliki Anggota Keluarga."}, Ui.Messages)
        Assert.Equal(2L, Scalar("SELECT COUNT(*) FROM MJAMAAH"))
    End Sub

    <Fact>
    Public Sub HapusOrF6DeletesAHeadWithoutFamilyOnlyWhenAnsweredYes()
        Member("AHMAD", "0", "0", "1", 40)
        Member("SITI", "0", "1", "1", 35)
        Member("BUDI", "0", "0", "3", 50)
        LoginGroupUser()
        Ui.Reply(DialogResult.No)
        Ui.Run(Sub()
                F.frmMJamaah.Show()
                Focus("BUDI")
                Ui.Press(F.frmMJamaah, Keys.F6)
            End Sub)
        Assert.Equal(3L, Scalar("SELECT COUNT(*) FROM MJAMAAH"))

        Ui.Run(Sub() F.frmMJamaah.cmdHapus.PerformClick())
        Assert.Equal("AHMAD,SITI", Scalar("SELECT GROUP_CONCAT(NAMA ORDER BY RECNUM) FROM MJAMAAH"))
        Assert.Equal({"AHMAD=1", "SITI=2"}, Listed("RECNUM"))
    End Sub

    <Fact>
    Public Sub AListThatCannotBeReadIsToldAndDoubleClickOrHapusWithoutARowDoNothing()
        LoginGroupUser()
        Exec("DROP FUNCTION GET_KATEGORI")
        Try
            Ui.Run(Sub() F.frmMJamaah.Show())
        Finally
            Ui.Run(Sub() CheckDatabase())
        End Try
        Assert.Contains(Ui.Messages, Function(m) m.Contains("GET_KATEGORI does not exist"))
        Ui.Messages.Clear()
        Ui.Run(Sub()
                Ui.DoubleClick(F.frmMJamaah.GridView6)
                F.frmMJamaah.cmdHapus.PerformClick()
            End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub TheListShowsEveryMemberToTheAdministratorAndFiltersByVillageThenGroup()
        Member("AHMAD", "0", "0", "1", 40)
        Member("BUDI", "0", "0", "2", 50, "DESA SATU", "KLP SATU")
        Member("HASAN", "1", "0", "1234", 20, "DESA DUA", "KLP TIGA")
        Login("administrator", TestDb.AdminPassword)
        Ui.Run(Sub() F.frmMJamaah.Show())
        Assert.Equal({"AHMAD=00001", "BUDI=00002", "HASAN=01234"}, Listed("KEPALA_KELUARGA"))

        Ui.Run(Sub() F.frmMJamaah.cboDesa.Text = "DESA SATU")
        Assert.Equal({"AHMAD=KLP DUA", "BUDI=KLP SATU"}, Listed("NKLP"))
        Assert.Equal({"- Semua Kelompok -", "KLP DUA", "KLP SATU"}, Ui.Run(Function() F.frmMJamaah.cboKelompok.Properties.Items.Select(Function(i) i.Description).ToList()))

        Ui.Run(Sub() F.frmMJamaah.cboKelompok.Text = "KLP SATU")
        Assert.Equal({"BUDI=50"}, Listed("UMUR"))
    End Sub

    <Fact>
    Public Sub AVillageUserIsFixedToItsVillageAndAGroupUserToItsGroup()
        Member("AHMAD", "0", "0", "1", 40)
        Member("BUDI", "0", "0", "2", 50, "DESA SATU", "KLP SATU")
        Member("HASAN", "1", "0", "3", 20, "DESA DUA", "KLP TIGA")
        LoginVillageUser()
        Ui.Run(Sub() F.frmMJamaah.Show())
        Assert.Equal({"AHMAD", "BUDI"}, Listed("NDESA").Select(Function(s) s.Split("="c)(0)))
        Assert.True(Ui.Run(Function() F.frmMJamaah.cboDesa.Properties.ReadOnly AndAlso Not F.frmMJamaah.cboKelompok.Properties.ReadOnly))

        Ui.Reset()
        LoginGroupUser()
        Ui.Run(Sub() F.frmMJamaah.Show())
        Assert.Equal({"AHMAD=KLP DUA"}, Listed("NKLP"))
        Assert.Equal("DESA SATU/KLP DUA/True/True", Ui.Run(Function() F.frmMJamaah.cboDesa.Text & "/" & F.frmMJamaah.cboKelompok.Text & "/" & F.frmMJamaah.cboDesa.Properties.ReadOnly & "/" & F.frmMJamaah.cboKelompok.Properties.ReadOnly))
    End Sub

    <Fact>
    Public Sub TheListShowsTheCategoryOfTheAgeForSingleMembersAndOrangTuaForMarriedWidowedAndDivorced()
        Member("A", "1", "0", "1", 2)
        Member("B", "1", "0", "2", 3)
        Member("C", "1", "0", "3", 11)
        Member("D", "1", "0", "4", 17)
        Member("E", "1", "0", "5", 18)
        Member("F", "1", "0", "6", 29)
        Member("G", "1", "0", "7", 30)
        Member("H", "0", "0", "8", 19)
        Member("I", "2", "0", "9", 12)
        Member("J", "3", "0", "10", 25)
        LoginGroupUser()
        Ui.Run(Sub() F.frmMJamaah.Show())
        Assert.Equal({"A=USIA DINI", "B=PAUD", "C=CABE RAWIT", "D=REMAJA", "E=PRA NIKAH 1", "F=PRA NIKAH 4", "G=USIA NIKAH", "H=ORANG TUA", "I=ORANG TUA", "J=ORANG TUA"},
                     Listed("KATEGORI").OrderBy(Function(s) s))
    End Sub
End Class

''' <summary>The start: login, remembered user, CheckDatabase and the menu rights of ReadSecurity.</summary>
Public Class StartTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

    <Fact>
    Public Sub AdministratorReachesMainWindowAndWrongPasswordIsRefused()
        Login("administrator", "salah")
        Assert.Equal("Password salah", Ui.LastMessage)
        Assert.True(Ui.Run(Function() F.frmLogin.Visible))

        Ui.Run(Sub()
                   F.frmLogin.PasswordTextBox.Text = TestDb.AdminPassword
                   F.frmLogin.OK.PerformClick()
               End Sub)
        Assert.True(Ui.Run(Function() F.Form1.Visible))
        Assert.Equal("Administrator", sUserName)
        Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Always, Ui.Run(Function() F.Form1.barHapusData.Visibility))
    End Sub

    <Fact>
    Public Sub LoginUserTakesItsPlaceIntoTheGlobalsAndUnknownUserIsRefused()
        Login("NOBODY", "x")
        Assert.Equal("User salah", Ui.LastMessage)

        AddUser("BUDI", "rahasia", "KASIR", 3, "4", "DESA EMPAT", "7", "KLP TUJUH")
        Ui.Run(Sub()
                   F.frmLogin.UsernameTextBox.Text = "BUDI"
                   F.frmLogin.PasswordTextBox.Text = "rahasia"
                   F.frmLogin.OK.PerformClick()
               End Sub)
        Assert.True(Ui.Run(Function() F.Form1.Visible))
        Assert.Equal("BUDI", sUserName)
        Assert.Equal("KASIR", sLevelUser)
        Assert.Equal("4", sLOGIN_DESA)
        Assert.Equal("KLP TUJUH", sLOGIN_NKLP)
        Assert.Equal(3, iTingkatUser)
    End Sub

    <Fact>
    Public Sub RememberMeFillsTheUserNameOnTheNextStart()
        Ui.Run(Sub()
                   F.frmLogin.Show()
                   F.frmLogin.chkRemember.Checked = True
                   F.frmLogin.UsernameTextBox.Text = "administrator"
                   F.frmLogin.PasswordTextBox.Text = TestDb.AdminPassword
                   F.frmLogin.OK.PerformClick()
               End Sub)
        Ui.Reset()
        Ui.Run(Sub() F.frmLogin.Show())
        Assert.Equal("administrator", Ui.Run(Function() F.frmLogin.UsernameTextBox.Text))
        Assert.True(Ui.Run(Function() F.frmLogin.chkRemember.Checked))
    End Sub

    <Fact>
    Public Sub CheckDatabaseMakesEveryTableOnAnEmptyDatabaseAndASecondRunChangesNothing()
        Dim state = Function() String.Join(";", Table("SELECT TABLE_NAME, TABLE_ROWS FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0 ORDER BY TABLE_NAME", TestDb.Name2).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString & "=" & Table("CHECKSUM TABLE `" & r(0).ToString & "`").Rows(0)(1).ToString))
        Ui.Run(Sub()
                   SaveConnection(TestDb.Name2)
                   CONNECTION_STRING = frmConnectDB.SavedConnectionString()
                   For Each r As DataRow In Table("SELECT TABLE_NAME, TABLE_TYPE FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0", TestDb.Name2).Rows
                       Exec(If(r(1).ToString = "VIEW", "DROP VIEW `", "DROP TABLE `") & r(0).ToString & "`")
                   Next
                   CheckDatabase()
               End Sub)
        Dim tables = Table("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0", TestDb.Name2).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString.ToUpper).ToList()
        For Each t In {"MJAMAAH", "MKETERANGAN_IR", "MTEMPLATE_IR", "TBULANAN_IR", "MTIPE_KAS", "TKAS_MASUKA", "TKAS_MASUKB", "TKAS_KELUARA", "TKAS_KELUARB", "TSETORAN_KU2", "TSETORAN_KU3", "MDESA", "MKELOMPOK", "MTENDER_DESA", "MDAFTAR_SETORAN", "MLOGIN", "MLEVEL", "LMUTASI_KAS", "QRY_KAS_MASUK", "QRY_KAS_KELUAR"}
            Assert.Contains(t, tables)
        Next
        Exec("INSERT INTO MLOGIN(UID,PASS,LVL,TINGKATAN_USER) VALUES ('A','B','C',3)")
        Exec("INSERT INTO MJAMAAH(NAMA,STATUS_PERNIKAHAN) VALUES ('X','1')")
        Dim before = state()
        Ui.Run(Sub() CheckDatabase())
        Assert.Equal(before, state())
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub ReadSecurityShowsOnlyTheLevelsMenusAndHidesEmptyGroups()
        AddUser("SITI", "s", "OPERATOR", 3, "1", "DESA SATU", "2", "KLP DUA")
        Exec("INSERT INTO MLEVEL(LVL,ID_MENU,NAMA_MENU,TAMPIL,TAMBAH,UBAH,HAPUS,CETAK) VALUES ('OPERATOR','M1','DATA JAMAAH','1','1','1','1','1')")
        Login("SITI", "s")
        Ui.Run(Sub()
                   Assert.True(F.Form1.Visible)
                   Assert.NotEqual(DevExpress.XtraBars.BarItemVisibility.Never, F.Form1.M1.Visibility)
                   For Each item In {F.Form1.M2, F.Form1.M3, F.Form1.M4, F.Form1.M5, F.Form1.M6, F.Form1.M8, F.Form1.M9, F.Form1.L1, F.Form1.L2, F.Form1.L3, F.Form1.U1, F.Form1.barHapusData}
                       Assert.Equal(DevExpress.XtraBars.BarItemVisibility.Never, item.Visibility)
                   Next
                   Assert.True(F.Form1.FR_MASTER.Visible)
                   Assert.False(F.Form1.FR_INPUT_DATA.Visible)
                   Assert.False(F.Form1.FR_KAS.Visible)
                   Assert.False(F.Form1.UTILITI_SYSTEM.Visible)
               End Sub)
    End Sub
End Class

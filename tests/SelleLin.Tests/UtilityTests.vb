''' <summary>Hapus Data, and the change of connection from the login and from the main window.</summary>
Public Class UtilityTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

    <Fact>
    Public Sub TickingJamaahEmptiesItAndTheTablesItTicksButLeavesCashTypes()
        Exec("INSERT INTO MJAMAAH(NAMA) VALUES ('A')")
        Exec("INSERT INTO MKETERANGAN_IR(NAMA) VALUES ('B')")
        Exec("INSERT INTO MTEMPLATE_IR(NAMA) VALUES ('C')")
        Exec("INSERT INTO TBULANAN_IR(NAMA) VALUES ('D')")
        Exec("INSERT INTO TSETORAN_KU2(NAMA) VALUES ('E')")
        Exec("INSERT INTO MTIPE_KAS(NAMA) VALUES ('KAS')")
        Exec("INSERT INTO TKAS_MASUKA(NO_KAS) VALUES ('KM')")
        Ui.Run(Sub()
                   F.frmHapusData.Show()
                   F.frmHapusData.CheckEdit1.Checked = True
                   Assert.False(F.frmHapusData.CheckEdit6.Checked)
                   F.frmHapusData.cmdUbah.PerformClick()
               End Sub)
        Assert.Equal("Data berhasil dihapus.", Ui.LastMessage)
        For Each t In {"MJAMAAH", "MKETERANGAN_IR", "MTEMPLATE_IR", "TBULANAN_IR", "TSETORAN_KU2"}
            Assert.Equal(0L, CLng(Scalar("SELECT COUNT(*) FROM " & t)))
        Next
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM MTIPE_KAS")))
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM TKAS_MASUKA")))
    End Sub

    ''' <summary>Fills the connect dialog with the second, empty test database and presses OK.</summary>
    Private Sub ConnectToSecondDatabase()
        For Each r As DataRow In Table("SELECT TABLE_NAME, TABLE_TYPE FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0", TestDb.Name2).Rows
            Exec(If(r(1).ToString = "VIEW", "DROP VIEW `", "DROP TABLE `") & TestDb.Name2 & "`.`" & r(0).ToString & "`")
        Next
        Ui.OnDialog(Of frmConnectDB)(Sub(d)
                                         d.txtDatabase.Text = TestDb.Name2
                                         d.cmdOK.PerformClick()
                                     End Sub)
    End Sub

    <Fact>
    Public Sub ResetConnectionFromTheLoginLeadsToALoginOnTheNewDatabaseWithItsTables()
        ConnectToSecondDatabase()
        Ui.Run(Sub()
                   F.frmLogin.Show()
                   F.frmLogin.SimpleButton1.PerformClick()
               End Sub)
        Assert.Equal(TestDb.Name2, GetSetting(sID, "Database", "Database", ""))
        Assert.Contains("Database=" & TestDb.Name2 & ";", CONNECTION_STRING)
        Assert.Equal(1L, CLng(Scalar("SELECT COUNT(*) FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0 AND TABLE_NAME='MLOGIN'", TestDb.Name2)))
        Assert.True(Ui.Run(Function() F.frmLogin.Visible))

        Login("administrator", TestDb.AdminPassword)
        Assert.True(Ui.Run(Function() F.Form1.Visible))
    End Sub

    <Fact>
    Public Sub KoneksiDatabaseFromTheMainWindowClosesItForANewLogin()
        Login("administrator", TestDb.AdminPassword)
        ConnectToSecondDatabase()
        Ui.Run(Sub()
                   ClickRibbonItem(F.Form1.RibbonControl1, F.Form1.U1.Caption)
               End Sub)
        Assert.Equal(TestDb.Name2, GetSetting(sID, "Database", "Database", ""))
        Assert.True(Ui.Run(Function() F.frmLogin.Visible))
        Assert.False(Ui.Run(Function() Application.OpenForms.OfType(Of Form1).Any()))
    End Sub

    ''' <summary>Clicks the ribbon's button of an item.</summary>
    Private Sub ClickRibbonItem(parent As Control, caption As String)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Text = caption Then
                Ui.Click(c)
                Return
            End If
            ClickRibbonItem(c, caption)
        Next
    End Sub
End Class

Imports MySql.Data.MySqlClient

''' <summary>
''' The test database: saved as the connect dialog saves it, tables made by the program's CheckDatabase,
''' emptied before each test. run-tests.sh makes the database and its user.
''' </summary>
Public Module TestDb
    Public ReadOnly Name As String = Setting("SELLE_DB", "selle_test")
    Public ReadOnly Name2 As String = Setting("SELLE_DB2", "selle_test2")
    Public ReadOnly User As String = Setting("SELLE_DB_USER", "selle_test")
    Public ReadOnly Password As String = Setting("SELLE_DB_PASS", "selle_test")
    Public Const AdminPassword As String = "ADMIN_PASSWORD_PLACEHOLDER"
    Private checkedDb As String = ""

    Private Function Setting(key As String, fallback As String) As String
        Dim v = Environment.GetEnvironmentVariable(key)
        Return If(String.IsNullOrEmpty(v), fallback, v)
    End Function

    ''' <summary>Saves the connection to the database as frmConnectDB does.</summary>
    Public Sub SaveConnection(db As String)
        SaveSetting(sID, "Database", "Server", "127.0.0.1")
        SaveSetting(sID, "Database", "Port", "3306")
        SaveSetting(sID, "Database", "Database", db)
        SaveSetting(sID, "Database", "User", User)
        SaveSetting(sID, "Database", "Password", Encrypt_Word(Password))
    End Sub

    ''' <summary>Closes all forms, connects to the test database, lets CheckDatabase make it once, then empties every table.</summary>
    Public Sub Fresh()
        Ui.Reset()
        Ui.Run(Sub()
                   SaveConnection(Name)
                   CONNECTION_STRING = frmConnectDB.SavedConnectionString()
                   If checkedDb <> Name Then CheckDatabase() : checkedDb = Name
                   For Each r As DataRow In Table("SELECT TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA=@p0 AND TABLE_TYPE='BASE TABLE'", Name).Rows
                       Exec("TRUNCATE TABLE `" & r(0).ToString & "`")
                   Next
               End Sub)
    End Sub

    Private Function Command(sql As String, args As Object()) As MySqlCommand
        Dim cn As New MySqlConnection(CONNECTION_STRING)
        cn.Open()
        Dim cmd As New MySqlCommand(sql, cn)
        For i As Integer = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return cmd
    End Function

    Public Sub Exec(sql As String, ParamArray args As Object())
        Using cmd = Command(sql, args)
            cmd.ExecuteNonQuery()
            cmd.Connection.Close()
        End Using
    End Sub

    Public Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using cmd = Command(sql, args)
            Dim v = cmd.ExecuteScalar()
            cmd.Connection.Close()
            Return v
        End Using
    End Function

    Public Function Table(sql As String, ParamArray args As Object()) As DataTable
        Using cmd = Command(sql, args)
            Dim dt As New DataTable
            dt.Load(cmd.ExecuteReader())
            cmd.Connection.Close()
            Return dt
        End Using
    End Function

    ''' <summary>A login of MLOGIN with its level (LVL), its tier (TINGKATAN_USER: 2 village, 3 group) and place.</summary>
    Public Sub AddUser(uid As String, pass As String, lvl As String, tingkat As Integer, desa As String, ndesa As String, klp As String, nklp As String)
        Exec("INSERT INTO MLOGIN(UID,PASS,LVL,DAERAH,DESA,NDESA,KLP,NKLP,TINGKATAN_USER) VALUES (@p0,@p1,@p2,'BOGOR TIMUR',@p3,@p4,@p5,@p6,@p7)", uid, pass, lvl, desa, ndesa, klp, nklp, tingkat)
    End Sub

    ''' <summary>Logs in through frmLogin as a user would, on the UI thread.</summary>
    Public Sub Login(uid As String, pass As String)
        Ui.Run(Sub()
                   F.frmLogin.Show()
                   F.frmLogin.UsernameTextBox.Text = uid
                   F.frmLogin.PasswordTextBox.Text = pass
                   F.frmLogin.OK.PerformClick()
               End Sub)
    End Sub

    ''' <summary>A group-level user (TINGKATAN_USER 3) of village 1 / group 2, logged in, with every menu shown.</summary>
    Public Sub LoginGroupUser()
        AddUser("KLP", "klp", "ADMIN", 3, "1", "DESA SATU", "2", "KLP DUA")
        Login("KLP", "klp")
    End Sub

    ''' <summary>A village-level user (TINGKATAN_USER 2) of village 1, logged in.</summary>
    Public Sub LoginVillageUser()
        AddUser("DESA", "desa", "ADMIN", 2, "1", "DESA SATU", "", "")
        Login("DESA", "desa")
    End Sub
End Module

Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports System.Data.Odbc

''' <summary>
''' Shared MySQL data-access helpers, per-level menu security, schema setup and upgrade, voucher
''' numbering and saving, and DevExpress report display for the application. GetDataSet_MULTI,
''' bValidFieldValue_MULTI and ExecuteSQL_MULTI each open the shared CN_MULTI through OpenDB_MULTI,
''' run one command and close it in Finally, so two of these calls must not be in flight at once.
''' GetFieldValue_MULTI and GetPermission build on GetDataSet_MULTI, and CheckDatabase uses
''' bValidFieldValue_MULTI and ExecuteSQL_MULTI to create missing tables, columns, a function and
''' views. Login state kept in module fields (CONNECTION_STRING, sLevelUser, iTingkatUser, sLOGIN_*)
''' is read by ReadSecurity, TambahAutoNumber and SimpanKasHeader.
''' </summary>
Module Database
    ''' <summary>
    ''' Used in two ways. CheckDatabase and spQuery pass it to GetSetting as the application name
    ''' when they look up the schema name. ShowReportRibbon uses it as the ODBC DSN that every
    ''' loaded report is pointed at.
    ''' </summary>
    Public sID As String = "PROGRAM_FR"
    ''' <summary>
    ''' Single connection shared by GetDataSet_MULTI, bValidFieldValue_MULTI and ExecuteSQL_MULTI.
    ''' OpenDB_MULTI puts a new object here on each call, and those callers close it in their
    ''' Finally blocks, so one helper must finish before the next one opens it.
    ''' </summary>
    Public CN_MULTI As MySqlConnection
    Public rsCMD As MySqlCommand
    Public rsCMD2 As MySqlCommand
    Public rsDA As MySqlDataAdapter
    Public rsDT As DataTable
    Public rsCB As MySqlCommandBuilder
    Public rsDS As New DataSet
    ''' <summary>
    ''' Connection string that CheckDatabase, spQuery, GetPermission, TambahAutoNumber and
    ''' SimpanKasHeader pass on; it is read at each call, so changing it affects the next call.
    ''' </summary>
    Public CONNECTION_STRING As String = ""
    ''' <summary>
    ''' Shared scratch buffer for SQL text. CheckDatabase, spQuery, TambahAutoNumber and
    ''' SimpanKasHeader all overwrite it, so its value only means something right after it is built.
    ''' GetFieldValue_MULTI and bValidFieldValue_MULTI declare a local of the same name instead.
    ''' </summary>
    Public sSQL As String = ""
    ''' <summary>
    ''' ReadSecurity upper-cases this and compares it with ADMINISTRATOR; that name skips every
    ''' permission check.
    ''' </summary>
    Public sUserName As String = ""
    Public sPassword As String = ""
    ''' <summary>
    ''' Level name that GetPermission matches against MLEVEL.LVL, escaped before it goes into the
    ''' WHERE text.
    ''' </summary>
    Public sLevelUser As String = ""
    Public sLOGIN_DAERAH As String = ""
    ''' <summary>
    ''' TambahAutoNumber uses the login's DESA and KLP codes to filter and prefix voucher numbers,
    ''' and SimpanKasHeader stores them on new headers. TambahAutoNumber converts them with CInt, so
    ''' they must hold whole numbers there.
    ''' </summary>
    Public sLOGIN_DESA As String = ""
    Public sLOGIN_NDESA As String = ""
    Public sLOGIN_KLP As String = ""
    Public sLOGIN_NKLP As String = ""
    ''' <summary>
    ''' Chooses the numbering scheme in TambahAutoNumber: 3 numbers by DESA and KLP, and any other
    ''' value numbers by TINGKATAN_USER and DESA. Its digits go straight into the voucher prefix.
    ''' </summary>
    Public iTingkatUser As Integer = 0
    ''' <summary>
    ''' ShowPrompt fills this with the focused grid row, one slot per grid column by index; bounds 0
    ''' to 100 give 101 slots.
    ''' </summary>
    Public sValues(100) As String
    Public sColumns(100) As String
    ''' <summary>
    ''' ShowPrompt fills this with its latest arguments just before it opens frmPrompt. Apart from
    ''' the title, this is the only way the module hands the query, table, headers and layout
    ''' settings over.
    ''' </summary>
    Public Prompts As sPrompt
    ''' <summary>
    ''' Its fields mirror ShowPrompt's parameters one for one, except the title.
    ''' </summary>
    Public Structure sPrompt
        Public sQuery As String
        Public sTable As String
        Public sHeader() As String
        Public bWhere As Boolean
        Public sOrder() As String
        Public iWidth() As Integer
        Public bVisible() As Boolean
        Public sLimit As String
        Public sCON_STRING As String
    End Structure
    ''' <summary>
    ''' Connect To Database MySql
    ''' </summary>
    ''' <param name="CON_STRING_MULTI"></param>
    ''' <returns>
    ''' Memberikan nilai TRUE Jika berhasil 
    ''' Memberikan nilai FALSE jika gagal membuat koneksi ke Database
    ''' </returns>
    Public Function OpenDB_MULTI(CON_STRING_MULTI As String, Optional bMSG As Boolean = False) As Boolean
        ' The new MySqlConnection goes into CN_MULTI before Open, so if Open throws, CN_MULTI
        ' still points at this unopened object and the callers' Finally can call Close on it. Any
        ' exception becomes False. The message box appears only when bMSG is True;
        ' bValidFieldValue_MULTI calls without it and fails silently.
        Try
            CN_MULTI = New MySqlConnection(CON_STRING_MULTI)
            CN_MULTI.Open()
            Return True
        Catch ex As Exception
            If bMSG = True Then
                MsgBox("Can't connect to Database.", MsgBoxStyle.Exclamation, "Error")
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Mengembalikan nilai berupa DataSet
    ''' </summary>
    ''' <param name="CON_STRING_MULTI">String Connection Database MySql</param>
    ''' <param name="sTable">Nama Tabel Untuk Menampung Database</param>
    ''' <returns>
    ''' Nilai Berupa DataSet
    ''' </returns>
    Public Function GetDataSet_MULTI(CON_STRING_MULTI As String, ByVal sTable As String) As DataSet
        ' Overload for a whole table: passing no query text makes the three-argument version build
        ' SELECT * FROM sTable.
        Return GetDataSet_MULTI(CON_STRING_MULTI, sTable, "")
    End Function
    Public Function GetDataSet_MULTI(CON_STRING_MULTI As String, ByVal sTable As String, ByVal sQuery As String) As DataSet
        ' Returns a DataSet holding one DataTable named sTable. It returns Nothing when the
        ' connection fails, because Exit Function leaves the default, and also when the query
        ' throws, after a message box. Callers index the result with ds.Tables(sTable), so a
        ' Nothing return makes them throw.
        Dim da As New MySqlDataAdapter
        Dim cmd As New MySqlCommand
        Dim ds As New DataSet
        Try
            If OpenDB_MULTI(CON_STRING_MULTI, True) = False Then Exit Function
            ' Renames the adapter's default result table from Table to sTable.
            ' GetFieldValue_MULTI, CheckDatabase and TambahAutoNumber look the table up under that
            ' name.
            da.TableMappings.Add("Table", sTable)
            If sQuery <> "" Then
                cmd = New MySqlCommand(sQuery, CN_MULTI)
            Else
                cmd = New MySqlCommand(String.Format("SELECT * FROM {0}", sTable), CN_MULTI)
            End If
            ' A timeout of 0 lets the query run with no time limit.
            cmd.CommandTimeout = 0
            da.SelectCommand = cmd
            ds = New DataSet(sTable)
            da.Fill(ds)
            Return ds
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        Finally
            cmd.Dispose()
            da.Dispose()
            ' Clearing the local does not affect the caller, because the Return value is taken
            ' before Finally runs. Closing CN_MULTI here makes each call stand on its own.
            ds = Nothing
            CN_MULTI.Close()
        End Try
    End Function
    ''' <summary>
    ''' Mengembalikan Nilai Pada Database MySql, Nilai Bisa String atau Long
    ''' </summary>
    ''' <param name="CON_STRING_MULTI">String Connection Database MySql</param>
    ''' <param name="sTable">Nama Tabel Untuk Menampung Database</param>
    ''' <param name="sSQLWhere">Kueri Where Pada Query</param>
    ''' <param name="sSelected">Nama Kolom Yang Ditampung</param>
    ''' <param name="sFieldSelected">Nama Kolom Yang Diambil Nilainya</param>
    ''' <returns>
    ''' Mengembalikan Nilai Berupa String Atau Long
    ''' </returns>
    Public Function GetFieldValue_MULTI(CON_STRING_MULTI As String, ByVal sTable As String, ByVal sSQLWhere As String, ByVal sSelected As String, Optional ByVal sFieldSelected As String = "") As Object
        ' Builds SELECT <sSelected> FROM <sTable> with an optional WHERE and runs it through
        ' GetDataSet_MULTI. It returns the sFieldSelected column of the first row, which is DBNull
        ' when the stored value is NULL. With no rows it returns a typed empty value: an empty
        ' string for String and DateTime columns, and 0 for any other type. For example,
        ' GetPermission's lookup returns the TAMPIL text of the matching MLEVEL row, or an empty
        ' string when none matches.
        Dim ds As New DataSet
        Dim sSQLWhereTemp As String = ""
        Dim sSQL As String = ""

        sSQLWhereTemp = sSQLWhere
        ' sFieldSelected falls back to sSelected, so it only needs its own value when sSelected is
        ' an expression or lists several columns. It must name a column of the result.
        If sFieldSelected = "" Then sFieldSelected = sSelected
        ' WHERE is added only when a condition is given; without one the query reads the whole
        ' table and the first row returned is used.
        If sSQLWhere <> "" Then sSQLWhereTemp = String.Format(" WHERE {0}", sSQLWhereTemp)
        sSQL = String.Format("SELECT " & sSelected & " FROM {0} {1}", sTable, sSQLWhereTemp)
        Try
            ds = GetDataSet_MULTI(CON_STRING_MULTI, sTable, sSQL)
            ' ds is Nothing when GetDataSet_MULTI failed, so reading Tables throws. That lands in
            ' the Catch below and returns Nothing after a second message box.
            If ds.Tables(sTable).Rows.Count > 0 Then
                Return ds.Tables(sTable).Rows(0)(sFieldSelected)
            Else
                ' The adapter fills the column schema even when no row comes back, so the type is
                ' known on an empty result.
                If ds.Tables(sTable).Columns(sFieldSelected).DataType.Name.ToString.ToUpper = "STRING" Then
                    Return ""
                ElseIf ds.Tables(sTable).Columns(sFieldSelected).DataType.Name.ToString.ToUpper = "DATETIME" Then
                    Return ""
                Else
                    Return 0
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Tells whether any row of sTable matches sQueryWhere; LIMIT 1 and the reader's HasRows mean
    ''' at most one row is read. CheckDatabase uses it against information_schema as an existence
    ''' test. A failed connection returns False with no message, which CheckDatabase reads as
    ''' "missing" and then tries to create the object.
    ''' </summary>
    Public Function bValidFieldValue_MULTI(CON_STRING_MULTI As String, ByVal sTable As String, ByVal sQueryWhere As String) As Boolean
        Dim cmd As New MySqlCommand
        Dim dr As MySqlDataReader = Nothing
        Dim sSQL As String = ""
        Try
            If OpenDB_MULTI(CON_STRING_MULTI) = False Then Exit Function
            sSQL = "SELECT * FROM " & sTable & " WHERE " & sQueryWhere & vbCrLf & _
                    " LIMIT 1"
            cmd.Connection = CN_MULTI
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sSQL
            dr = cmd.ExecuteReader()
            Return dr.HasRows

        Catch ex As Exception
            ' The error is raised again as a plain Exception carrying only the message.
            ' CheckDatabase has no handler of its own, so a query error here stops the whole check
            ' and reaches its caller.
            Throw New Exception(ex.Message)
        Finally
            ' The return value HasRows was read before Finally runs, so the reader and connection
            ' can be closed here without losing it.
            If dr IsNot Nothing Then dr.Close()
            cmd.Dispose()
            If dr IsNot Nothing Then dr.Dispose()
            CN_MULTI.Close()
        End Try
    End Function
    ''' <summary>
    ''' Mengeksekusi Kueri
    ''' </summary>
    ''' <param name="CON_STRING_MULTI">String Connection Database MySql</param>
    ''' <param name="sSQL">Kueri</param>
    Public Sub ExecuteSQL_MULTI(CON_STRING_MULTI As String, ByVal sSQL As String)
        ' Runs a statement that returns no rows, with no time limit. Errors, a failed connection
        ' included, end in a message box and are not passed on. A caller such as CheckDatabase
        ' therefore goes on to its next step after a failed CREATE or ALTER.
        Dim cmd As New MySqlCommand
        Try
            If OpenDB_MULTI(CON_STRING_MULTI, True) = False Then Exit Sub
            cmd.Connection = CN_MULTI
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sSQL
            cmd.CommandTimeout = 0
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Dispose()
            CN_MULTI.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Mengenkrip Kata
    ''' </summary>
    ''' <param name="sWord">String Yang Akan Dienkrip</param>
    ''' <returns>
    ''' Mengembalikan Nilai Berupa String
    ''' </returns>
    Public Function Encrypt_Word(ByVal sWord As String) As String
        ' Shifts each character up by 7 plus its 1-based position. For "AB", A (65) + 8 gives 73
        ' (I) and B (66) + 9 gives 75 (K), so the result is "IK". The loop count comes from the
        ' trimmed length while characters are read from the start of the untrimmed word, so only a
        ' word without surrounding spaces is encoded whole.
        Dim sCode As String = ""
        Dim i As Integer
        For i = 1 To Len(Trim(sWord))
            sCode = sCode & Chr(Asc(Mid(sWord, i, 1)) + (7 + i))
        Next
        Return sCode
    End Function
    ''' <summary>
    ''' Mendekrip Kata
    ''' </summary>
    ''' <param name="sWord">String Yang Akan Didekrip</param>
    ''' <returns>
    ''' Mengembailkan Nilai Berupa String
    ''' </returns>
    Public Function Decrypt_Word(ByVal sWord As String) As String
        ' Reverses Encrypt_Word by subtracting 7 plus the position from each character: for "IK",
        ' 73 - 8 = 65 (A) and 75 - 9 = 66 (B). It loops over the full length with no trimming and
        ' gives one output character per input character.
        Dim sCode As String = ""
        Dim i As Integer
        For i = 1 To Len(sWord)
            sCode = sCode & Chr(Asc(Mid(sWord, i, 1)) - (7 + i))
        Next
        Return sCode
    End Function
    Public Function DefaultPrinterName() As String
        ' A new PrinterSettings starts on the system default printer, so PrinterName is that
        ' printer's name. Any error while reading it gives an empty string.
        Dim P As New System.Drawing.Printing.PrinterSettings
        Try
            Return P.PrinterName
        Catch ex As Exception
            Return ""
        Finally
            P = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Menampilkan Report Mode Print Preview Ribbon Style
    ''' </summary>
    ''' <param name="sReportPath">Path Report</param>
    ''' <param name="sFilter">Filter Report</param>
    ''' <param name="sFormulaName">Formula Variable Report</param>
    ''' <param name="sFormulaValue">Nilai Formula Variabel Report</param>
    ''' <param name="sTitle">Title Report</param>
    ''' <param name="bPrintDirect">Langsung print tanpa print preview</param>
    Public Sub ShowReportRibbon(ByVal sReportPath As String, ByVal sFilter As String, ByVal sFormulaName() As String, sFormulaValue() As String, sTitle As String, bPrintDirect As Boolean, Optional bAdaDetil As Boolean = True)
        ' Loads an XtraReport layout from a file, points its ODBC source at the DSN named by sID,
        ' and applies the filter and label texts. It then either prints at once or renders into
        ' frmReportRibbon's print control. The progress form is closed on both the success and the
        ' error path. Any failure, such as a missing file or a layout with no ODBC adapter, ends
        ' in a message box.
        Dim rpt As XtraReport
        Dim da As OdbcDataAdapter
        Dim build As OdbcConnectionStringBuilder
        Dim s As String

        Try
            frmProgress2.Show()
            frmReportRibbon.Text = sTitle
            rpt = New XtraReport

            ' Load the report layout from a file.
            rpt.LoadLayout(sReportPath)
            ' The layout must carry an OdbcDataAdapter with a select command. Its stored
            ' connection string is read only to seed the builder.
            da = rpt.DataAdapter
            s = da.SelectCommand.Connection.ConnectionString
            build = New OdbcConnectionStringBuilder(s)
            ' Setting ConnectionString replaces everything the builder parsed from the layout, so
            ' the report connects with DSN=<sID> alone. Server, database and login details must
            ' come from that DSN.
            build.ConnectionString = "DSN=" & sID

            da.SelectCommand.Connection.ConnectionString = build.ConnectionString
            ' sFilter is in XtraReport filter-string syntax and narrows the rows the report shows.
            rpt.FilterString = sFilter
            rpt.PrintingSystem.ShowMarginsWarning = False
            rpt.PrinterName = DefaultPrinterName()
            frmReportRibbon.PrintControl1.PrintingSystem = rpt.PrintingSystem

            frmReportRibbon.PrintControl1.PrintingSystem.ShowMarginsWarning = False
            ' Each name in sFormulaName must match a control somewhere in the report, since
            ' FindControl searches nested controls. sFormulaValue needs an entry at the same
            ' index: names {A, B} with values {x, y} set A's text to x and B's to y. An unknown
            ' name returns Nothing, and the NullReferenceException is caught below.
            If sFormulaName.Length >= 1 Then
                For iLen As Integer = 0 To sFormulaName.Length - 1
                    rpt.FindControl(sFormulaName(iLen), True).Text = sFormulaValue(iLen)
                Next
            End If
            ' bAdaDetil defaults to True; False hides the Detail band so only the other bands
            ' appear.
            rpt.Bands(DevExpress.XtraReports.UI.BandKind.Detail).Visible = bAdaDetil
            ' Print sends the report to rpt.PrinterName, the default printer, with no preview.
            ' Otherwise CreateDocument builds the pages first so the viewer has something to show.
            If bPrintDirect = True Then
                rpt.Print()
            Else
                rpt.CreateDocument()
                ' The viewer opens modeless with Form1 as owner, so this method returns while the
                ' preview stays open.
                frmReportRibbon.Show(Form1)
                frmReportRibbon.Focus()
            End If
            frmProgress2.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            frmProgress2.Close()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Membaca Hak Akses Menu User
    ''' </summary>
    Public Sub ReadSecurity()
        ' Hides menu items the current level may not see, with one GetPermission database lookup
        ' per item ID: 27 lookups for a non-administrator. Items come in groups, and a group's
        ' container stays visible when at least one of its items is allowed. A group whose items
        ' are all denied therefore disappears entirely. The ADMINISTRATOR exit keeps every item
        ' for that user, including barHapusData, which every other user loses.
        If sUserName.ToUpper = "ADMINISTRATOR" Then Exit Sub
        With Form1
            .barHapusData.Visibility = BarItemVisibility.Never

            ' One flag per item in the first group of five IDs, each starting True; a denied item
            ' clears its flag. If only the fourth item is allowed, the flags are F, F, F, T, F and
            ' FR_MASTER stays visible.
            Dim bbantu(4) As Boolean
            bbantu = New Boolean() {True, True, True, True, True}
            If GetPermission("M1") = False Then
                .M1.Visibility = BarItemVisibility.Never
                bbantu(0) = False
            End If
            If GetPermission("M2") = False Then
                .M2.Visibility = BarItemVisibility.Never
                bbantu(1) = False
            End If
            If GetPermission("M3") = False Then
                .M3.Visibility = BarItemVisibility.Never
                bbantu(2) = False
            End If
            If GetPermission("M11") = False Then
                .M11.Visibility = BarItemVisibility.Never
                bbantu(3) = False
            End If
            If GetPermission("M12") = False Then
                .M12.Visibility = BarItemVisibility.Never
                bbantu(4) = False
            End If
            ' The container is hidden first and shown again if any flag is True, which makes it an
            ' OR over the group.
            .FR_MASTER.Visible = False
            For i As Integer = 0 To bbantu.Length - 1
                If bbantu(i) = True Then
                    .FR_MASTER.Visible = True
                End If
            Next

            ' The array literal on the next line sets the size by itself and replaces the ReDim'd
            ' array. Its value count must match the group's item count, or the flag indexes below
            ' go out of range.
            ReDim bbantu(3)
            bbantu = New Boolean() {True, True, True, True}
            If GetPermission("M4") = False Then
                .M4.Visibility = BarItemVisibility.Never
                bbantu(0) = False
            End If
            If GetPermission("M5") = False Then
                .M5.Visibility = BarItemVisibility.Never
                bbantu(1) = False
            End If
            If GetPermission("M6") = False Then
                .M6.Visibility = BarItemVisibility.Never
                bbantu(2) = False
            End If
            If GetPermission("M7") = False Then
                .M7.Visibility = BarItemVisibility.Never
                bbantu(3) = False
            End If
            .FR_INPUT_DATA.Visible = False
            For i As Integer = 0 To bbantu.Length - 1
                If bbantu(i) = True Then
                    .FR_INPUT_DATA.Visible = True
                End If
            Next

            ReDim bbantu(2)
            bbantu = New Boolean() {True, True, True}
            If GetPermission("M8") = False Then
                .M8.Visibility = BarItemVisibility.Never
                bbantu(0) = False
            End If
            If GetPermission("M9") = False Then
                .M9.Visibility = BarItemVisibility.Never
                bbantu(1) = False
            End If
            If GetPermission("M10") = False Then
                .M10.Visibility = BarItemVisibility.Never
                bbantu(2) = False
            End If
            .FR_KAS.Visible = False
            For i As Integer = 0 To bbantu.Length - 1
                If bbantu(i) = True Then
                    .FR_KAS.Visible = True
                End If
            Next

            ' These eight IDs are hidden one by one and no container is toggled for them.
            If GetPermission("L1") = False Then .L1.Visibility = BarItemVisibility.Never
            If GetPermission("L2") = False Then .L2.Visibility = BarItemVisibility.Never
            If GetPermission("L3") = False Then .L3.Visibility = BarItemVisibility.Never
            If GetPermission("L4") = False Then .L4.Visibility = BarItemVisibility.Never
            If GetPermission("L5") = False Then .L5.Visibility = BarItemVisibility.Never
            If GetPermission("L6") = False Then .L6.Visibility = BarItemVisibility.Never
            If GetPermission("L7") = False Then .L7.Visibility = BarItemVisibility.Never
            If GetPermission("L8") = False Then .L8.Visibility = BarItemVisibility.Never

            ' Seven flags for the last group; UTILITI_SYSTEM follows the same any-allowed rule.
            ReDim bbantu(6)
            bbantu = New Boolean() {True, True, True, True, True, True, True}
            If GetPermission("U1") = False Then
                .U1.Visibility = BarItemVisibility.Never
                bbantu(0) = False
            End If
            If GetPermission("U2") = False Then
                .U2.Visibility = BarItemVisibility.Never
                bbantu(1) = False
            End If
            If GetPermission("U3") = False Then
                .U3.Visibility = BarItemVisibility.Never
                bbantu(2) = False
            End If
            If GetPermission("U4") = False Then
                .U4.Visibility = BarItemVisibility.Never
                bbantu(3) = False
            End If
            If GetPermission("U5") = False Then
                .U5.Visibility = BarItemVisibility.Never
                bbantu(4) = False
            End If
            If GetPermission("U6") = False Then
                .U6.Visibility = BarItemVisibility.Never
                bbantu(5) = False
            End If
            If GetPermission("U7") = False Then
                .U7.Visibility = BarItemVisibility.Never
                bbantu(6) = False
            End If
            .UTILITI_SYSTEM.Visible = False
            For i As Integer = 0 To bbantu.Length - 1
                If bbantu(i) = True Then
                    .UTILITI_SYSTEM.Visible = True
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Mengambil Hak Akses User
    ''' </summary>
    ''' <param name="sID">ID Menu Yang Akan Diperiksa</param>
    Public Function GetPermission(ByVal sID As String) As Boolean
        ' Reads TAMPIL from MLEVEL for sLevelUser and the given menu ID and converts it to
        ' Boolean: "1" gives True and "0" gives False. No matching row yields an empty string and
        ' a NULL TAMPIL yields DBNull; both fail the conversion and the Catch returns False. A
        ' Nothing from a failed lookup also ends as False. The parameter sID hides the module
        ' field of the same name here.
        Try
            Return GetFieldValue_MULTI(CONNECTION_STRING, "MLEVEL", "LVL='" & MySqlHelper.EscapeString(sLevelUser) & "' AND ID_MENU='" & MySqlHelper.EscapeString(sID) & "'", "TAMPIL", "")
        Catch ex As Exception
            Return False
        End Try
    End Function
    Public Sub CheckDatabase()
        ' Brings the schema up to the shape the program expects, one step at a time. Each step
        ' asks information_schema whether a table, column or routine exists in the schema named by
        ' the registry setting under sID. Only when it is missing does the step run CREATE, ALTER
        ' or INSERT through ExecuteSQL_MULTI, then advance the progress bar. Existing objects are
        ' skipped, so the method can be run again. Order matters, because ALTER steps need the
        ' tables created by earlier steps.
        frmProgress3.Show()
        frmProgress3.Text = "Checking Database Table :"
        frmProgress3.PB.Properties.Step = 1
        frmProgress3.PB.Properties.Minimum = 0
        frmProgress3.PB.Properties.Maximum = 33
        frmProgress3.PB.Properties.PercentView = True

        ' A table with at least one column has rows in information_schema.COLUMNS, so no row for
        ' TABLE_NAME means the table is missing. GetSetting reads the schema name again in every
        ' step, and it is escaped before it goes into the condition.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MJAMAAH'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MJAMAAH` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `DAPUKAN` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `JENIS_KELAMIN` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TEMPAT_LAHIR` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TGL_LAHIR` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `GOL_DARAH` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_PERNIKAHAN` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_KELUARGA` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KEPALA_KELUARGA` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PERAN_KELUARGA` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `MUBALEGH` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_PENDIDIKAN` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KEAHLIAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PEKERJAAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `INFAK_RUTIN` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            ' Text columns here and in the other CREATE statements are declared utf8 while the
            ' table default is latin1; the column setting applies to those columns.
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MKETERANGAN_IR'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MKETERANGAN_IR` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `HITUNG_KAS` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TIPE_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NTIPE_KAS` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MTEMPLATE_IR'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MTEMPLATE_IR` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TBULANAN_IR'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `TBULANAN_IR` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `JAMAAH` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NJAMAAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MTIPE_KAS'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MTIPE_KAS` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' TKAS_MASUKB has no check of its own. It is created in the same step and run as
        ' TKAS_MASUKA, its header table.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TKAS_MASUKA'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `TKAS_MASUKA` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `TINGKATAN_USER` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DESA` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `NDESA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KLP` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `NKLP` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NO_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TGL` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TIPE_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `ADA_DETAIL` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            sSQL = "CREATE TABLE IF NOT EXISTS `TKAS_MASUKB` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `RECNUM_A` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NO_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' Same pairing as the incoming tables: TKAS_KELUARB is created only alongside
        ' TKAS_KELUARA, and spQuery later joins the two on NO_KAS.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TKAS_KELUARA'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `TKAS_KELUARA` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `TINGKATAN_USER` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DESA` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `NDESA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KLP` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `NKLP` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NO_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TGL` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TIPE_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `ADA_DETAIL` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            sSQL = "CREATE TABLE IF NOT EXISTS `TKAS_KELUARB` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `RECNUM_A` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NO_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' LDATA_JAMAAH, LREKAP_JAMAAH, LREKAP_JAMAAH2, LDATA_IR and LMUTASI_KAS are created with
        ' no key column at all.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LDATA_JAMAAH'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LDATA_JAMAAH` (" & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `DAPUKAN` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `JENIS_KELAMIN` VARCHAR(20) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TEMPAT_LAHIR` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TGL_LAHIR` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `UMUR` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KATEGORI` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `GOL_DARAH` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_PERNIKAHAN` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_KELUARGA` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KEPALA_KELUARGA` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PERAN_KELUARGA` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `MUBALEGH` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `STATUS_PENDIDIKAN` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KEAHLIAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PEKERJAAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LREKAP_JAMAAH'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LREKAP_JAMAAH` (" & vbCrLf
            sSQL = sSQL & "  `URUT` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `LAKI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PEREMPUAN` DOUBLE DEFAULT 0" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LREKAP_JAMAAH2'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LREKAP_JAMAAH2` (" & vbCrLf
            sSQL = sSQL & "  `JENIS_KELAMIN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `LULUS_SMP` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `LULUS_SMA` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `LULUS_D1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `LULUS_S1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `LULUS_S2` DOUBLE DEFAULT 0" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LCETAK_IR'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LCETAK_IR` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `JAMAAH` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NJAMAAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LDATA_IR'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LDATA_IR` (" & vbCrLf
            sSQL = sSQL & "  `JAMAAH` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NJAMAAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LMUTASI_KAS'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `LMUTASI_KAS` (" & vbCrLf
            sSQL = sSQL & "  `DK` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TIPE_KAS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NTIPE_KAS` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `REF` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TGL` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `DEBET` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KREDIT` DOUBLE DEFAULT 0" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' A column step looks up only the first column of its batch, here SETOR_BULAN, so the
        ' batch counts as one unit. Once that column exists, later runs skip all three ALTERs.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TBULANAN_IR' AND COLUMN_NAME='SETOR_BULAN'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (SETOR_BULAN VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (SETOR_TAHUN VARCHAR(10) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (TGL DATETIME DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TSETORAN_KU2'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `TSETORAN_KU2` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NOMOR` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TGL_INPUT` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `LINK_KE` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NILAI` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TSETORAN_KU3'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `TSETORAN_KU3` (" & vbCrLf
            sSQL = sSQL & "  `UID` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `JAMAAH` VARCHAR(20) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NJAMAAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `BULAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PERSEN` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `PST1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST2` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST3` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST4` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST5` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST6` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST7` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST8` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST9` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `PST10` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH2` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH3` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH4` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH5` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH6` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH7` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH8` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH9` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH10` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH11` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH12` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH13` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH14` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH15` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH16` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH17` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH18` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH19` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DRH20` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA2` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA3` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA4` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA5` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA6` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA7` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA8` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA9` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA10` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA11` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA12` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA13` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA14` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA15` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA16` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA17` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA18` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA19` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DSA20` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP2` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP3` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP4` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP5` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP6` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP7` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP8` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP9` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP10` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP11` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP12` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP13` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP14` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP15` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP16` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP17` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP18` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP19` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP20` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TOTAL` DOUBLE DEFAULT 0" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MKETERANGAN_IR' AND COLUMN_NAME='JUDUL_SETORAN'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (JUDUL_SETORAN VARCHAR(50) DEFAULT NULL)")
            ' Rows that exist when the column is first added get an empty string instead of NULL.
            ' Rows inserted later default to NULL unless the insert sets a value.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MKETERANGAN_IR SET JUDUL_SETORAN=''")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TBULANAN_IR' AND COLUMN_NAME='PERSENTASE'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (PERSENTASE INT(10) DEFAULT 0)")
            ' Rows that exist when PERSENTASE first appears are set to 4; later rows get the
            ' column default 0 unless given a value. PERSENTASE is INT, so MySQL converts the
            ' quoted '4'.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE TBULANAN_IR SET PERSENTASE='4'")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MDESA'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MDESA` (" & vbCrLf
            sSQL = sSQL & "  `DAERAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            ' In MDESA, and in MKELOMPOK below, the auto-increment key is KODE rather than RECNUM.
            sSQL = sSQL & "  `KODE` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `AL1` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `AL2` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TELP` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`KODE`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`KODE`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MKELOMPOK'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MKELOMPOK` (" & vbCrLf
            sSQL = sSQL & "  `DAERAH` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `DESA` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `NDESA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `AL1` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `AL2` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TELP` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`KODE`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`KODE`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' MLEVEL has no check of its own and is created in the same run as MLOGIN. Its TABEL_INDEX
        ' covers the LVL and ID_MENU pair that GetPermission filters on.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MLOGIN'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MLOGIN` (" & vbCrLf
            sSQL = sSQL & "  `UID` VARCHAR(50) CHARACTER SET utf8 NOT NULL," & vbCrLf
            sSQL = sSQL & "  `PASS` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `LVL` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`UID`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)

            sSQL = "CREATE TABLE IF NOT EXISTS `MLEVEL` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `LVL` VARCHAR(50) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `ID_MENU` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA_MENU` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TAMPIL` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `TAMBAH` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `UBAH` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `HAPUS` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `CETAK` VARCHAR(1) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`LVL`, `ID_MENU`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MLOGIN' AND COLUMN_NAME='DAERAH'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (DAERAH VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (NKLP VARCHAR(100) DEFAULT NULL)")
            ' Fills the new place columns of existing logins with empty strings. DESA and KLP are
            ' text in MLOGIN, while the cash tables hold them as INT.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MLOGIN SET DAERAH='',DESA='',NDESA='',KLP='',NKLP=''")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TSETORAN_KU2' AND COLUMN_NAME='TIPE_KAS'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (TIPE_KAS VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (NTIPE_KAS VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (KET_TALANGAN VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (NILAI_TALANGAN DOUBLE DEFAULT 0)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (TOTAL_NILAI DOUBLE DEFAULT 0)")
            ' Existing rows start with NILAI_TALANGAN 0 and TOTAL_NILAI copied from NILAI. A row
            ' with NILAI 150 gets TOTAL_NILAI 150.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE TSETORAN_KU2 SET TIPE_KAS='',NTIPE_KAS='',KET_TALANGAN='',NILAI_TALANGAN=0,TOTAL_NILAI=NILAI")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MLOGIN' AND COLUMN_NAME='TINGKATAN_USER'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MLOGIN ADD (TINGKATAN_USER INT(10) DEFAULT 0)")
            ' Every login that exists when TINGKATAN_USER is added gets 3, the value
            ' TambahAutoNumber numbers by DESA and KLP. Logins added later default to 0.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MLOGIN SET TINGKATAN_USER='3'")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' This step checks data, not schema. When no MLEVEL row has ID_MENU L8, each LVL with an
        ' M1 row gets an L8 row with TAMPIL '1' and the other rights '0'. Levels A and B, each
        ' with one M1 row, give two new rows. A level with two M1 rows gets two, and a level with
        ' none gets none, so GetPermission hides that item for it. If GetDataSet_MULTI fails, rs
        ' is Nothing and the Rows access throws out of CheckDatabase.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "MLEVEL", "ID_MENU='L8'") = False Then
            Dim rs As New DataSet

            rs = GetDataSet_MULTI(CONNECTION_STRING, "LVL", "SELECT LVL FROM MLEVEL WHERE ID_MENU='M1'")
            If rs.Tables("LVL").Rows.Count > 0 Then
                For i As Integer = 0 To rs.Tables("LVL").Rows.Count - 1
                    ExecuteSQL_MULTI(CONNECTION_STRING, "INSERT INTO MLEVEL(LVL, ID_MENU, NAMA_MENU, TAMPIL, TAMBAH, UBAH, HAPUS, CETAK) VALUES ('" & MySqlHelper.EscapeString(rs.Tables("LVL").Rows(i).Item("LVL").ToString) & "','L8','CETAK TANDA TERIMA FR','1','0','0','0','0')")
                Next
            End If
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MJAMAAH' AND COLUMN_NAME='DESA'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MJAMAAH ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MJAMAAH ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MJAMAAH ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MJAMAAH ADD (NKLP VARCHAR(100) DEFAULT NULL)")
            ' Existing MJAMAAH rows get empty DESA, NDESA, KLP and NKLP. The next two steps
            ' backfill MKETERANGAN_IR and MTEMPLATE_IR the same way, and also set TINGKATAN_USER
            ' to 0.
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MJAMAAH SET DESA='',NDESA='',KLP='',NKLP=''")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MKETERANGAN_IR' AND COLUMN_NAME='TINGKATAN_USER'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (TINGKATAN_USER INT(10) DEFAULT 0)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MKETERANGAN_IR ADD (NKLP VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MKETERANGAN_IR SET TINGKATAN_USER=0,DESA='',NDESA='',KLP='',NKLP=''")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MTEMPLATE_IR' AND COLUMN_NAME='TINGKATAN_USER'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (TINGKATAN_USER INT(10) DEFAULT 0)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (NKLP VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "UPDATE MTEMPLATE_IR SET TINGKATAN_USER=0,DESA='',NDESA='',KLP='',NKLP=''")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MTENDER_DESA'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MTENDER_DESA` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `NOMOR` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `DESA` VARCHAR(20) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NDESA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KLP1` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP2` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP3` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP4` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP5` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP6` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP7` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP8` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP9` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP10` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP11` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP12` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP13` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP14` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP15` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP16` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP17` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP18` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP19` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `KLP20` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TOTAL` DOUBLE DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MTEMPLATE_IR' AND COLUMN_NAME='NOMOR'") = False Then
            ' This NOMOR step, and the later column steps for TBULANAN_IR, TSETORAN_KU2,
            ' LDATA_JAMAAH, LCETAK_IR and LDATA_IR, run no UPDATE. Existing rows take the column
            ' default: 0 for NOMOR and NULL for the place columns.
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE MTEMPLATE_IR ADD (NOMOR INT(10) DEFAULT 0)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TBULANAN_IR' AND COLUMN_NAME='NOMOR'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (NOMOR INT(10) DEFAULT 0)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TBULANAN_IR ADD (NKLP VARCHAR(100) DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='TSETORAN_KU2' AND COLUMN_NAME='DESA'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE TSETORAN_KU2 ADD (NKLP VARCHAR(100) DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='MDAFTAR_SETORAN'") = False Then
            sSQL = "CREATE TABLE IF NOT EXISTS `MDAFTAR_SETORAN` (" & vbCrLf
            sSQL = sSQL & "  `RECNUM` INT(10) NOT NULL AUTO_INCREMENT," & vbCrLf
            sSQL = sSQL & "  `DESA` VARCHAR(20) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NDESA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NOMOR` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `BULAN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TAHUN` INT(10) DEFAULT 0," & vbCrLf
            sSQL = sSQL & "  `TGL_INPUT` DATETIME DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KOLOM` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KETERANGAN` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `LINK_KE` VARCHAR(5) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `KODE` VARCHAR(10) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  `NAMA` VARCHAR(100) CHARACTER SET utf8 DEFAULT NULL," & vbCrLf
            sSQL = sSQL & "  PRIMARY KEY (`RECNUM`)," & vbCrLf
            sSQL = sSQL & "  INDEX `TABEL_INDEX` (`RECNUM`)" & vbCrLf
            sSQL = sSQL & ") ENGINE=InnoDB DEFAULT CHARSET=latin1;" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LDATA_JAMAAH' AND COLUMN_NAME='DESA'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_JAMAAH ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_JAMAAH ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_JAMAAH ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_JAMAAH ADD (NKLP VARCHAR(100) DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LCETAK_IR' AND COLUMN_NAME='DESA'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LCETAK_IR ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LCETAK_IR ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LCETAK_IR ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LCETAK_IR ADD (NKLP VARCHAR(100) DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='LDATA_IR' AND COLUMN_NAME='DESA'") = False Then
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_IR ADD (DESA VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_IR ADD (NDESA VARCHAR(100) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_IR ADD (KLP VARCHAR(20) DEFAULT NULL)")
            ExecuteSQL_MULTI(CONNECTION_STRING, "ALTER TABLE LDATA_IR ADD (NKLP VARCHAR(100) DEFAULT NULL)")
        End If
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        ' The ages of the categories were chosen here: the program names the labels, not their bounds.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.ROUTINES", "ROUTINE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND ROUTINE_NAME='GET_KATEGORI'") = False Then
            ' With STATUS_PERNIKAHAN '1' and UMUR 16, every branch up to UMUR<=17 fails, so the
            ' result is REMAJA; UMUR 30 passes none and gives USIA NIKAH. Any other status gives
            ' ORANG TUA whatever the age. A NULL status makes STATUS_PERNIKAHAN<>'1' unknown
            ' rather than true, so the age branches decide. The check reads
            ' information_schema.ROUTINES because a function has no rows in COLUMNS.
            sSQL = "CREATE FUNCTION GET_KATEGORI(STATUS_PERNIKAHAN VARCHAR(5), UMUR INT) RETURNS VARCHAR(50) DETERMINISTIC" & vbCrLf
            sSQL = sSQL & "RETURN CASE WHEN STATUS_PERNIKAHAN<>'1' THEN 'ORANG TUA'" & vbCrLf
            sSQL = sSQL & "  WHEN UMUR<=2 THEN 'USIA DINI' WHEN UMUR<=5 THEN 'PAUD' WHEN UMUR<=11 THEN 'CABE RAWIT'" & vbCrLf
            sSQL = sSQL & "  WHEN UMUR<=14 THEN 'PRA REMAJA' WHEN UMUR<=17 THEN 'REMAJA' WHEN UMUR<=20 THEN 'PRA NIKAH 1'" & vbCrLf
            sSQL = sSQL & "  WHEN UMUR<=23 THEN 'PRA NIKAH 2' WHEN UMUR<=26 THEN 'PRA NIKAH 3' WHEN UMUR<=29 THEN 'PRA NIKAH 4'" & vbCrLf
            sSQL = sSQL & "  ELSE 'USIA NIKAH' END" & vbCrLf
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If

        ' spQuery runs after the steps that create TKAS_MASUKA/B and TKAS_KELUARA/B, whose columns
        ' its views select.
        spQuery()
        frmProgress3.PB.PerformStep()
        frmProgress3.PB.Update()

        frmProgress3.Close()
    End Sub
    Public Sub spQuery()
        ' Creates each cash view when information_schema.COLUMNS has no rows for it; views list
        ' their columns there as tables do, so the same existence test works. DROP VIEW IF EXISTS
        ' and CREATE VIEW are sent together in one command text through ExecuteSQL_MULTI.
        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='QRY_KAS_MASUK'") = False Then
            sSQL = "DROP VIEW IF EXISTS QRY_KAS_MASUK;" & vbCrLf
            sSQL = sSQL & "CREATE VIEW QRY_KAS_MASUK as" & vbCrLf
            ' Each header row from A appears once for each detail row with the same NO_KAS. A
            ' header with three detail rows gives three view rows. A header with none gives one
            ' row with KETERANGAN_B '', NILAI_B 0 and RECNUM_B 0. MySQL fixes the A.* column list
            ' when the view is created, and this check only creates a missing view, so columns
            ' added to TKAS_MASUKA afterwards do not appear in it.
            sSQL = sSQL & "SELECT A.*,IFNULL(B.KETERANGAN,'') AS KETERANGAN_B,IFNULL(B.NILAI,0) AS NILAI_B,IFNULL(B.RECNUM,0) AS RECNUM_B FROM TKAS_MASUKA A LEFT JOIN TKAS_MASUKB B ON A.NO_KAS=B.NO_KAS;"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If

        If bValidFieldValue_MULTI(CONNECTION_STRING, "information_schema.COLUMNS", "TABLE_SCHEMA='" & MySqlHelper.EscapeString(GetSetting(sID, "Database", "Database")) & "' AND TABLE_NAME='QRY_KAS_KELUAR'") = False Then
            sSQL = "DROP VIEW IF EXISTS QRY_KAS_KELUAR;" & vbCrLf
            sSQL = sSQL & "CREATE VIEW QRY_KAS_KELUAR as" & vbCrLf
            ' Same shape as QRY_KAS_MASUK, built over the outgoing header and detail tables.
            sSQL = sSQL & "SELECT A.*,IFNULL(B.KETERANGAN,'') AS KETERANGAN_B,IFNULL(B.NILAI,0) AS NILAI_B,IFNULL(B.RECNUM,0) AS RECNUM_B FROM TKAS_KELUARA A LEFT JOIN TKAS_KELUARB B ON A.NO_KAS=B.NO_KAS;"
            ExecuteSQL_MULTI(CONNECTION_STRING, sSQL)
        End If
    End Sub
    ''' <summary>
    ''' TambahAutoNumber uses this to choose the prefix and table: KAS_MASUK gives KM and
    ''' TKAS_MASUKA, and KAS_KELUAR gives KK and TKAS_KELUARA.
    ''' </summary>
    Public Enum eJTrans
        KAS_MASUK = 0
        KAS_KELUAR = 1
    End Enum
    Public Function ShowPrompt(ByVal sJudul As String, ByVal sQuery As String, ByVal sTable As String, ByVal sHeader() As String, ByVal bWhere As Boolean, ByVal sOrder() As String, ByVal iWidth() As Integer, ByVal bVisible() As Boolean, Optional ByVal sLimit As String = "", Optional ByVal sCON_STRING As String = "") As Boolean
        ' Opens frmPrompt modally over Form1 after storing the query settings in Prompts. On OK it
        ' copies every column of the focused grid row into sValues by column index. The result is
        ' True only when OK was pressed and the first column's value is not empty; an empty first
        ' value leaves the function at its default False. Any runtime error jumps to hell, which
        ' closes both forms, shows the error and returns False.
        On Error GoTo hell
        Dim i As Integer

        ' The progress form opens before the dialog and is closed on both the normal and the error
        ' path.
        frmProgress2.Show()

        frmPrompt.Text = sJudul
        Prompts.sQuery = sQuery
        Prompts.sTable = sTable
        Prompts.sHeader = sHeader
        Prompts.bWhere = bWhere
        Prompts.sOrder = sOrder
        Prompts.iWidth = iWidth
        Prompts.bVisible = bVisible
        Prompts.sLimit = sLimit
        Prompts.sCON_STRING = sCON_STRING
        If frmPrompt.ShowDialog(Form1) = Windows.Forms.DialogResult.OK Then
            ' Slots past the grid's column count are not cleared, so they still hold values from
            ' an earlier prompt. A grid with more than 101 columns runs past sValues and ends in
            ' the error handler.
            For i = 0 To frmPrompt.GridView1.Columns.Count - 1
                sValues(i) = frmPrompt.GridView1.GetRowCellValue(frmPrompt.GridView1.FocusedRowHandle, frmPrompt.GridView1.Columns(i))
            Next i
            If sValues(0) <> "" Then
                ShowPrompt = True
            End If
        Else
            ShowPrompt = False
        End If

        frmProgress2.Close()
        frmPrompt.Close()
        Exit Function

hell:
        frmProgress2.Close()
        frmPrompt.Close()
        MsgBox(Err.Description, MsgBoxStyle.Critical, "ShowPrompt")
        ShowPrompt = False
    End Function
    Public Function GetNamaBulan(iBulan As Integer) As String
        ' Maps 1 to 11 to their month names. Case Else catches 12 and also any out-of-range
        ' number, so 0 and 13 both give Desember.
        Select Case iBulan
            Case 1
                Return "Januari"
            Case 2
                Return "Februari"
            Case 3
                Return "Maret"
            Case 4
                Return "April"
            Case 5
                Return "Mei"
            Case 6
                Return "Juni"
            Case 7
                Return "Juli"
            Case 8
                Return "Agustus"
            Case 9
                Return "September"
            Case 10
                Return "Oktober"
            Case 11
                Return "November"
            Case Else
                Return "Desember"
        End Select
    End Function
    Public Function TambahAutoNumber(ByVal TipeTransaksi As eJTrans, ByVal dTGL As Date) As String
        ' Builds the next voucher number for the date's year and month. The layout is the prefix,
        ' a dash, the level digit and a two-digit place code, then -YYYY/MM- and a six-digit
        ' counter. With iTingkatUser 3 and KLP 1, an incoming voucher in month 5 whose highest
        ' counter that month is 000041 becomes KM-301-YYYY/05-000042. Any error, such as a
        ' non-numeric KLP or DESA or a failed lookup, shows a message and returns an empty string.
        Try
            Dim value As String = ""
            Dim nilai As Integer = 0
            Dim sTABEL As String = ""
            Dim sKolom As String = ""

            Select Case TipeTransaksi
                Case eJTrans.KAS_MASUK
                    value = "KM"
                    sTABEL = "TKAS_MASUKA"
                    sKolom = "NO_KAS"
                Case eJTrans.KAS_KELUAR
                    value = "KK"
                    sTABEL = "TKAS_KELUARA"
                    sKolom = "NO_KAS"
            End Select
            Dim rs As New DataSet

            'ambil kode terakhir
            sSQL = "SELECT IFNULL(MAX(RIGHT(" & sKolom & ",6)),0)+1 AS KODE FROM " & sTABEL & vbCrLf
            ' In KM-301-YYYY/05-000042, characters 1-7 are KM-301-, 8-11 are the year, 12 is the
            ' slash and 13-14 are the month. These positions line up only while the prefix is two
            ' letters, the level one digit and the place code two digits. The REGEXP keeps only
            ' rows whose last six characters form an optionally signed integer.
            sSQL = sSQL & " WHERE RIGHT(" & sKolom & ",6) REGEXP '^-?[0-9]+$' AND SUBSTRING(" & sKolom & ",8,4)='" & dTGL.Year & "' AND SUBSTRING(" & sKolom & ",13,2)='" & dTGL.Month.ToString("00") & "' " & vbCrLf
            ' Level 3 numbers per DESA and KLP and puts the KLP code in the prefix. Other levels
            ' number per level and DESA and put the DESA code there. Each place therefore has its
            ' own counter within a month.
            If iTingkatUser = 3 Then 'TingkatanUser
                value = value + "-" + iTingkatUser.ToString + CInt(sLOGIN_KLP).ToString("00")
                sSQL = sSQL & "AND DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' AND KLP='" & MySqlHelper.EscapeString(sLOGIN_KLP) & "' " & vbCrLf
            Else
                value = value + "-" + iTingkatUser.ToString + CInt(sLOGIN_DESA).ToString("00")
                sSQL = sSQL & "AND TINGKATAN_USER='" & iTingkatUser & "' AND DESA='" & MySqlHelper.EscapeString(sLOGIN_DESA) & "' " & vbCrLf
            End If
            rs = Database.GetDataSet_MULTI(CONNECTION_STRING, sTABEL, sSQL)
            ' An aggregate SELECT without GROUP BY returns exactly one row, so Rows(0) exists
            ' whenever the query succeeds. ToString("000000") pads the counter back to six digits.
            Return value & "-" & dTGL.Year & "/" & dTGL.Month.ToString("00") & "-" & CInt(rs.Tables(sTABEL).Rows(0).Item("KODE")).ToString("000000")
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Writes the header of a Kas Masuk (TKAS_MASUKA) or Kas Keluar (TKAS_KELUARA) voucher: a new one is inserted with
    ''' the login's place, an edited one gets its date, Keterangan and Nilai.
    ''' </summary>
    Public Sub SimpanKasHeader(ByVal sTabel As String, ByVal bBaru As Boolean, ByVal sNoKas As String, ByVal dTgl As Date, ByVal sTipeKas As String, ByVal sNama As String, ByVal iAdaDetail As Integer, ByVal sKeterangan As String, ByVal dNilai As Decimal)
        ' The table name goes into the SQL text as given, while every value goes in through
        ' parameters. A new header takes TINGKATAN_USER, DESA, NDESA, KLP and NKLP from the login
        ' fields. An edit changes only TGL, KETERANGAN and NILAI on every row with that NO_KAS;
        ' place, type and name stay as stored.
        If bBaru Then
            sSQL = "INSERT INTO " & sTabel & "(TINGKATAN_USER,DESA,NDESA,KLP,NKLP,NO_KAS,TGL,TIPE_KAS,NAMA,ADA_DETAIL,KETERANGAN,NILAI) " &
                "VALUES (@TINGKATAN_USER,@DESA,@NDESA,@KLP,@NKLP,@NO_KAS,@TGL,@TIPE_KAS,@NAMA,@ADA_DETAIL,@KETERANGAN,@NILAI)"
        Else
            sSQL = "UPDATE " & sTabel & " SET TGL=@TGL,KETERANGAN=@KETERANGAN,NILAI=@NILAI WHERE NO_KAS=@NO_KAS"
        End If
        ' Uses its own connection inside Using instead of CN_MULTI, so the connection is closed on
        ' exit even when the command throws, and the shared connection is left alone. Errors are
        ' not caught here and reach the caller.
        Using cn As New MySqlConnection(CONNECTION_STRING)
            cn.Open()
            Dim cmd As New MySqlCommand(sSQL, cn)
            ' All parameters are added for both statements; the UPDATE text refers only to @TGL,
            ' @KETERANGAN, @NILAI and @NO_KAS.
            cmd.Parameters.AddWithValue("@TINGKATAN_USER", iTingkatUser)
            cmd.Parameters.AddWithValue("@DESA", sLOGIN_DESA)
            cmd.Parameters.AddWithValue("@NDESA", sLOGIN_NDESA)
            ' Val turns the KLP text into a number and gives 0 for empty or non-numeric text
            ' instead of throwing. This suits the INT KLP column of the cash tables.
            cmd.Parameters.AddWithValue("@KLP", Val(sLOGIN_KLP))
            cmd.Parameters.AddWithValue("@NKLP", sLOGIN_NKLP)
            cmd.Parameters.AddWithValue("@NO_KAS", sNoKas)
            cmd.Parameters.AddWithValue("@TGL", dTgl)
            cmd.Parameters.AddWithValue("@TIPE_KAS", sTipeKas)
            cmd.Parameters.AddWithValue("@NAMA", sNama)
            ' iAdaDetail is an integer while ADA_DETAIL is VARCHAR(1), so MySQL stores its text
            ' form: 1 becomes '1'.
            cmd.Parameters.AddWithValue("@ADA_DETAIL", iAdaDetail)
            cmd.Parameters.AddWithValue("@KETERANGAN", sKeterangan)
            cmd.Parameters.AddWithValue("@NILAI", dNilai)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module

Imports MileVex
Imports ZalleTia
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Configuration

''' <summary>
''' The Database menu (New DB, Save DB, Open DB, Link to Server) for a WIA user of the tests' own,
''' who starts on WIAData. The user, the databases made for it, their rows in WIALXSystem, their
''' "User Data" folders and the data configuration are put back afterwards.
''' </summary>
Public Class DatabaseMenuTests
    Implements IDisposable

    ''' <summary>
    ''' The test user's name and password. Answer types them into the logon form whenever a menu
    ''' action asks to log on again.
    ''' </summary>
    Private Const User As String = "dbmenutest", Password As String = "dbm2026"
    ' Database names of this run: Dbm<digits>A, Dbm<digits>B ...
    Private ReadOnly tag As String = "Dbm" & (Environment.TickCount And &HFFFFF)
    ''' <summary>
    ''' xUnit builds a new instance for each test, so the file is read once per test. Dispose can
    ''' then write the data configuration back exactly as it was before any menu action rewrote its
    ''' connection strings.
    ''' </summary>
    Private ReadOnly cfgFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "dataConfiguration.config")
    Private ReadOnly cfgText As String = IO.File.ReadAllText(cfgFile)
    ''' <summary>
    ''' The program directory is read from the registry and "User Data/" is appended. Menu actions
    ''' make database folders here, and Dispose deletes every folder whose name starts with "Dbm".
    ''' </summary>
    Private ReadOnly userData As String = CStr(Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\DRVS").GetValue("Program Directory")) & "User Data/"
    ''' <summary>
    ''' Set once in the constructor from the inserted user row. MakeDB and the UserDBs count use it.
    ''' </summary>
    Private ReadOnly userID As Integer

    Public Sub New()
        ' Dispose runs first to clear leftovers of an earlier run that did not finish, so the user
        ' can be inserted again under the same name. It also writes back the configuration text,
        ' which at this point is unchanged.
        Dispose()
        ' One batch inserts the user under the WIA application with the Administrator role and
        ' returns LAST_INSERT_ID. userID is therefore the new row's key. The password is stored
        ' only as Security.Encrypt's output.
        userID = CInt(Db.Execute("Metadata Instance", "INSERT INTO Users (UserName, Password, Name, ApplicationID, RoleID) " &
            "SELECT @p0, @p1, 'Database menu tests', ApplicationID, (SELECT RoleID FROM Roles WHERE RoleName = 'Administrator') " &
            "FROM Applications WHERE ApplicationAbbrv = 'WIA'; SELECT LAST_INSERT_ID()", User, Security.Encrypt(Password)))
        ' The user starts with exactly one active database, WIAData. Each MakeDB adds one more
        ' row, which the count in NewDBRefusesABadNameAndANameInUse relies on.
        Db.Execute("SystemData Instance", "INSERT INTO UserDBs (UserID, DBNamesID, IsActive) SELECT @p0, DBNamesID, 1 FROM DBNames WHERE DBName = 'WIAData'", userID)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' mine selects the databases linked to the test user and to no other user. Cleanup
        ' therefore never drops WIAData or any database that other users also hold.
        Const mine As String = "SELECT DBNamesID FROM UserDBs WHERE UserID = (SELECT UserID FROM ZalleTiaData.Users WHERE UserName = @p0) " &
            "AND DBNamesID NOT IN (SELECT DBNamesID FROM UserDBs WHERE UserID <> (SELECT UserID FROM ZalleTiaData.Users WHERE UserName = @p0))"
        ' For each such database, the databases named by DBName and TempDBName are dropped, then
        ' its UserDBs and DBNames rows are deleted. IF EXISTS lets this run even when a test
        ' failed before the databases were made.
        For Each r As DataRow In Db.Table("SystemData Instance", "SELECT DBName, TempDBName, DBNamesID FROM DBNames WHERE DBNamesID IN (" & mine & ")", User).Rows
            Db.Execute("SystemData Instance", "DROP DATABASE IF EXISTS `" & CStr(r(0)) & "`; DROP DATABASE IF EXISTS `" & CStr(r(1)) & "`; " &
                "DELETE FROM UserDBs WHERE DBNamesID = @p0; DELETE FROM DBNames WHERE DBNamesID = @p0", CInt(r(2)))
        Next
        ' This removes what remains: the user's other UserDBs rows (such as the WIAData link), the
        ' user itself, and the probe procedure and tables that the New DB test adds to WIAData.
        Db.Execute("SystemData Instance", "DELETE FROM UserDBs WHERE UserID = (SELECT UserID FROM ZalleTiaData.Users WHERE UserName = @p0); " &
            "DELETE FROM ZalleTiaData.Users WHERE UserName = @p0; DROP PROCEDURE IF EXISTS WIAData.spDbmProbe; DROP TABLE IF EXISTS WIAData.DbmRef, WIAData.DbmUser", User)
        ' Every Dbm* folder is deleted with its contents. This covers the folders the menu makes
        ' and the one the Open DB test makes by hand.
        For Each dir As String In IO.Directory.GetDirectories(userData, "Dbm*")
            IO.Directory.Delete(dir, True)
        Next
        ' Writing the saved text back undoes the connection strings that New DB, Save DB, Open DB
        ' and Link to Server rewrite.
        IO.File.WriteAllText(cfgFile, cfgText)
    End Sub

    ''' <summary>Makes a database for the user as New DB does (it becomes the active one).</summary>
    Private Sub MakeDB(ByVal name As String)
        ' The procedure is called directly with the NEW command. @s, @m, @d and @t are session
        ' variables that take its outputs, and they are not read afterwards.
        Db.Execute("SystemData Instance", "CALL spADDnSaveAsDB('WIA', @p0, '', @p1, '', 'NEW', @s, @m, @d, @t)", name, userID)
    End Sub

    Private Function DataSetting(ByVal connectionString As String, ByVal parameter As String) As String
        ' Returns the value of one named parameter, such as "Database" or "server", of one named
        ' connection string in the dataConfiguration section.
        Dim cfg As DatabaseSettings = CType(ConfigurationManager.GetConfiguration("dataConfiguration"), DatabaseSettings)
        Return cfg.ConnectionStrings(connectionString).Parameters(parameter).Value
    End Function

    ''' <summary>Clicks an item of the Database menu; the dialogs it opens are answered by answer.</summary>
    Private Shared Function Click(ByVal main As frmMain, ByVal item As String, ByVal answer As Func(Of Form, Boolean)) As String
        ' Dialogs lives only around this one click, so only the dialogs this menu item opens are
        ' answered and recorded in Seen.
        Using d As New Dialogs(answer)
            ' Both texts are matched exactly, ampersands included. First throws if the "&Database"
            ' menu or the item is missing.
            main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "&Database").MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = item).PerformClick()
            ' DoEvents lets messages queued by the click be processed before Seen is read.
            Application.DoEvents()
            ' Joining with " | " lets callers check for one message with Contains.
            Return String.Join(" | ", d.Seen)
        End Using
    End Function

    ''' <summary>Types name into the file dialog and logs on again as the test user.</summary>
    Private Shared Function Answer(ByVal f As Form, ByVal name As String) As Boolean
        ' A logon form is filled with the test user and submitted. This answers the menu actions
        ' that make the user log on again.
        Dim logon As frmLogon = TryCast(f, frmLogon)
        If logon IsNot Nothing Then
            logon.txtUserID.Text = User
            logon.txtPassword.Text = Password
            logon.btnLogin.PerformClick()
            Return True
        End If
        ' Any other form is treated as a file dialog. Its editable combo box, of exactly type
        ' ComboBox and not a subclass, gets the name, and the Open or Save button is clicked. A
        ' form without such a box is left unanswered by returning False.
        Dim box As ComboBox = f.Controls.OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
        If box Is Nothing Then Return False
        box.Text = name
        f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
        Return True
    End Function

    <Fact>
    Public Sub NewDBMakesAnEmptyDatabaseWithTheTemplatesProceduresAndOpensIt()
        ' The probe procedure and two tables are put into the WIAData template first. The new
        ' database can then be checked for copied procedures and for which rows come along.
        ' DbmUser has a UserID column and DbmRef does not.
        Db.Execute("SystemData Instance", "CREATE PROCEDURE WIAData.spDbmProbe() SELECT DATABASE() AS Db; " &
            "CREATE TABLE WIAData.DbmRef (Code INT); INSERT INTO WIAData.DbmRef VALUES (1); CREATE TABLE WIAData.DbmUser (UserID INT); INSERT INTO WIAData.DbmUser VALUES (1)")
        Dim main As frmMain = Session.LogOn(User, Password)
        ' Both the file dialog and any logon form go to Answer with tag plus "A". For example, tag
        ' Dbm284280 gives the name Dbm284280A.
        Dim seen As String = Click(main, "&New DB", Function(f) Answer(f, tag & "A"))

        Assert.Contains("The new database " & tag & "A has been created and opened.", seen)
        Assert.Equal("Database: " & tag & "A", main.stbrMain.Text)
        ' New DB points both WIA connection strings at the new database, whose schemas are named
        ' "WIA_" plus the name, and the same plus "_Temp".
        Assert.Equal("WIA_" & tag & "A", DataSetting("WIADB Sql Connection String", "Database"))
        Assert.Equal("WIA_" & tag & "A_Temp", DataSetting("WIATempDB Sql Connection String", "Database"))
        Assert.True(IO.Directory.Exists(userData & tag & "A/Data"))
        ' The template's tables, with the rows only of those without a UserID (reference data).
        Dim rows As DataRow = Db.Table("SystemData Instance", "SELECT (SELECT COUNT(*) FROM `WIA_" & tag & "A`.DbmRef), (SELECT COUNT(*) FROM `WIA_" & tag & "A`.DbmUser)").Rows(0)
        ' Each count is converted to Integer, so the comparison does not depend on the numeric
        ' type the server returns for COUNT.
        Assert.Equal({1, 0}, rows.ItemArray.Select(Function(n) CInt(n)))
        ' A procedure of WIAData runs in the new database, copied there by the stand-in.
        Dim wia As Database = DatabaseFactory.CreateDatabase("WIADB Instance")
        ' A fresh WIADB Instance is used, whose connection now names the new database, so
        ' DATABASE() inside the procedure returns that schema's name.
        Assert.Equal("WIA_" & tag & "A", wia.ExecuteScalar(wia.GetStoredProcCommandWrapper("spDbmProbe")))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SaveDBCopiesTheActiveDatabaseWithItsRowsAndOpensTheCopy()
        ' MakeDB leaves A active, so A is what Save DB copies. The single row with value 7 checks
        ' that rows, not only the structure, come over.
        MakeDB(tag & "A")
        Db.Execute("SystemData Instance", "CREATE TABLE `WIA_" & tag & "A`.DbmRows (ID INT); INSERT INTO `WIA_" & tag & "A`.DbmRows VALUES (7)")
        Dim main As frmMain = Session.LogOn(User, Password)
        Dim seen As String = Click(main, "&Save DB", Function(f) Answer(f, tag & "B"))

        Assert.Contains("The database " & tag & "A has been saved as " & tag & "B, which is now open.", seen)
        Assert.Equal("Database: " & tag & "B", main.stbrMain.Text)
        ' The row is read back from the copy, "WIA_" plus the B name, with Db.Execute used as a
        ' scalar.
        Assert.Equal(7, CInt(Db.Execute("SystemData Instance", "SELECT ID FROM `WIA_" & tag & "B`.DbmRows")))
        ' The copy's schema comment names WIAData as its template, even though it was copied from
        ' A.
        Assert.Equal("template=WIAData", Db.Execute("SystemData Instance", "SELECT SCHEMA_COMMENT FROM information_schema.SCHEMATA WHERE SCHEMA_NAME = @p0", "WIA_" & tag & "B"))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub NewDBRefusesABadNameAndANameInUse()
        ' A exists before the menu is used, so the second attempt below asks for a name already
        ' held.
        MakeDB(tag & "A")
        Dim main As frmMain = Session.LogOn(User, Password)
        ' The first name contains "!" and fails the character check. The second is A's name and is
        ' refused as in use. Both dialogs' texts are appended to seen.
        Dim seen As String = Click(main, "&New DB", Function(f) Answer(f, tag & "!x"))
        seen &= Click(main, "&New DB", Function(f) Answer(f, tag & "A"))

        Assert.Contains("Special characters are not allowed in a database name. Database name must consist of combination of alpha-numeric characters.", seen)
        ' The in-use message is not shown directly; the shown text names a log file. The path is
        ' taken from between "logfile at " and " for further", and the file is read to find the
        ' message.
        Dim logFile As String = Text.RegularExpressions.Regex.Match(seen, "logfile at (.+) for further").Groups(1).Value
        Assert.Contains("A database named " & tag & "A already exists. Please choose another name.", IO.File.ReadAllText(logFile))
        ' Both refusals leave A open and the user with two databases, WIAData and A, so neither
        ' attempt made anything.
        Assert.Equal("Database: " & tag & "A", main.stbrMain.Text)
        Assert.Equal(2, CInt(Db.Execute("SystemData Instance", "SELECT COUNT(*) FROM UserDBs WHERE UserID = @p0", userID)))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub OpenDBListsTheUsersOtherDatabasesWithFoldersAndOpensTheChosenOne()
        ' Four databases are made, and D, made last, is the active one. Only A gets a folder here.
        ' The dialog lists A and WIAData and reports B and C as deleted, while the open D appears
        ' in neither.
        MakeDB(tag & "A")
        MakeDB(tag & "B")
        MakeDB(tag & "C")
        MakeDB(tag & "D")
        IO.Directory.CreateDirectory(userData & tag & "A")
        Dim main As frmMain = Session.LogOn(User, Password)
        Dim listed As String = Nothing
        Dim deleted As String = Nothing
        Dim opened As Boolean
        Using d As New Dialogs(Function(f)
                                   Dim dlg As frmOpenDlg = TryCast(f, frmOpenDlg)
                                   ' The answer acts only once the dialog's list is filled. The
                                   ' listing and the deleted-databases text are captured before
                                   ' WIAData is chosen.
                                   If dlg Is Nothing OrElse dlg.cbOpenDB.Items.Count = 0 Then Return False
                                   listed = String.Join(",", dlg.cbOpenDB.Items.Cast(Of Object))
                                   deleted = dlg.txtDeletedDbs.Text
                                   dlg.cbOpenDB.SelectedIndex = dlg.cbOpenDB.FindStringExact("WIAData")
                                   ' FindStringExact returns -1 when WIAData is not listed. The
                                   ' answer then gives up instead of clicking Open with nothing
                                   ' chosen.
                                   If dlg.cbOpenDB.SelectedIndex < 0 Then Return False
                                   ' Clicked from the dialog's own loop, so the message box it shows gets answered.
                                   dlg.BeginInvoke(New Action(AddressOf dlg.btnOpenDB.PerformClick))
                                   Return True
                               End Function)
            ' doOpenDB is called directly with the item text and returns whether a database was
            ' opened. Its dialogs run inside this call, so Seen is read before Dialogs is
            ' disposed.
            opened = New MenuItemProcs().doOpenDB("&OPEN DB")
            Assert.Contains("The database WIAData is now open.", String.Join(" | ", d.Seen))
        End Using

        ' B and C have no folder under "User Data"; the default database, where the user started, has one.
        Assert.Equal(tag & "A,WIAData", listed)
        Assert.Equal(tag & "B, " & tag & "C", deleted)
        Assert.True(opened)
        ' Opening WIAData changes the session's database but keeps the same user, and the WIADB
        ' connection string names WIAData again.
        Assert.Equal("WIAData", Session.Settings().DBName)
        Assert.Equal(userID, Session.Settings().UserID)
        Assert.Equal("WIAData", DataSetting("WIADB Sql Connection String", "Database"))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub LinkToServerPointsTheSixConnectionsAtTheServerAndLogsOnThroughIt()
        ' The server is rebuilt as "localhost," plus the part of the current WIADB server value
        ' after its comma. For example, "host,3307" gives "localhost,3307". Index 1 of Split
        ' requires a comma to be present.
        Dim server As String = "localhost," & DataSetting("WIADB Sql Connection String", "server").Split(","c)(1)
        Dim main As frmMain = Session.LogOn(User, Password)
        Dim refusal As String = Nothing
        ' The link form is pressed twice: first with an empty server to capture the refusal text,
        ' then with the rebuilt server. Any other form, such as the logon that follows, goes to
        ' Answer.
        Click(main, "&Link to Server", Function(f)
                                            Dim link As frmLinkToServer = TryCast(f, frmLinkToServer)
                                            If link Is Nothing Then Return Answer(f, "")
                                            link.btnLnkServer.PerformClick()
                                            refusal = link.lblErrMsg.Text
                                            link.txtServer.Text = server
                                            link.btnLnkServer.PerformClick()
                                            Return True
                                        End Function)

        Assert.Equal("Please enter the name of a server to link to.", refusal)
        ' All six connection strings must name the server. " Sql" is appended only to keys without
        ' a space, so "LXDB" looks up "LXDB Sql Connection String", while "WIALXSystem SQL" gets
        ' only " Connection String".
        For Each cs As String In {"WIADB", "WIATempDB", "LXDB", "LXTempDB", "WIALXSystem SQL", "ZalleTiaData"}
            Assert.Equal(server, DataSetting(cs & If(cs.Contains(" "), "", " Sql") & " Connection String", "server"))
        Next
        ' After linking, the user is logged on again through the server, and the main window shows
        ' WIAData open.
        Assert.True(main.isAuthenticated)
        Assert.Equal("Database: WIAData", main.stbrMain.Text)
        main.Dispose()
    End Sub

End Class

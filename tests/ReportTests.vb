Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports MileVex
Imports TalleTia
Imports ZalleTia

''' <summary>
''' Reports: each report menu item opens frmReportViewer with its report class and the data set that
''' clsReports gets for it; the parameter rules of clsReports; the users' guides of the Help menu.
''' </summary>
Public Class ReportTests

    ''' <summary>Selects the Reports node and clicks the report's menu item as a user would.</summary>
    Private Shared Function OpenReport(ByVal main As frmMain, ByVal item As String) As ReportClass
        ' Selecting the Reports node adds the Re&ports menu, which is then searched for the item.
        ' The node is not deselected first.
        main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Reports")
        Application.DoEvents()
        Dim reports As MenuItem = main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Re&ports")
        Using d As New Dialogs()
            reports.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = item).PerformClick()
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
        ' Fails unless the report viewer is the active MDI child. The report shown is taken from
        ' the viewer's source.
        Dim viewer As frmReportViewer = Assert.IsType(Of frmReportViewer)(main.ActiveMdiChild)
        Return CType(viewer.crvReport.ReportSource, ReportClass)
    End Function

    ''' <summary>
    ''' Calls a non-public instance method of clsReports that takes one string. A wrong name makes
    ''' GetMethod give Nothing, and the call then throws.
    ''' </summary>
    Private Shared Function Invoke(ByVal rpt As clsReports, ByVal method As String, ByVal arg As String) As Object
        Return GetType(clsReports).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rpt, New Object() {arg})
    End Function

    ''' <summary>
    ''' Writes to the same path that Session.Settings reads, so the program's code sees the change
    ''' on its next read.
    ''' </summary>
    Private Shared Sub Save(ByVal uv As UserVariables)
        clsSerialize.serializeUserVariables(uv, System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
    End Sub

    ''' <summary>Rows of a user of the tests' own, so other work in the shared databases doesn't show.</summary>
    Private Shared Function TestUser() As Integer
        ' INSERT IGNORE makes repeated calls reuse a single user. The INSERT returns no rows, so
        ' the scalar result is the SELECT's UserID. IsWageUser is 1, which
        ' UserTypeIsTheOneStoredForTheUser relies on.
        Return CInt(Db.Execute("Metadata Instance", "INSERT IGNORE INTO Users (UserName, Password, ApplicationID, RoleID, IsWageUser) VALUES (@p0, '-', 1, 2, 1); " &
            "SELECT UserID FROM Users WHERE UserName = @p0", "rpt12wage"))
    End Function

    Private Shared ReadOnly WIAData() As String = {
        "INSERT INTO WIAParticipant (UserID, ObsNumber, IndividualIdentifier, FundingStreamAbbrv, ParticipationDate, ExitDate, ReceivedTraining, WagesQ1) VALUES " &
        "(@p0, 1, '912120001', 'Adult', '2005-07-01', '2006-01-31', 1, 5000), (@p0, 2, '912120002', 'Adult', '2005-08-01', NULL, 1, 0), (@p0, 3, '912120003', 'OY', '2005-07-01', '2006-02-28', 0, 0)",
        "INSERT INTO WIAPerfGroup (UserID, ParticipantID, GroupID) SELECT UserID, ParticipantID, CONCAT(FundingStreamAbbrv, '-CR-', ObsNumber) FROM WIAParticipant WHERE UserID = @p0",
        "INSERT INTO WIAMetric (UserID, FundingStreamAbbrv, MeasureAbbrv, MeasureName, Numerator, Denominator, Result) VALUES " &
        "(@p0, 'Adult', 'EER', 'Entered Employment Rate', 3, 4, 75), (@p0, 'DW', 'ERR', 'Employment Retention Rate', 3, 5, 60), (@p0, 'NEG', 'AE', 'Average Earnings', 30000, 3, 10000)",
        "INSERT INTO WIARVCounts (UserID, FileRecordLayoutTypeID, ItemCode, ReportedValue) VALUES (@p0, 602, 'Adult-EER-Num', 2), (@p0, 602, 'Adult-EER-Den', 4), " &
        "(@p0, 602, 'NEG-AE-Num', 24000), (@p0, 602, 'NEG-AE-Den', 3), (@p0, 602, 'Adult-Spending', 1000)",
        "INSERT INTO TableO (UserID, ETAAssignedNumber, LocalAreaName, O1) VALUES (@p0, @p0, 'Rpt12 Area', '7')",
        "INSERT INTO DEVSample (ParticipantID, UserID, FundingStreamAbbrv) SELECT ParticipantID, UserID, FundingStreamAbbrv FROM WIAParticipant WHERE UserID = @p0 AND ObsNumber = 1",
        "INSERT INTO DEVRow (ParticipantID, colID, ReportedValue, DEVIndicator) SELECT s.ParticipantID, e.colID, '2005-07-01', 0 FROM DEVSample s, DEVElement e WHERE s.UserID = @p0 AND e.ColumnName = 'ParticipationDate'"}

    ''' <summary>
    ''' Two veterans are inserted; one participant has DVOP service and two have LVER service, so
    ''' DVOP or LVER covers all three. Performance groups go only to the two exited participants.
    ''' </summary>
    Private Shared ReadOnly LXData() As String = {
        "INSERT INTO LXParticipant (UserID, ObsNumber, IndividualIdentifier, ParticipationDate, ExitDate, Veteran, DVOPService, LVERService) VALUES " &
        "(@p0, 1, '912120001', '2005-07-01', '2006-01-31', 1, 1, 0), (@p0, 2, '912120002', '2005-08-01', '2006-01-31', 1, 0, 1), (@p0, 3, '912120003', '2005-09-01', NULL, 0, 0, 1)",
        "INSERT INTO LXPerfGroup (UserID, ParticipantID, GroupID) SELECT UserID, ParticipantID, CONCAT('LX-EER-', ObsNumber) FROM LXParticipant WHERE UserID = @p0 AND ObsNumber < 3"}

    ''' <summary>
    ''' The tables are listed so that rows copied from the participants are deleted before the
    ''' participants themselves. ImportErrors is in both lists, so every call leaves exactly one
    ''' import error for the user.
    ''' </summary>
    Private Shared Sub InsertData(ByVal instance As String, ByVal tables() As String, ByVal inserts() As String)
        Dim u As Integer = TestUser()
        For Each t As String In tables
            Db.Execute(instance, "DELETE FROM " & t & " WHERE UserID = @p0", u)
        Next
        Db.Execute(instance, "INSERT INTO ImportErrors (UserID, FileRecordLayoutTypeID, ObsNumber, RecordIdentifier, ColumnName, ColumnValue, ErrorType, ErrorMessage, ImportDate) " &
            "VALUES (@p0, 601, 4, '912120004', 'WagesQ1', 'abc', 'Error', 'Rpt12 wages must be a number', NOW())", u)
        For Each statement As String In inserts
            Db.Execute(instance, statement, u)
        Next
    End Sub

    ''' <summary>Each report from its menu item, with the data set its procedure gives for the user's rows.</summary>
    <Theory>
    <InlineData("wiauser", "RV Summary Adult", "rptWIA_RVSummary_Adult", "MeasureAbbrv=EER|ReportedValue=50.00|ValidatedValue=75.00|PercentError=-33.33")>
    <InlineData("wiauser", "RV Summary Dislocated Worker", "rptWIA_RVSummary_DW", "MeasureAbbrv=ERR|ValidatedNumerator=3.00|ValidatedDenominator=5")>
    <InlineData("wiauser", "RV Summary NEG", "rptWIA_RVSummary_NEG", "MeasureAbbrv=AE|ReportedValue=8000.00|ValidatedValue=10000.00")>
    <InlineData("wiauser", "DEV Summary Adult", "rptWIA_DEVSummaryAnalytical", "ColumnName=ParticipationDate|ReportedValue=2005-07-01|DEVIndicator=0")>
    <InlineData("wiauser", "ETA 9091 Table L", "rptETA9091TableLCol5", "Program=Adult|CompletedTraining=2|EnteredEmployment=1|EntryRelatedToTrainingRate=50.0")>
    <InlineData("wiauser", "ETA 9091 Table M", "rptETA9091TableM", "Program=Total Youth|TotalParticipantsServed=1|TotalExiters=1")>
    <InlineData("wiauser", "ETA 9091 Table N", "rptETA9091TableN", "ProgramActivity=Adult|TotalFederalSpending=1000.00|ParticipantsServed=2|CostPerParticipant=500.00")>
    <InlineData("wiauser", "ETA 9091 Table O", "rptETA9091TableO", "LocalAreaName=Rpt12 Area|O1=7")>
    <InlineData("wiauser", "Import Errors", "rptImportErrors", "FileType=WIA Extract File|ColumnValue=abc|ErrorMessage=Rpt12 wages must be a number")>
    <InlineData("lxuser", "ETA 9002 A Summary", "rptLX9002ASummary", "RowLabel=Total Participants|Total=3")>
    <InlineData("lxuser", "ETA 9002 B Summary", "rptLX9002BSummary", "RowLabel=Veteran Participants|Total=2")>
    <InlineData("lxuser", "ETA 9002 C Summary", "rptLX9002CSummary", "RowLabel=Entered Employment Rate|Total=50.00")>
    <InlineData("lxuser", "VETS 200 A DVOP", "rptVet200ADvop", "RowLabel=Participants Served|Total=1")>
    <InlineData("lxuser", "VETS 200 B LVER", "rptVet200BLver", "RowLabel=Participants Served|Total=2")>
    <InlineData("lxuser", "VETS 200 C DVOP and LVER", "rptVet200CDvopLver", "RowLabel=Participants Served|Total=3")>
    <InlineData("lxuser", "Import Errors", "rptImportErrors", "ObsNumber=4|ErrorMessage=Rpt12 wages must be a number")>
    Public Sub ReportOpensWithItsData(ByVal user As String, ByVal item As String, ByVal reportClass As String, ByVal expected As String)
        Dim main As frmMain = Session.LogOn(user, If(user = "wiauser", "wia2026", "lx2026"))
        ' The settings' UserID points to the test user, so the report procedures read only the
        ' rows inserted here.
        Dim uv As UserVariables = Session.Settings()
        uv.UserID = TestUser
        Save(uv)
        If user = "wiauser" Then
            ' DEVRow rows are found through their DEVSample rows, so they are removed before
            ' InsertData deletes the samples.
            Db.Execute("WIADB Instance", "DELETE r FROM DEVRow r JOIN DEVSample s ON s.ParticipantID = r.ParticipantID WHERE s.UserID = @p0", TestUser())
            InsertData("WIADB Instance", {"DEVSample", "WIAPerfGroup", "WIAParticipant", "WIAMetric", "WIARVCounts", "TableO", "ImportErrors"}, WIAData)
        Else
            InsertData("LXDB Instance", {"LXPerfGroup", "LXParticipant", "ImportErrors"}, LXData)
        End If

        Dim report As ReportClass = OpenReport(main, item)
        Assert.Equal(reportClass, report.GetType.Name)
        Dim rows As DataRowCollection = report.Tables(0).Rows
        ' Each "column=value" pair, split on "|", must hold in the same row. The values are
        ' compared as strings, so formatting such as "50.00" must match exactly.
        Assert.Contains(rows.Cast(Of DataRow), Function(r) expected.Split("|"c).All(Function(c) r(c.Split("="c)(0)).ToString() = c.Split("="c)(1)))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ParameterTypesAndFundingStreamComeFromTheMetadataAndMenuItem()
        ' Logging on and closing at once leaves a settings file that the clsReports calls read.
        Session.LogOn("wiauser", "wia2026").Dispose()
        Dim rpt As New clsReports("rptWIA_RVSummary_DW")
        ' The type names match without regard to case. A date parameter is passed as a string.
        Assert.Equal(DbType.Int32, Invoke(rpt, "getDataType", "int"))
        Assert.Equal(DbType.Int32, Invoke(rpt, "getDataType", "INTEGER"))
        Assert.Equal(DbType.String, Invoke(rpt, "getDataType", "date"))
        ' The stream comes from the MIName in the settings file. A name that contains both ADULT
        ' and DISLOCATED WORKER gives Adult, and a name with no stream gives Nothing.
        Dim expected As New Dictionary(Of String, String) From {{"RV SUMMARY DISLOCATED WORKER", "DW"}, {"ADULT DISLOCATED WORKER", "Adult"},
            {"DEV SUMMARY NEG", "NEG"}, {"DEV SUMMARY OLDER YOUTH", "OY"}, {"DEV SUMMARY YOUNGER YOUTH", "YY"}, {"IMPORT ERRORS", Nothing}}
        For Each pair As KeyValuePair(Of String, String) In expected
            Dim uv As UserVariables = Session.Settings()
            uv.MIName = pair.Key
            Save(uv)
            Assert.Equal(pair.Value, Invoke(rpt, "getParamValue", "@psFundingStreamAbbrv"))
        Next
        ' @ReportName gives the report name that was passed to the constructor.
        Assert.Equal("rptWIA_RVSummary_DW", Invoke(rpt, "getParamValue", "@ReportName"))
    End Sub

    <Fact>
    Public Sub UserTypeIsTheOneStoredForTheUser()
        Session.LogOn("wiauser", "wia2026").Dispose()
        ' The type is 0 for the logged-on user. It becomes 1 once the settings point to the test
        ' user, whose row was inserted with IsWageUser 1.
        Assert.Equal(0, New clsReports("rptWIA_RVSummary_DW").getUserType())
        Dim uv As UserVariables = Session.Settings()
        uv.UserID = TestUser()
        Save(uv)
        Assert.Equal(1, New clsReports("rptWIA_RVSummary_DW").getUserType())
    End Sub

    <Fact>
    Public Sub UsersGuideOpensItsPdfWithTheSystemViewerAndOtherItemsAreLogged()
        ' A stand-in for the desktop's opener records what it was asked to open.
        Dim bin As String = IO.Path.Combine(IO.Path.GetTempPath(), "rpt12bin")
        Dim opened As String = IO.Path.Combine(bin, "opened.txt")
        IO.Directory.CreateDirectory(bin)
        ' Deleting the old result keeps the wait loop below from reading a file left by an earlier
        ' run.
        IO.File.Delete(opened)
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        ' Putting bin first on PATH makes the script found ahead of any other xdg-open. The script
        ' writes its first argument to opened.txt.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Dim help As MenuItem = main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "&Help")
        Using d As New Dialogs()
            help.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "LX Users Guide").PerformClick()
            Assert.Empty(d.Seen)
        End Using
        ' The opener runs as a separate process, so the test polls for up to 50 × 100 ms = 5
        ' seconds.
        For i As Integer = 1 To 50
            If IO.File.Exists(opened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim pdf As String = IO.File.ReadAllText(opened).Trim()
        Assert.EndsWith("/Help Documents/DRVS LX Users Guide.pdf", pdf)
        ' The path written must name a file that starts with the PDF signature.
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf))

        Using d As New Dialogs()
            ' An unknown guide name shows one box and writes the error to the log.
            Call New MenuItemProcs().doDRVSDocument("SOME OTHER GUIDE")
            Assert.Single(d.Seen)
        End Using
        ' The newest log file, judged by last write time, holds this run's entry.
        Dim log As String = IO.Directory.GetFiles(New clsUserConfig().LogFilePath).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
        Assert.Contains("Error invalid help menu item.", IO.File.ReadAllText(log))
        main.Dispose()
    End Sub

End Class

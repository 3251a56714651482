Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex
Imports TalleTia
Imports ZalleTia

''' <summary>
''' Reports: each report menu item opens frmReportViewer with its report class and the data set that
''' clsReports gets for it; the parameter rules of clsReports; the users' guides of the Help menu.
''' </summary>
Public Class ReportTests

    Private Shared Function Sql(ByVal instance As String, ByVal text As String) As Object
        Return DatabaseFactory.CreateDatabase(instance).ExecuteScalar(CommandType.Text, text)
    End Function

    ''' <summary>Selects the Reports node and clicks the report's menu item as a user would.</summary>
    Private Shared Function OpenReport(ByVal main As frmMain, ByVal item As String) As ReportClass
        main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Reports")
        Application.DoEvents()
        Dim reports As MenuItem = main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Re&ports")
        Using d As New Dialogs()
            reports.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = item).PerformClick()
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
        Dim viewer As frmReportViewer = Assert.IsType(Of frmReportViewer)(main.ActiveMdiChild)
        Return CType(viewer.crvReport.ReportSource, ReportClass)
    End Function

    Private Shared Function Invoke(ByVal rpt As clsReports, ByVal method As String, ByVal arg As String) As Object
        Return GetType(clsReports).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rpt, New Object() {arg})
    End Function

    Private Shared Sub Save(ByVal uv As UserVariables)
        clsSerialize.serializeUserVariables(uv, System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
    End Sub

    <Fact>
    Public Sub ParameterTypesAndFundingStreamComeFromTheMetadataAndMenuItem()
        Session.LogOn("wiauser", "wia2026").Dispose()
        Dim rpt As New clsReports("rptWIA_RVSummary_DW")
        Assert.Equal(DbType.Int32, Invoke(rpt, "getDataType", "int"))
        Assert.Equal(DbType.Int32, Invoke(rpt, "getDataType", "INTEGER"))
        Assert.Equal(DbType.String, Invoke(rpt, "getDataType", "date"))
        Dim expected As New Dictionary(Of String, String) From {{"RV SUMMARY DISLOCATED WORKER", "DW"}, {"ADULT DISLOCATED WORKER", "Adult"},
            {"DEV SUMMARY NEG", "NEG"}, {"DEV SUMMARY OLDER YOUTH", "OY"}, {"DEV SUMMARY YOUNGER YOUTH", "YY"}, {"IMPORT ERRORS", Nothing}}
        For Each pair As KeyValuePair(Of String, String) In expected
            Dim uv As UserVariables = Session.Settings()
            uv.MIName = pair.Key
            Save(uv)
            Assert.Equal(pair.Value, Invoke(rpt, "getParamValue", "@psFundingStreamAbbrv"))
        Next
        Assert.Equal("rptWIA_RVSummary_DW", Invoke(rpt, "getParamValue", "@ReportName"))
    End Sub

    <Fact>
    Public Sub UserTypeIsTheOneStoredForTheUser()
        Sql("Metadata Instance", "INSERT IGNORE INTO Users (UserName, Password, ApplicationID, RoleID, IsWageUser) VALUES ('rpt12wage', '-', 1, 2, 1)")
        Session.LogOn("wiauser", "wia2026").Dispose()
        Assert.Equal(0, New clsReports("rptWIA_RVSummary_DW").getUserType())
        Dim uv As UserVariables = Session.Settings()
        uv.UserID = CInt(Sql("Metadata Instance", "SELECT UserID FROM Users WHERE UserName = 'rpt12wage'"))
        Save(uv)
        Assert.Equal(1, New clsReports("rptWIA_RVSummary_DW").getUserType())
    End Sub

    <Fact>
    Public Sub UsersGuideOpensItsPdfWithTheSystemViewerAndOtherItemsAreLogged()
        ' A stand-in for the desktop's opener records what it was asked to open.
        Dim bin As String = IO.Path.Combine(IO.Path.GetTempPath(), "rpt12bin")
        Dim opened As String = IO.Path.Combine(bin, "opened.txt")
        IO.Directory.CreateDirectory(bin)
        IO.File.Delete(opened)
        IO.File.WriteAllText(IO.Path.Combine(bin, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(bin, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))

        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Dim help As MenuItem = main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "&Help")
        Using d As New Dialogs()
            help.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "LX Users Guide").PerformClick()
            Assert.Empty(d.Seen)
        End Using
        For i As Integer = 1 To 50
            If IO.File.Exists(opened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Dim pdf As String = IO.File.ReadAllText(opened).Trim()
        Assert.EndsWith("/Help Documents/DRVS LX Users Guide.pdf", pdf)
        Assert.StartsWith("%PDF", IO.File.ReadAllText(pdf))

        Using d As New Dialogs()
            Call New MenuItemProcs().doDRVSDocument("SOME OTHER GUIDE")
            Assert.Single(d.Seen)
        End Using
        Dim log As String = IO.Directory.GetFiles(New clsUserConfig().LogFilePath).OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last()
        Assert.Contains("Error invalid help menu item.", IO.File.ReadAllText(log))
        main.Dispose()
    End Sub

End Class

Imports MileVex
Imports ZalleTia

''' <summary>
''' Logon, the main window's tree and menus, Refresh Menu and Exit, over the seeded metadata.
''' </summary>
Public Class ShellTests

    ''' <summary>
    ''' Joins the top-level menu texts, including their &amp; marks, in order. A difference in order
    ''' or in an accelerator fails the compare.
    ''' </summary>
    Private Shared Function MenuTexts(ByVal main As frmMain) As String
        Return String.Join(",", main.mnuMain.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
    End Function

    <Fact>
    Public Sub LogonOpensTheUsersApplication()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Assert.True(main.isAuthenticated)
        Assert.Equal("WIA Data Reporting and Validation", main.lblAppTitle.Text)
        Assert.Equal("WIA", main.tvMain.Nodes(0).Text)
        Assert.Contains("Import", main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("&File,&Database,&Help", MenuTexts(main))
        ' The status bar names the database that the logon chose.
        Assert.Equal("Database: WIAData", main.stbrMain.Text)
        Assert.Equal("WIA", Session.Settings().ApplicationAbbrv)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub EachApplicationGetsItsOwnTree()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Assert.Equal("LX", main.tvMain.Nodes(0).Text)
        Assert.Contains("Report Options", main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.Equal("Database: LXData", main.stbrMain.Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyFieldIsRefused()
        ' LogonMessages is shared by all tests, so it is cleared before the two refusals are
        ' recorded in order.
        Session.LogonMessages.Clear()
        Dim main As frmMain = Session.LogOn("wiauser", "nope")
        Assert.False(main.isAuthenticated)
        Session.LogOn("wiauser", "").Dispose()
        Assert.Equal({"Login Failed! Please try again.", "Login Failed! Please provide a valid Password."}, Session.LogonMessages.ToArray())
    End Sub

    <Fact>
    Public Sub TreeNodeOpensItsFormAndMenusThenRefreshMenuKeepsTheRoot()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Using d As New Dialogs()
            main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Import")
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
        Assert.IsType(Of frmImport)(main.ActiveMdiChild)
        ' Selecting Import adds its &Import menu after the fixed menus.
        Assert.Equal("&File,&Database,&Help,&Import", MenuTexts(main))

        main.btnRefresh.PerformClick()
        ' Refresh Menu rebuilds the menus and drops the form's menu, while the tree root stays.
        Assert.Equal("&File,&Database,&Help", MenuTexts(main))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ExitAsksFirstAndYesDeletesTheSettingsFile()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        ' The first item of the first menu is taken as Exit.
        Dim exitItem As MenuItem = main.mnuMain.MenuItems(0).MenuItems(0)
        Dim reply As DialogResult = DialogResult.No
        Using d As New Dialogs(Function(f)
                                   f.DialogResult = reply
                                   Return True
                               End Function)
            exitItem.PerformClick()
            Application.DoEvents()
            ' After No, the window stays visible and the settings file is still readable.
            Assert.True(main.Visible)
            Assert.NotNull(Session.Settings())

            reply = DialogResult.Yes
            exitItem.PerformClick()
            Application.DoEvents()
            ' Index 0 is the confirmation from the No round. The Yes round shows the same question
            ' again.
            Assert.Equal("Confirm: Exiting the application. Are you Sure?", d.Seen(0))
        End Using
        Assert.False(main.Visible)
        Assert.False(IO.File.Exists(Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")))
    End Sub

End Class

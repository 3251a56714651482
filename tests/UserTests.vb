' Drives the Tools forms through Session: Add User, Change Password, Change User Details, Comments
' and About. Each test logs on as a seeded or throwaway user, opens a form from the tree and fills
' its controls. It then presses the form's button and reads the form's message list or the dialog
' text. AddUser and DeleteUser write and remove rows in the user tables directly, and NegValTests
' uses them too. Tests that create a user delete it in Finally.
Imports MileVex
Imports ZalleTia

''' <summary>
''' Tools: Add User, Change Password, Change User Details, Comments and About, opened from the
''' tree. Users the tests add are throwaway users, deleted afterwards; the seeded users' passwords
''' are never changed.
''' </summary>
Public Class UserTests

    ''' <summary>A throwaway WIA user (role User, WIAData active): its login id.</summary>
    Friend Shared Function AddUser(ByVal password As String) As String
        ' The name is "t" plus 12 hex digits of a new Guid: 13 characters, within the form's 3 to
        ' 20 limit, and new on each call.
        Dim name As String = "t" & Guid.NewGuid.ToString("N").Substring(0, 12)
        ' Two statements run in one command. The first adds the user row with the WIA application
        ' and the User role; the second adds an active WIAData link found through the new name.
        ' The password is stored in the Security.Encrypt form that logon sends.
        Db.Execute("Metadata Instance", "INSERT INTO Users (UserName, Password, Name, EmailAddress, ApplicationID, RoleID) " &
            "SELECT @p0, @p1, 'Temp User', '', a.ApplicationID, r.RoleID FROM Applications a, Roles r WHERE a.ApplicationAbbrv = 'WIA' AND r.RoleName = 'User'; " &
            "INSERT INTO WIALXSystem.UserDBs (UserID, DBNamesID, IsActive) " &
            "SELECT u.UserID, d.DBNamesID, 1 FROM Users u, WIALXSystem.DBNames d WHERE u.UserName = @p0 AND d.DBName = 'WIAData'", name, Security.Encrypt(password))
        Return name
    End Function

    Friend Shared Sub DeleteUser(ByVal name As String)
        ' UserDBs is cleared first because its rows are found through the Users row that the
        ' second statement deletes.
        Db.Execute("Metadata Instance", "DELETE FROM WIALXSystem.UserDBs WHERE UserID IN (SELECT UserID FROM Users WHERE UserName = @p0); " &
            "DELETE FROM Users WHERE UserName = @p0", name)
    End Sub

    Private Shared Sub FillAddUser(ByVal f As frmAddUser, ByVal loginID As String)
        f.txtLoginID.Text = loginID
        f.txtPassword.Text = "secret123"
        f.txtPasswordConfirm.Text = "secret123"
        f.txtName.Text = "New User"
        ' Each choice is picked by exact text; FindStringExact gives -1 when the text is missing,
        ' which clears the selection.
        f.cbAccessLevel.SelectedIndex = f.cbAccessLevel.FindStringExact("User")
        f.lbDatabases.SelectedIndex = f.lbDatabases.FindStringExact("WIAData")
        f.cbActiveDB.SelectedIndex = f.cbActiveDB.FindStringExact("WIAData")
        ' Any box that Create shows is closed with OK; the tests read the outcome from lbErrMsg
        ' instead.
        Using New Dialogs()
            f.btnCreate.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub AddedUserLogsOnWithTheRoleAndDatabaseChosen()
        ' The name is made here rather than through AddUser, because the form itself must create
        ' the user; Finally still removes it.
        Dim name As String = "t" & Guid.NewGuid.ToString("N").Substring(0, 12)
        Try
            Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
            Dim f As frmAddUser = DirectCast(Session.Open(main, "Add User"), frmAddUser)
            FillAddUser(f, name)
            Assert.Equal("User '" & name & "' added successfully.", f.lbErrMsg.Items(0))

            Dim added As frmMain = Session.LogOn(name, "secret123")
            Assert.True(added.isAuthenticated)
            ' RoleName is read from the settings file, which the added user's logon has just
            ' written.
            Assert.Equal("User", Session.Settings().RoleName)
            Assert.Equal("Database: WIAData", added.stbrMain.Text)
            ' Adding users is for Administrators only.
            Dim tools As TreeNode = added.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Tools")
            Assert.DoesNotContain("Add User", tools.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
            added.Dispose()
            main.Dispose()
        Finally
            DeleteUser(name)
        End Try
    End Sub

    <Fact>
    Public Sub AddUserRefusesATakenLoginIdAndAnInvalidField()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Dim f As frmAddUser = DirectCast(Session.Open(main, "Add User"), frmAddUser)
        ' lxuser is a seeded login, so Create must refuse it and keep the typed ID in the box.
        FillAddUser(f, "lxuser")
        Assert.Equal("User cannot be added. The Login ID 'lxuser' is already taken.", f.lbErrMsg.Items(0))
        Assert.Equal("lxuser", f.txtLoginID.Text)

        ' Two characters, one short of the minimum.
        FillAddUser(f, "ab")
        Assert.True(f.lbErrMsg.Visible)
        Assert.Equal("User cannot be added. Login ID must be between 3 and 20 charcters long.", f.lbErrMsg.Items(0))

        ' The space is not one of the allowed characters.
        FillAddUser(f, "new user")
        Assert.Equal("User cannot be added. Login ID must be a combination of alph-numeric and '$' '%' '&' '_'.", f.lbErrMsg.Items(0))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ChangePasswordRefusesAWrongOldOneThenOnlyTheNewOneLogsOn()
        Dim name As String = AddUser("oldpass12")
        Try
            Dim main As frmMain = Session.LogOn(name, "oldpass12")
            Dim f As frmChangePassword = DirectCast(Session.Open(main, "Change Password"), frmChangePassword)
            f.txtNewPassword.Text = "newpass34"
            f.txtCNewpassword.Text = "newpass34"
            f.txtOldPassword.Text = "wrongpass"
            ' A wrong old password is refused first, and then the right one is tried on the same
            ' form.
            f.btnChgPassword.PerformClick()
            Assert.Equal("The old password is not correct. The password has not been changed.", f.lbErrMsg.Items(0))
            f.txtOldPassword.Text = "oldpass12"
            f.btnChgPassword.PerformClick()
            Assert.Equal("Your password has been changed.", f.lbErrMsg.Items(0))
            main.Dispose()

            ' For a refused logon, LogOn returns the disposed main window, whose isAuthenticated
            ' is False.
            Assert.False(Session.LogOn(name, "oldpass12").isAuthenticated)
            Dim again As frmMain = Session.LogOn(name, "newpass34")
            Assert.True(again.isAuthenticated)
            again.Dispose()
        Finally
            DeleteUser(name)
        End Try
    End Sub

    <Fact>
    Public Sub ChangedUserDetailsShowWhenTheUserIsPickedAgain()
        Dim name As String = AddUser("oldpass12")
        Try
            Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
            Dim f As frmChangeUserDet = DirectCast(Session.Open(main, "Change User Details"), frmChangeUserDet)
            ' Picking a user fills the fields from that user's stored details.
            f.cbUserName.SelectedIndex = f.cbUserName.FindStringExact(name)
            Assert.Equal("Temp User", f.txtName.Text)
            Assert.Equal("User", f.cbAccessLevel.Text)
            Assert.Equal("WIAData", f.cbActiveDB.Text)

            f.txtName.Text = "Renamed User"
            f.rbWageUser.Checked = True
            f.btnCreate.PerformClick()
            Assert.Equal("User details updated successfully.", f.lbErrMsg.Items(0))

            ' Moving to another user and back makes the form read the fields again.
            f.cbUserName.SelectedIndex = 0
            f.cbUserName.SelectedIndex = f.cbUserName.FindStringExact(name)
            Assert.Equal("Renamed User", f.txtName.Text)
            Assert.True(f.rbWageUser.Checked)
            main.Dispose()
        Finally
            DeleteUser(name)
        End Try
    End Sub

    <Theory>
    <InlineData("wiauser", "wia2026", "Youth")>
    <InlineData("lxuser", "lx2026", "9002 B")>
    Public Sub SavedCommentShowsWhenItsTypeIsPickedAgain(ByVal user As String, ByVal password As String, ByVal type As String)
        Dim main As frmMain = Session.LogOn(user, password)
        Dim f As frmComments = DirectCast(Session.Open(main, "Comments"), frmComments)
        ' Save with no type chosen does nothing.
        Using d As New Dialogs()
            f.btnSave.PerformClick()
            Assert.Empty(d.Seen)
        End Using
        ' The Guid makes the text unique, so a comment saved by an earlier run cannot pass the
        ' check.
        Dim text As String = "comment " & Guid.NewGuid.ToString("N")
        f.cbCommentType.SelectedIndex = f.cbCommentType.FindStringExact(type)
        f.txtComments.Text = text
        Using d As New Dialogs()
            f.btnSave.PerformClick()
            ' Dialogs.TextOf puts the caption and ": " before the message, so only the last part
            ' is compared.
            Assert.Equal("Comments saved successfully.", d.Seen.Single().Split({": "}, StringSplitOptions.None).Last())
        End Using
        ' Index 0 means no type is chosen, which disables the text box.
        f.cbCommentType.SelectedIndex = 0
        Assert.False(f.txtComments.Enabled)
        ' Picking the type again reloads its saved comment into the box.
        f.cbCommentType.SelectedIndex = f.cbCommentType.FindStringExact(type)
        Assert.Equal(text, f.txtComments.Text)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub AboutShowsItsText()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Dim f As frmAbout = DirectCast(Session.Open(main, "About"), frmAbout)
        Assert.True(f.Visible)
        Assert.Equal("Data Reporting and Validation System (DRVS) 7.0", f.lblAppName.Text)
        main.Dispose()
    End Sub

End Class

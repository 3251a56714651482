' Implements a form that edits an existing user's details against the "MetaData Instance" database
' through stored procedures. On load, the user-name combo box is filled from spGetUserNames.
' Picking a user runs spGetUserDetails, which returns four result tables that fill the name,
' email, wage-type, access-level, active-database and authorized-database controls. The Create
' button runs the four validators, gathers the control values and calls spUpdateUser, whose output
' parameters decide the message shown in lbErrMsg. Every database call first deserializes the
' stored user settings file to get the administrator's UserID and the application identifiers.
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports System.Text.RegularExpressions

''' <summary>
''' The form keeps the selected user only in cbUserName; each handler reads the current selections
''' back from the controls rather than from fields.
''' </summary>
Public Class frmChangeUserDet

    ''' <summary>
    ''' The settings path is built by plain concatenation of these two values, so the directory
    ''' value must end with a path separator for the file to be found.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' The AppSettings string is converted implicitly to Integer when the form is constructed, so a
    ''' non-numeric setting fails at construction, not at the first query.
    ''' </summary>
    Private intCommandTimeout As Integer = System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout")

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Runs once when the form loads, so the user list reflects the database at that moment only.
    ''' </summary>
    Private Sub frmChangeUserDet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*******************************************************
        ' This will populate the user names in the drop down
        '   box
        '*******************************************************
        getUserNames()
    End Sub

    ''' <summary>
    ''' Fills cbUserName with a blank entry followed by one clsMessage per row returned by
    ''' spGetUserNames, each row carrying UserID and UserName.
    ''' </summary>
    Private Sub getUserNames()
        Dim objDB As Database
        Dim objCmd As DBCommandWrapper
        Dim dtr As SqlClient.SqlDataReader
        Dim objMsg As clsMessage
        Dim strSP As String
        Dim objUser As UserVariables

        Try

            objUser = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            objDB = DatabaseFactory.CreateDatabase("MetaData Instance")
            strSP = "spGetUserNames"
            objCmd = objDB.GetStoredProcCommandWrapper(strSP)
            ' The stored user's own ID and application abbreviation are passed, so which users
            ' appear depends on who is logged in as administrator.
            objCmd.AddInParameter("@nUserID", DbType.Int32, objUser.UserID)
            objCmd.AddInParameter("@cApplicationAbbrv", DbType.String, objUser.ApplicationAbbrv)
            objCmd.CommandTimeout = Me.intCommandTimeout
            Try
                dtr = objDB.ExecuteReader(objCmd)
                objCmd.Dispose()
            Catch exp As Exception
                ' Leaving here means the blank entry is never added, so the combo box stays empty
                ' after an execution failure.
                clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure." & strSP)
                Exit Sub
            End Try
            ' add a blank object
            Me.cbUserName.Items.Add(New clsMessage(-1, ""))

            ' The blank entry with ID -1 sits at index 0; cbUserName_SelectedIndexChanged treats
            ' any ID not above zero as no selection and disables the details panel.
            Try
                If dtr.HasRows Then
                    While dtr.Read()
                        objMsg = New clsMessage(CInt(dtr("UserID")), CStr(dtr("UserName")))
                        Me.cbUserName.Items.Add(objMsg)
                    End While
                End If
            Finally
                ' The reader and connection are closed in Finally so they are released even when
                ' reading a row fails, for example on a DBNull UserID that CInt cannot convert.
                dtr.Close()
                If Not objCmd.Command.Connection Is Nothing Then objCmd.Command.Connection.Close()
            End Try
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting the user names.")
        End Try

    End Sub

    ''' <summary>
    ''' Loads one user's details by calling spGetUserDetails with that user's ID, the application
    ''' abbreviation and the administrator's ID, then hands each result table to the matching
    ''' populate routine.
    ''' </summary>
    Private Sub getUserDetails(ByVal UserID As Integer)
        Dim dsUser As DataSet
        Dim objDB As Database
        Dim objCmd As DBCommandWrapper
        Dim strSP As String
        Dim dtUser As DataTable
        Dim dtRoles As DataTable
        Dim dtAuthDBs As DataTable
        Dim dtActiveDBs As DataTable
        Dim objUser As UserVariables

        Try

            objUser = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            objDB = DatabaseFactory.CreateDatabase("MetaData Instance")
            strSP = "spGetUserDetails"
            objCmd = objDB.GetStoredProcCommandWrapper(strSP)
            objCmd.AddInParameter("@nUserID", DbType.Int32, UserID)
            objCmd.AddInParameter("@cApplicationAbbrv", DbType.String, objUser.ApplicationAbbrv)
            ' The administrator ID comes from the deserialized settings, not from the selected
            ' user, so the procedure can tell who is asking.
            objCmd.AddInParameter("@nAdminUserID", DbType.Int32, objUser.UserID)
            objCmd.CommandTimeout = Me.intCommandTimeout
            Try
                dsUser = objDB.ExecuteDataSet(objCmd)
                objCmd.Dispose()
            Catch exp As Exception
                clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure." & strSP)
            End Try

            ' The procedure's result tables are read by position: 0 is the user row, 1 the roles,
            ' 2 the databases the user is already authorized for, and 3 the candidate databases
            ' for both the active-database combo box and the authorization list.
            If (Not (dsUser Is Nothing)) AndAlso dsUser.Tables.Count > 0 Then
                ' Populate the User Details section
                If (Not (dsUser.Tables(0) Is Nothing)) AndAlso dsUser.Tables(0).Rows.Count > 0 Then
                    dtUser = dsUser.Tables(0)
                    Me.populateUserDet(dtUser)
                Else
                    ' A Nothing dtUser tells populateRoles and populateActiveDB that there is no
                    ' user row, so they fill their lists but preselect nothing.
                    dtUser = Nothing
                End If

                ' Populate the Access Level section
                If (Not (dsUser.Tables(1) Is Nothing)) AndAlso dsUser.Tables(1).Rows.Count > 0 Then
                    dtRoles = dsUser.Tables(1)
                    ' call the popualteRoles function
                    Me.populateRoles(dtRoles, dtUser)
                End If
                ' create the datatable for the Authorized databases
                If (Not (dsUser.Tables(2) Is Nothing)) AndAlso dsUser.Tables(2).Rows.Count > 0 Then
                    ' An empty result table leaves its variable Nothing; for the authorized set
                    ' this makes populateAuthDB list the databases with none selected.
                    dtAuthDBs = dsUser.Tables(2)
                End If
                ' create the datatable for the Active database
                If (Not (dsUser.Tables(3) Is Nothing)) AndAlso dsUser.Tables(3).Rows.Count > 0 Then
                    dtActiveDBs = dsUser.Tables(3)
                End If
                ' Populate the Active Database drop down
                Me.populateActiveDB(dtActiveDBs, dtUser)
                ' Populate the authorized databases listbox
                Me.populateAuthDB(dtAuthDBs, dtActiveDBs)
            End If

            ' The connection is closed only on the normal path; an exception skips this line and
            ' goes straight to the handler.
            If Not objCmd.Command.Connection Is Nothing Then objCmd.Command.Connection.Close()

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error fetching the user details.")
        End Try
    End Sub

    ''' <summary>
    ''' Lists every row of dtAdmin (the candidate databases) in lbDatabases and marks as selected
    ''' each one whose DBUserName also appears in dt (the authorized set).
    ''' </summary>
    Private Sub populateAuthDB(ByVal dt As DataTable, ByVal dtAdmin As DataTable)
        '*************************************************************************
        ' This will populate the multi select listbox with the Authorized
        '   databases.
        '*************************************************************************

        Dim flagNoRows As Boolean
        Dim drAuthDBs As DataRow
        Dim objMsg As clsMessage
        Dim drAdminDBs As DataRow

        ' clears the listbox
        Me.lbDatabases.Items.Clear()
        Try
            ' flagNoRows lets a Nothing or empty authorized table be treated as "nothing to
            ' select" instead of being looped over.
            If (Not dt Is Nothing) AndAlso dt.Rows.Count > 0 Then
                flagNoRows = False
            Else
                flagNoRows = True
            End If
            Me.lbDatabases.BeginUpdate()
            ' Each candidate row is compared by DBUserName against every authorized row; with
            ' candidates A, B, C and authorized rows B and C, all three are listed and B and C are
            ' selected.
            For Each drAdminDBs In dtAdmin.Rows
                objMsg = New clsMessage(CInt(drAdminDBs("DBNamesID")), drAdminDBs("DBUserName"))
                Me.lbDatabases.Items.Add(objMsg)
                If Not flagNoRows Then
                    For Each drAuthDBs In dt.Rows
                        ' select this db from the list if it is authorized
                        If (drAdminDBs("DBUserName") = drAuthDBs("DBUserName")) Then
                            Me.lbDatabases.SelectedItem = objMsg
                        End If
                    Next
                End If
            Next
            ' BeginUpdate and EndUpdate bracket the additions so the list box redraws once, not
            ' once per added item.
            Me.lbDatabases.EndUpdate()

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the drop down for the authorized databases.")
        End Try
    End Sub

    ''' <summary>
    ''' Fills cbAccessLevel with a blank entry and one entry per role, preselecting the role whose
    ''' RoleID equals the user's RoleID.
    ''' </summary>
    Private Sub populateRoles(ByVal dt As DataTable, ByVal dtUser As DataTable)
        '**************************************************************************
        ' This will populate the Access Level drop down
        '
        '**************************************************************************
        Dim intRoleID As Integer
        Dim objMsg As clsMessage
        Dim drRoles As DataRow
        Try
            ' only select the item if the user is in edit mode
            If (Not dtUser Is Nothing) AndAlso Not (dtUser.Rows(0)("RoleID") Is System.DBNull.Value) Then
                intRoleID = CInt(dtUser.Rows(0)("RoleID"))
            Else
                intRoleID = -1
            End If
            ' clears the combobox
            Me.cbAccessLevel.Items.Clear()
            ' insert a blank item
            Me.cbAccessLevel.Items.Add(New clsMessage(-1, ""))
            ' The blank entry added just above has ID -1, which validateAccess rejects, so an
            ' access level must be picked before saving.
            For Each drRoles In dt.Rows
                objMsg = New clsMessage(CInt(drRoles("RoleID")), drRoles("RoleName"))
                Me.cbAccessLevel.Items.Add(objMsg)
                If CInt(drRoles("RoleID")) = intRoleID Then
                    Me.cbAccessLevel.SelectedItem = objMsg
                End If
            Next

        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first user row into the name, email and wage-type controls; any exception is
    ''' swallowed, leaving the controls partly filled.
    ''' </summary>
    Private Sub populateUserDet(ByVal dtUser As DataTable)
        '**************************************************
        ' This populates the user details
        '**************************************************
        Try
            If (Not dtUser Is Nothing) Then
                ' CStr fails on a DBNull name, while the email below uses ToString, which turns a
                ' DBNull into an empty string.
                Me.txtName.Text = CStr(dtUser.Rows(0)("Name"))
                Me.txtEmail.Text = dtUser.Rows(0)("EmailAddress").ToString()
                ' Exactly one of the two radio buttons is checked, so the wage type always has a
                ' value when saved.
                If CBool(dtUser.Rows(0)("IsWageUser")) Then
                    Me.rbWageUser.Checked = True
                Else
                    Me.rbNonWageUser.Checked = True
                End If
            End If
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a new user selection by enabling the details panel and loading that user's
    ''' details, or by disabling the panel for the blank entry.
    ''' </summary>
    Private Sub cbUserName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserName.SelectedIndexChanged
        '****************************************************************************
        ' This will get the user details of the user selected in the dropdown
        '****************************************************************************
        Dim objMsg As clsMessage

        Try
            objMsg = DirectCast(Me.cbUserName.SelectedItem, clsMessage)
            ' The blank entry has ID -1, so this test keeps getUserDetails from running for it and
            ' for an empty selection.
            If (Not objMsg Is Nothing) AndAlso (objMsg.ID > 0) Then
                Me.pnlUserDet.Enabled = True
                Me.getUserDetails(objMsg.ID)
            Else
                Me.pnlUserDet.Enabled = False
            End If
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the form, collects the selected user, name, email, application, role, wage type,
    ''' authorized databases and active database, and passes them to updateUser.
    ''' </summary>
    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click
        '****************************************************************
        ' This will put together the information needed to update a user 
        '   in the db
        '****************************************************************
        Dim blnIsWageUser As Boolean
        Dim intAPplId As Integer
        Dim strAuthDBs As String
        Dim objMsg As clsMessage
        Dim objUser As UserVariables
        Dim strAuthDB As Text.StringBuilder
        Dim strEmail As String
        Dim intUserID, intLevelId, intActiveDBID, intCount As Integer
        Dim strUserName As String

        Try
            Me.lbErrMsg.Items.Clear()
            ' AndAlso stops at the first validator that fails, so lbErrMsg shows the messages of
            ' that validator only; a bad name hides a missing access level until the next click.
            If Me.validateName AndAlso Me.validateAccess AndAlso Me.validateLB AndAlso Me.validateCB Then
                strAuthDB = New Text.StringBuilder
                ' deserialize to get the application info
                objUser = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
                ' get the user Id
                intUserID = DirectCast(Me.cbUserName.SelectedItem, clsMessage).ID
                strUserName = Me.txtName.Text.Trim
                strEmail = Me.txtEmail.Text.Trim
                intAPplId = objUser.ApplicationID
                intLevelId = DirectCast(Me.cbAccessLevel.SelectedItem, clsMessage).ID
                ' IIf returns an Object here, which is converted back to Boolean on assignment.
                blnIsWageUser = IIf(Me.rbWageUser.Checked, True, False)
                intCount = Me.lbDatabases.SelectedItems.Count
                ' Builds the authorized list as IDs joined by semicolons; selecting IDs 3 and 7
                ' appends "3;7;", and TrimEnd below leaves "3;7".
                For loopCount As Integer = 0 To intCount - 1
                    objMsg = DirectCast(Me.lbDatabases.SelectedItems(loopCount), clsMessage)
                    strAuthDB.Append(objMsg.ID.ToString + ";")
                Next
                ' database ids separated by semi-colon
                ' remove the extra semi-colon at the end
                strAuthDBs = strAuthDB.ToString.TrimEnd(";"c)

                ' validateCB has already ensured this selection is non-blank with an ID above
                ' zero.
                intActiveDBID = DirectCast(Me.cbActiveDB.SelectedItem, clsMessage).ID

                Me.lbErrMsg.Visible = False

                ' call the updateUser() function, passing it the parameters dug above
                Me.updateUser(intUserID, strUserName, strEmail, intAPplId, intLevelId, blnIsWageUser, strAuthDBs, intActiveDBID)
            Else
                Me.lbErrMsg.Visible = True
            End If

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error creating the user.")
        End Try
    End Sub

    ''' <summary>
    ''' Checks that a name is present and that any entered email matches the pattern; if an
    ''' exception is handled here, the function ends without Return and yields False, which blocks
    ''' the update.
    ''' </summary>
    Function validateName() As Boolean
        '***************************************************
        ' Validates Name and Email (if entered)
        '***************************************************
        Dim blnValid As Boolean = True
        Try
            If (Me.txtName.Text.Trim = "") Then
                blnValid = False
                Me.lbErrMsg.Items.Add("User details cannot be modified. Please enter a name for the user.")
            End If
            If Not (Me.txtEmail.Text.Trim = "") _
                And Not Regex.IsMatch(Me.txtEmail.Text.Trim, "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$") Then
                blnValid = False
                Me.lbErrMsg.Items.Add("User details cannot be modified. Email is optional but if entered must be in a valid email address format.")
            End If
            Return blnValid
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User Name.")
        End Try
    End Function

    ''' <summary>
    ''' Rejects the blank access-level entry; when nothing is selected, reading ID of Nothing
    ''' throws, the handler runs and the function returns False.
    ''' </summary>
    Function validateAccess() As Boolean
        '***************************************************
        ' Validates access level
        '***************************************************
        Dim blnValid As Boolean = True
        Dim objMsg As clsMessage
        Try
            objMsg = DirectCast(Me.cbAccessLevel.SelectedItem, clsMessage)
            If (objMsg.ID = -1) Then
                blnValid = False
                Me.lbErrMsg.Items.Add("User details cannot be modified. Please select access level for the user.")
            End If
            Return blnValid
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User Access Level.")
        End Try
    End Function

    ''' <summary>
    ''' Sends the collected values to spUpdateUser and shows the message the procedure returns;
    ''' despite its prefix, strUID holds the integer user ID.
    ''' </summary>
    Sub updateUser(ByVal strUID As Integer, ByVal strName As String, ByVal strEmail As String, ByVal intApplID As Integer, _
                    ByVal intLevelID As Integer, ByVal blnWageUser As Boolean, ByVal lstAuthDBs As String, ByVal intActiveDB As Integer)
        '**************************************************************************************
        ' Updates the user. If succesful, the fields are cleared, otherwise error message
        '   is shown
        '**************************************************************************************
        Dim objDB As Database
        Dim objCmd As DBCommandWrapper
        Dim strSP As String
        Dim objResult As Object
        Dim objUser As UserVariables
        Dim strErrMsg As String

        Try
            ' create objects
            objDB = DatabaseFactory.CreateDatabase("MetaData Instance")
            strSP = "spUpdateUser"
            objCmd = objDB.GetStoredProcCommandWrapper(strSP)
            ' This timeout is replaced further down by intCommandTimeout, which is the value in
            ' effect when the command runs.
            objCmd.CommandTimeout = System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout")
            objResult = objCmd.RowsAffected
            ' deserialize to get the application info
            objUser = clsSerialize.deSerializeUserVariables(Me.strFileDir & Me.strFileName)
            ' pass parameters

            objCmd.AddInParameter("@UserID", DbType.Int32, strUID)
            objCmd.AddInParameter("@Name", DbType.String, strName)
            objCmd.AddInParameter("@EmailAddress", DbType.String, strEmail)
            objCmd.AddInParameter("@ApplicationID", DbType.Int32, intApplID)
            objCmd.AddInParameter("@RoleID", DbType.Int32, intLevelID)
            objCmd.AddInParameter("@isWageUser", DbType.Boolean, blnWageUser)
            objCmd.AddInParameter("@lstAuthDBs", DbType.String, lstAuthDBs)
            objCmd.AddInParameter("@nActiveDBID", DbType.Int32, intActiveDB)
            objCmd.AddInParameter("@nAdminUserID", DbType.Int32, objUser.UserID)
            ' The procedure reports its outcome through these two output parameters; the message
            ' may be up to 1000 characters and is displayed whether the update succeeded or
            ' failed.
            objCmd.AddOutParameter("@cErrorMsg", DbType.String, 1000)
            objCmd.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
            objCmd.CommandTimeout = Me.intCommandTimeout
            Try
                objDB.ExecuteNonQuery(objCmd)
            Catch exp As Exception
                clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error Executing the stored procedure. Stored Procedure Name = " & strSP)
            End Try
            strErrMsg = CStr(objCmd.GetParameterValue("@cErrorMsg"))
            ' On success, clearAllFields runs before the message is added because it empties and
            ' hides lbErrMsg; adding the message first would wipe it out.
            If (CBool(objCmd.GetParameterValue("@blnSuccess"))) Then
                '******************************************
                ' Update Succeeded
                '******************************************
                ' Clear all the fields
                Me.clearAllFields()
                Me.lbErrMsg.Items.Add(strErrMsg)
                Me.lbErrMsg.Visible = True
            Else
                '******************************************
                ' Update Failed
                '  Show the error message
                '******************************************
                Me.lbErrMsg.Items.Add(strErrMsg)
                Me.lbErrMsg.Visible = True
            End If
            ' The connection is closed only if the command has one; an earlier exception jumps
            ' past this line to the outer handler.
            If Not objCmd.Command.Connection Is Nothing Then objCmd.Command.Connection.Close()

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error updating the user.")
        End Try
    End Sub

    ''' <summary>
    ''' Resets the editable controls to their defaults without changing the selected user; index 0
    ''' in both combo boxes is the blank entry added when they were filled.
    ''' </summary>
    Public Sub clearAllFields()
        '************************************************************
        ' Clears all fields, assigning the default values
        '************************************************************
        Try
            ' Clear Name
            Me.txtName.Text = ""
            ' Clear Email
            Me.txtEmail.Text = ""
            Me.cbAccessLevel.SelectedIndex = 0
            Me.rbNonWageUser.Checked = True
            ' ClearSelected leaves the database entries in the list and only removes their
            ' selection.
            Me.lbDatabases.ClearSelected()
            Me.cbActiveDB.SelectedIndex = 0
            ' clear error messages, if any
            Me.lbErrMsg.Items.Clear()
            Me.lbErrMsg.Visible = False

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error clearing all the fields.")
        End Try
    End Sub

    ''' <summary>
    ''' Requires at least one authorized database; only SelectedItem, the first selected entry, is
    ''' checked, and an ID of zero or less is treated as no choice.
    ''' </summary>
    Private Function validateLB() As Boolean
        '*********************************************************
        ' This is to make sure something is selected from the 
        '   list box
        '*********************************************************
        Dim blnValid As Boolean = True
        Dim objMsg As clsMessage
        Try
            objMsg = DirectCast(Me.lbDatabases.SelectedItem, clsMessage)

            If (objMsg Is Nothing) OrElse (objMsg.ID <= 0) Then
                blnValid = False
                Me.lbErrMsg.Items.Add("User details cannot be modified. Please select the databases the user is authorized to access.")
            End If
            Return blnValid
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User authorized databases.")
        End Try

    End Function

    ''' <summary>
    ''' Requires a non-blank active database; the blank entry carries ID -1 and fails the ID above
    ''' zero test.
    ''' </summary>
    Private Function validateCB() As Boolean
        '***************************************************
        ' This is to make sure something is selected from the 
        '   combo box
        '***************************************************
        Dim blnValid As Boolean = True
        Dim objMsg As clsMessage
        Try
            objMsg = DirectCast(Me.cbActiveDB.SelectedItem, clsMessage)

            If (objMsg Is Nothing) OrElse (objMsg.ID <= 0) Then
                blnValid = False
                Me.lbErrMsg.Items.Add("User details cannot be modified. Please assign an active database to the user.")
            End If
            Return blnValid
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User authorized databases.")
        End Try

    End Function

    ''' <summary>
    ''' Clearing resets the controls only; it sends nothing to the database and leaves the chosen
    ''' user selected.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.clearAllFields()
    End Sub

    ''' <summary>
    ''' Fills cbActiveDB with a blank entry and one entry per candidate database, preselecting the
    ''' one named in the user row.
    ''' </summary>
    Private Sub populateActiveDB(ByVal dt As DataTable, ByVal dtUser As DataTable)
        Dim intActiveDBID As Integer
        Dim strActiveDB As String
        Dim objMsg As clsMessage
        Dim drActiveDBs As DataRow
        ' clears the combobox
        Me.cbActiveDB.Items.Clear()
        Try
            ' only select the item if the user is in edit mode
            If (Not dtUser Is Nothing) AndAlso Not (dtUser.Rows(0)("DBNamesID") Is System.DBNull.Value) Then
                intActiveDBID = CInt(dtUser.Rows(0)("DBNamesID"))
                strActiveDB = CStr(dtUser.Rows(0)("DBUserName"))

            Else
                intActiveDBID = -1
                strActiveDB = ""
            End If
            Me.cbActiveDB.BeginUpdate()
            ' insert a blank item
            Me.cbActiveDB.Items.Add(New clsMessage(-1, ""))
            For Each drActiveDBs In dt.Rows
                objMsg = New clsMessage(CInt(drActiveDBs("DBNamesID")), drActiveDBs("DBUserName"))
                Me.cbActiveDB.Items.Add(objMsg)
                ' The match is made on DBUserName, not DBNamesID, so intActiveDBID is read but
                ' takes no part in choosing the selected entry.
                If (drActiveDBs("DBUserName") = strActiveDB) Then
                    Me.cbActiveDB.SelectedItem = objMsg
                End If
            Next
            Me.cbActiveDB.EndUpdate()

        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the drop down for the authorized databases.")
        End Try
    End Sub

End Class

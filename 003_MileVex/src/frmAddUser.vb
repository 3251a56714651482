' Windows form that creates an application user and records it through a stored procedure. On load
' it fills three kinds of control. The application name comes from the serialized user-settings
' file, roles come from the "MetaData Instance" database, and authorised databases come from the
' "SystemData Instance" database. The Create button runs six validators that share the
' blnShowErrMsg flag and each append a message to lbErrMsg. If all pass, it builds a
' semicolon-delimited list of database IDs, encrypts the password and calls addUser. Every failure
' is passed to clsExceptionHandler rather than thrown to the caller.
Imports System.Data.SqlClient
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports System.Text
Imports System.Text.RegularExpressions

Public Class frmAddUser
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared pass/fail flag for the validators. validateUserID and validatePassword set it both
    ''' ways, but the other four only ever set it False, so their return values carry forward
    ''' whatever validatePassword last stored.
    ''' </summary>
    Private blnShowErrMsg As Boolean = False
    ''' <summary>
    ''' Joined to strFileName by plain concatenation wherever the settings file is read, so this
    ''' directory setting must end with its own path separator.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Parsed once when the form is constructed and applied to every stored-procedure command this
    ''' form runs.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Fills the application label, then the roles combo, then the database list and combo, each in
    ''' its own error handler, so one failure does not stop the others.
    ''' </summary>
    Private Sub frmAddUser_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateApplication()
        populateAccessLevel()
        populateDatabases()
    End Sub

    ''' <summary>
    ''' Only displays the name; btnCreate_Click reads the settings file again to get the application
    ''' ID it sends.
    ''' </summary>
    Sub populateApplication()
        Try
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Me.lblApplicationName.Text = userVars.ApplicationName()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Application.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads roles into cbAccessLevel with a blank placeholder of ID -1 at index 0. validateAccess
    ''' treats that placeholder as "nothing chosen". If the procedure returns no rows, no items are
    ''' added at all, including the placeholder.
    ''' </summary>
    Sub populateAccessLevel()
        Dim db As Database
        Dim drRoles As SqlDataReader
        Dim dbCmd1 As DBCommandWrapper
        Try
            db = DatabaseFactory.CreateDatabase("MetaData Instance")
            Dim strStoredProcedureName As String = "spGetRoles"
            dbCmd1 = db.GetStoredProcCommandWrapper(strStoredProcedureName)
            dbCmd1.CommandTimeout = intCommandTimeout
            Try
                drRoles = db.ExecuteReader(dbCmd1)
                dbCmd1.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error Executing the stored procedure. Stored Procedure Name = " & strStoredProcedureName)
            End Try

            If drRoles.HasRows Then
                ' Placeholder entry; its ID of -1 is what validateAccess rejects.
                Me.cbAccessLevel.Items.Add(New clsMessage(-1, ""))
                While drRoles.Read
                    Me.cbAccessLevel.Items.Add(New clsMessage(drRoles("RoleID"), drRoles("RoleName")))
                End While
                Me.cbAccessLevel.SelectedIndex = 0
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the roles drop down.")
        Finally
            ' The reader is closed first, then the connection it used, on every path.
            If Not drRoles Is Nothing Then drRoles.Close()
            If Not dbCmd1 Is Nothing AndAlso Not dbCmd1.Command.Connection Is Nothing Then dbCmd1.Command.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Resets the form to the same state clearAllFields produces after a successful create.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        clearAllFields()
    End Sub

    Private Sub btnCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreate.Click

        Try
            Me.lbErrMsg.Items.Clear()
            ' Uses And rather than AndAlso, so all six validators run left to right and every
            ' failing field adds its message in one pass. That order also matters because the last
            ' four validators return the flag value left by validatePassword.
            If Me.validateUserID() And Me.validatePassword() And Me.validateName() And Me.validateAccess() And Me.validateLB() And Me.validateCB() Then
                Dim n, intTotalItemsSelected, intActiveDB As Integer
                Dim lstAuthDBs As String
                Dim msgAccessLevel, msgDB As clsMessage
                Dim userVars As UserVariables
                Dim sbAuthDB As New StringBuilder
                Dim strUserID, strPassword, strName, strEmail As String

                userVars = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

                strUserID = Me.txtLoginID.Text.Trim()
                strPassword = Me.txtPassword.Text.Trim()
                strName = Me.txtName.Text.Trim()
                strEmail = Me.txtEmail.Text.Trim()
                Dim intApplID As Integer = userVars.ApplicationID()
                ' Safe to cast here only because validateAccess has already confirmed a clsMessage
                ' is selected and that it is not the placeholder.
                Dim intLevelID As Integer = CType(Me.cbAccessLevel.SelectedItem, clsMessage).ID()
                ' IIf returns Object, which is converted back to Boolean on assignment.
                Dim blnWageUser As Boolean = IIf(Me.rbWageUser.Checked = True, True, False)

                'Concatenate all the selected Database(s) ID(s) and create a semicolon delimited string
                intTotalItemsSelected = Me.lbDatabases.SelectedItems.Count
                ' Example: selected items with IDs 3 and 7 build "3;7;", and the TrimEnd below
                ' leaves "3;7" for the @lstAuthDBs parameter.
                For n = 0 To intTotalItemsSelected - 1
                    msgDB = CType(Me.lbDatabases.SelectedItems(n), clsMessage)
                    sbAuthDB.Append(msgDB.ID.ToString() + ";")
                Next n
                lstAuthDBs = sbAuthDB.ToString().TrimEnd(";")

                'Retrieve the active database ID
                intActiveDB = CType(Me.cbActiveDB.SelectedItem, clsMessage).ID()

                ' Hidden before the call because addUser re-shows the list with the procedure's
                ' own message.
                Me.lbErrMsg.Visible = False
                ' Only the encrypted form of the trimmed password leaves this method.
                Me.addUser(strUserID, Security.Encrypt(strPassword), strName, strEmail, intApplID, intLevelID, blnWageUser, lstAuthDBs, intActiveDB)
            Else
                Me.lbErrMsg.Visible = True
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error creating the user.")
        End Try
    End Sub

    ''' <summary>
    ''' Checks the trimmed login ID in a fixed order: empty, then length 3 to 20, then allowed
    ''' characters. Only the first failing rule adds a message. If an exception occurs, the function
    ''' returns its default value, False.
    ''' </summary>
    Function validateUserID() As Boolean
        Try
            If Me.txtLoginID.Text.Trim() = "" Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please enter a Login ID for the new user.")
            ElseIf (Me.txtLoginID.Text.Trim().Length() < 3 OrElse Me.txtLoginID.Text.Trim().Length() > 20) Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Login ID must be between 3 and 20 charcters long.")
            ElseIf (Regex.IsMatch(Me.txtLoginID.Text.Trim(), "^([a-zA-Z0-9$][a-zA-Z0-9_$%&]+)$") = False) Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Login ID must be a combination of alph-numeric and '$' '%' '&' '_'.")
            Else
                blnShowErrMsg = True
            End If

            validateUserID = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User ID.")
        End Try
    End Function

    ''' <summary>
    ''' Same rule order and character pattern as validateUserID, but with a length of 8 to 20,
    ''' followed by a confirmation check. Both fields are trimmed before comparison, so trailing
    ''' spaces in either are ignored.
    ''' </summary>
    Function validatePassword() As Boolean
        Try
            If Me.txtPassword.Text.Trim() = "" Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please enter a Password for the new user.")
            ElseIf (Me.txtPassword.Text.Trim().Length() < 8 OrElse Me.txtPassword.Text.Trim().Length() > 20) Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Password must be between 8 and 20 characters long.")
            ElseIf (Regex.IsMatch(Me.txtPassword.Text.Trim(), "^([a-zA-Z0-9$][a-zA-Z0-9_$%&]+)$") = False) Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Password must be a combination of alph-numeric and '$' '%' '&' '_'.")
            ElseIf (Me.txtPassword.Text.Trim() <> Me.txtPasswordConfirm.Text.Trim()) Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Passwords entered are not same.")
            Else
                blnShowErrMsg = True
            End If

            validatePassword = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the Password.")
        End Try
    End Function

    ''' <summary>
    ''' Name is required and email is optional. Since neither branch sets the flag True, a pass
    ''' returns the value left by validatePassword.
    ''' </summary>
    Function validateName() As Boolean
        Try
            If Me.txtName.Text.Trim() = "" Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please enter a name for the user.")
            End If

            ' Non-short-circuit And, so the pattern is also evaluated for an empty email; only a
            ' non-empty value that fails the pattern adds a message. The pattern accepts a local
            ' part of word characters, hyphens and dots, then either dotted domain labels or a
            ' bracketed numeric prefix, then a two-to-four-letter or one-to-three-digit ending.
            If Me.txtEmail.Text.Trim() <> "" And Regex.IsMatch(Me.txtEmail.Text.Trim(), "^([\w-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([\w-]+\.)+))([a-zA-Z]{2,4}|[0-9]{1,3})(\]?)$") = False Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Email is optional but if entered must be in a valid email address format.")
            End If
            validateName = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User Name.")
        End Try
    End Function

    ''' <summary>
    ''' Rejects the -1 placeholder. If the combo has no items, SelectedItem is Nothing, msg.ID
    ''' raises, and the handler leaves the result as False.
    ''' </summary>
    Function validateAccess() As Boolean
        Try
            Dim msg As clsMessage
            msg = CType(Me.cbAccessLevel.SelectedItem, clsMessage)
            Dim intNUM As Integer = msg.ID()
            If intNUM = -1 Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please select access level for the user.")
            End If
            validateAccess = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User Access Level.")
        End Try
    End Function

    ''' <summary>
    ''' Calls spAddUser with the user's details plus the admin user ID read from the settings file.
    ''' It reads two output parameters: a message to show and a success flag. Whatever the outcome,
    ''' the procedure's message ends up as the only visible entry in lbErrMsg.
    ''' </summary>
    Sub addUser(ByVal strUID As String, ByVal strPwd As String, ByVal strName As String, ByVal strEmail As String, ByVal intApplID As Integer, ByVal intLevelID As Integer, ByVal blnWageUser As Boolean, ByVal lstAuthDBs As String, ByVal intActiveDB As Integer)
        Try
            Dim db As Database = DatabaseFactory.CreateDatabase("MetaData Instance")
            Dim strStoredProcedureName As String = "spAddUser"
            Dim dbCmd1 As DBCommandWrapper = db.GetStoredProcCommandWrapper(strStoredProcedureName)
            ' This value is replaced by intCommandTimeout before execution, so the configured
            ' setting is the one that takes effect.
            dbCmd1.CommandTimeout = 1800
            Dim rowsAffected As Object = dbCmd1.RowsAffected()
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            dbCmd1.AddInParameter("@UserName", DbType.String, strUID)
            dbCmd1.AddInParameter("@Password", DbType.String, strPwd)
            dbCmd1.AddInParameter("@Name", DbType.String, strName)
            dbCmd1.AddInParameter("@EmailAddress", DbType.String, strEmail)
            dbCmd1.AddInParameter("@ApplicationID", DbType.Int32, intApplID)
            dbCmd1.AddInParameter("@RoleID", DbType.Int32, intLevelID)

            dbCmd1.AddInParameter("@isWageUser", DbType.Boolean, blnWageUser)
            dbCmd1.AddInParameter("@lstAuthDBs", DbType.String, lstAuthDBs)
            dbCmd1.AddInParameter("@nActiveDBID", DbType.Int32, intActiveDB)
            dbCmd1.AddInParameter("@nAdminUserID", DbType.Int32, userVars.UserID())

            ' Output parameters are sized at 1000 characters for the message and 1 for the flag;
            ' both are read back after ExecuteNonQuery.
            dbCmd1.AddOutParameter("@cErrorMsg", DbType.String, 1000)
            dbCmd1.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
            dbCmd1.CommandTimeout = intCommandTimeout
            Try
                Call db.ExecuteNonQuery(dbCmd1)
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error Executing the stored procedure. Stored Procedure Name = " & strStoredProcedureName)
                If dbCmd1.Command.Connection Is Nothing = False Then dbCmd1.Command.Connection.Close()
                ' Returns without reading the output parameters, which were never populated by a
                ' successful call.
                Exit Sub
            End Try

            Dim strErrorMessage As String = CType(dbCmd1.GetParameterValue("@cErrorMsg"), String)
            If CType(dbCmd1.GetParameterValue("@blnSuccess"), Boolean) = True Then
                ' Clearing must come before adding the message, because clearAllFields empties and
                ' hides lbErrMsg.
                Me.clearAllFields()
                Me.lbErrMsg.Items.Add(strErrorMessage)
                Me.lbErrMsg.Visible = True
            Else
                Me.lbErrMsg.Items.Add(strErrorMessage)
                Me.lbErrMsg.Visible = True
            End If
            If dbCmd1.Command.Connection Is Nothing = False Then dbCmd1.Command.Connection.Close()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error adding the user.")
        End Try
    End Sub

    ''' <summary>
    ''' Returns both combos to their index-0 placeholder and selects the non-wage option. If either
    ''' combo is empty, setting SelectedIndex to 0 raises, and the remaining resets in the block are
    ''' skipped.
    ''' </summary>
    Sub clearAllFields()
        Try
            Me.txtLoginID.Text = ""
            Me.txtPassword.Text = ""
            Me.txtPasswordConfirm.Text = ""
            Me.txtName.Text = ""
            Me.txtEmail.Text = ""
            Me.cbAccessLevel.SelectedIndex = 0
            Me.rbNonWageUser.Checked = True
            Me.lbDatabases.ClearSelected()
            Me.cbActiveDB.SelectedIndex = 0
            Me.lbErrMsg.Items.Clear()
            Me.lbErrMsg.Visible = False
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error clearing all the fields.")
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the databases the current settings-file user may grant for this application, then
    ''' fills both the list box and the active-database combo from the same first table. If
    ''' execution fails, dsCurrent stays Nothing and both controls are left empty.
    ''' </summary>
    Private Sub populateDatabases()
        Dim db As Database
        Dim strStoredProcedureName As String
        Dim dbCmd As DBCommandWrapper
        Dim dsCurrent As DataSet
        Try
            'Retrieve the user information from the settings file.
            Dim userVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            ' Uses a different configured database instance from the one used for roles and users.
            db = DatabaseFactory.CreateDatabase("SystemData Instance")
            strStoredProcedureName = "spGetAuthDB"
            dbCmd = db.GetStoredProcCommandWrapper(strStoredProcedureName)
            'Add parameters to the command
            dbCmd.AddInParameter("@nUserID", DbType.Int32, userVars.UserID)
            dbCmd.AddInParameter("@cApplicationAbbrv", DbType.String, userVars.ApplicationAbbrv)
            dbCmd.CommandTimeout = intCommandTimeout
            Try
                'Execute the stored procedure.
                dsCurrent = db.ExecuteDataSet(dbCmd)
                dbCmd.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProcedureName)
            End Try

            'If there are records returned from the database, process them
            If Not dsCurrent Is Nothing Then
                ' Tables(0) is read only when a DataSet came back; an empty result adds nothing,
                ' not even the combo placeholder.
                If dsCurrent.Tables(0).Rows.Count > 0 Then
                    populateLB(dsCurrent.Tables(0))
                    populateCB(dsCurrent.Tables(0))
                End If
            End If
            If dbCmd.Command.Connection Is Nothing = False Then dbCmd.Command.Connection.Close()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error fetching the authorised databases.")
        End Try
    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate suspend redrawing while rows are added. Unlike the combos, no
    ''' placeholder item is inserted, so the list starts with nothing selected.
    ''' </summary>
    Private Sub populateLB(ByVal dt As DataTable)
        Try
            Me.lbDatabases.BeginUpdate()
            Dim msgDB As clsMessage
            Dim row As DataRow
            For Each row In dt.Rows
                msgDB = New clsMessage(CType(row("DBNamesID"), Integer), CType(row("DBUserName"), String))
                Me.lbDatabases.Items.Add(msgDB)
            Next row
            Me.lbDatabases.EndUpdate()
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the drop down for the authorized databases.")
        End Try
    End Sub

    ''' <summary>
    ''' Adds a -1 placeholder first, but does not set SelectedIndex, so the combo starts with no
    ''' selection until the user picks one or clearAllFields runs.
    ''' </summary>
    Private Sub populateCB(ByVal dt As DataTable)
        Try
            Me.cbActiveDB.Items.Add(New clsMessage(-1, ""))
            Dim msgDB As clsMessage
            Dim row As DataRow
            For Each row In dt.Rows
                msgDB = New clsMessage(CType(row("DBNamesID"), Integer), CType(row("DBUserName"), String))
                Me.cbActiveDB.Items.Add(msgDB)
            Next row
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the drop down for the authorized databases.")
        End Try
    End Sub

    ''' <summary>
    ''' Checks only SelectedItem, which is the first selected entry. No selection gives Nothing and
    ''' adds the message; IDs of zero or less are treated the same way.
    ''' </summary>
    Private Function validateLB() As Boolean
        Try
            Dim msgDB As clsMessage = CType(Me.lbDatabases.SelectedItem, clsMessage)
            If msgDB Is Nothing OrElse msgDB.ID() <= 0 Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please select the databases the user is authorized to access.")
            End If
            validateLB = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User authorized databases.")
        End Try
    End Function

    ''' <summary>
    ''' Rejects both no selection and the -1 placeholder added by populateCB.
    ''' </summary>
    Private Function validateCB() As Boolean
        Try
            Dim msgDB As clsMessage = CType(Me.cbActiveDB.SelectedItem, clsMessage)
            If msgDB Is Nothing OrElse msgDB.ID() <= 0 Then
                blnShowErrMsg = False
                Me.lbErrMsg.Items.Add("User cannot be added. Please select a database to make it active so that the user can connect to it..")
            End If
            validateCB = blnShowErrMsg
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the User's Active database.")
        End Try
    End Function

End Class

' Runs the logon dialog: it checks that a user name and password were entered, then calls a stored
' procedure on the metadata database with the encrypted password. Each matching row sets the
' public user, application and role fields, and is passed to getUserDBSettings. That function
' looks up the user's database names in the system database and writes them into the
' "dataConfiguration" section. DialogResult carries the outcome: OK after every row is applied,
' None to keep the dialog open with a message in lblErrMsg, and Cancel before the whole
' application exits.
Option Strict Off
Option Explicit On 

Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql

Partial Public Class frmLogon
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These hold the trimmed text of the entry boxes, not the controls; the fields below are
    ''' filled from the last row that btnLogin_Click reads.
    ''' </summary>
    Public txtUser As String
    Public txtPass As String
    Public intApplicationID As Integer
    Public intUserID As Integer
    Public intRoleID As Integer
    Public strApplicationAbbrv As String
    Public strApplicationName As String
    Public strRoleName As String
    ''' <summary>
    ''' Read once when the form is created; a missing setting converts to 0, and a non-numeric one
    ''' throws during construction.
    ''' </summary>
    Dim intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Application.Exit ends the whole program, so cancelling the logon never returns control to a
    ''' caller that expects a result.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Application.Exit()
        Catch oExp As Exception
            clsExceptionHandler.HandleError(oExp, clsEvent.EventImportance.Critical, clsEvent.EventID.LOGIN_FAILURE, "Error cancelling the action.")
        End Try

    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            Dim db As Database
            Const PROC_NAME As String = "spGetApplicationUser"
            Dim cmd As DBCommandWrapper
            Dim dataReader As SqlClient.SqlDataReader

            ' Trimming makes an entry of only spaces count as empty, so "   " is rejected by the
            ' checks below.
            txtUser = txtUserID.Text.Trim
            txtPass = txtPassword.Text.Trim
            If (txtUser = "") Then
                lblErrMsg.Text = "Login Failed! Please enter a valid User Name."
                ' Setting DialogResult to None keeps the modal dialog open so the user can retry.
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If

            If (txtPass = "") Then
                lblErrMsg.Text = "Login Failed! Please provide a valid Password."
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End If

            'Always instantiate the database obkect with Instance = METADATA to check if the login and password values are valid
            db = DatabaseFactory.CreateDatabase("Metadata Instance")
            cmd = db.GetStoredProcCommandWrapper(PROC_NAME)
            cmd.AddInParameter("@pcUserName", DbType.AnsiString, txtUser)
            ' Only the value returned by Security.Encrypt is sent, so the procedure can match only
            ' passwords stored in that same form.
            cmd.AddInParameter("@pcPassword", DbType.AnsiString, Security.Encrypt(txtPass))
            cmd.CommandTimeout = intCommandTimeout
            Try
                dataReader = db.ExecuteReader(cmd)
                ' The command wrapper is disposed here, but the reader stays open; its connection
                ' is closed explicitly at the end of the handler.
                cmd.Dispose()
            Catch oExp As Exception
                ' A failed execution is logged, its message is shown to the user, and the dialog
                ' stays open.
                clsExceptionHandler.HandleError(oExp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & PROC_NAME)
                lblErrMsg.Text = oExp.Message
                Me.DialogResult = Windows.Forms.DialogResult.None
                Exit Sub
            End Try

            ' Each row overwrites the public fields, so they end with the last row's values. Any
            ' row whose database settings cannot be applied stops the login at once.
            If dataReader.HasRows Then
                While (dataReader.Read())
                    intUserID = CType(dataReader("UserID"), Integer)
                    intApplicationID = CType(dataReader("ApplicationID"), Integer)
                    intRoleID = CType(dataReader("RoleID"), Integer)
                    strApplicationAbbrv = CType(dataReader("ApplicationAbbrv"), String)
                    strApplicationName = CType(dataReader("ApplicationName"), String)
                    strRoleName = CType(dataReader("RoleName"), String)
                    If Not getUserDBSettings(intUserID, strApplicationAbbrv) Then
                        lblErrMsg.Text = "Login Failed! No active databases found for the user. Please contact your system administrator."
                        Me.DialogResult = Windows.Forms.DialogResult.None
                        ' The reader and connection are released before this early exit, because
                        ' the shared cleanup below is skipped.
                        dataReader.Close()
                        If Not cmd.Command.Connection Is Nothing Then
                            cmd.Command.Connection.Close()
                        End If
                        Exit Sub
                    End If
                End While

                ' OK is reached only after every returned row has had its database settings
                ' applied.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                ' No rows means the user name and encrypted password matched nothing.
                lblErrMsg.Text = "Login Failed! Please try again."
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
            dataReader.Close()
            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
        Catch oExp As Exception
            ' Unexpected errors are logged without a message in lblErrMsg; DialogResult keeps
            ' whatever value it last held.
            clsExceptionHandler.HandleError(oExp, clsEvent.EventImportance.Critical, clsEvent.EventID.LOGIN_FAILURE, "Error logging into the application.")
        End Try
    End Sub

    Private Sub frmLogon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sbInstr4UserLogin As New System.Text.StringBuilder
        ' Chr(13) inserts a carriage return between the instruction sentences in the label.
        sbInstr4UserLogin.Append("Welcome to DRVS. " + "Please enter your Login ID and Password. " + Chr(13))
        sbInstr4UserLogin.Append("You will be logged into either WIA or LX depending on the application assigned to your ID. " + Chr(13))
        sbInstr4UserLogin.Append("If you do not have a Login ID, please contact your System Administrator.")
        lblInstr.Text = sbInstr4UserLogin.ToString
    End Sub

    Private Function getUserDBSettings(ByVal intUserID, ByVal strApplicationAbbrv) As Boolean
        ' Any exception is logged in the Catch, and the function returns the Boolean default,
        ' False.
        Try
            Dim db As Database
            Const PROC_NAME As String = "spGetUserDBSettings"
            Dim cmd As DBCommandWrapper
            Dim dataReader As SqlClient.SqlDataReader
            Dim cDBName As String
            Dim cTempDBName As String
            Dim blnResult As Boolean

            ' This uses a different named database instance from the credential check.
            db = DatabaseFactory.CreateDatabase("Systemdata Instance")
            cmd = db.GetStoredProcCommandWrapper(PROC_NAME)
            cmd.AddInParameter("@nUserID", DbType.AnsiString, intUserID)
            cmd.AddInParameter("@cApplicationAbbrv", DbType.AnsiString, strApplicationAbbrv)
            cmd.CommandTimeout = intCommandTimeout
            Try
                ' If execution fails, False is returned, so the caller reports that no active
                ' databases were found.
                dataReader = db.ExecuteReader(cmd)
                cmd.Dispose()
            Catch oExp As Exception
                clsExceptionHandler.HandleError(oExp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & PROC_NAME)
                Return False
            End Try

            If dataReader.HasRows Then
                ' Only the last row's names are kept if the procedure returns several.
                While dataReader.Read
                    cDBName = CType(dataReader("DBName"), String)
                    cTempDBName = CType(dataReader("TempDBName"), String)
                End While

                ' Both names must be non-empty; for example, DBName "X" with an empty TempDBName
                ' gives False and nothing is written.
                If cDBName <> "" And cTempDBName <> "" Then
                    Dim cfgData As New DatabaseSettings
                    cfgData = GetConfiguration("dataConfiguration")
                    ' Keys are built from the abbreviation; for example, "AB" targets "ABDB Sql
                    ' Connection String" and "ABTempDB Sql Connection String". A key that is not
                    ' configured throws, which the outer Catch turns into False.
                    cfgData.ConnectionStrings.Item(strApplicationAbbrv + "DB Sql Connection String").Parameters.Item("Database").Value = cDBName
                    cfgData.ConnectionStrings.Item(strApplicationAbbrv + "TempDB Sql Connection String").Parameters.Item("Database").Value = cTempDBName

                    ' would like to set config connectionstring for each app using WriteConfiguration
                    Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.WriteConfiguration("dataConfiguration", cfgData)
                    ' True is set only after the changed section has been written back through the
                    ' configuration manager.
                    blnResult = True
                Else
                    blnResult = False
                End If
            Else
                blnResult = False
            End If

            ' The reader and connection are closed on both the success and the no-data paths
            ' before the result is returned.
            dataReader.Close()
            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
            Return blnResult
        Catch oExp As Exception
            ' After logging, execution falls out of the Try, so the function returns False.
            clsExceptionHandler.HandleError(oExp, clsEvent.EventImportance.Critical, clsEvent.EventID.LOGIN_FAILURE, "Error reading the user's database settings.")
        End Try
    End Function
End Class

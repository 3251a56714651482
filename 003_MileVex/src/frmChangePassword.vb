' Changes the logged-in user's password from a Windows form. The button handler runs three
' validators in turn; each one clears the shared error list and adds its own message. If all three
' pass, the user ID is read from a serialized settings file. The trimmed, encrypted old and new
' passwords are then sent to the spUpdatePassword stored procedure. Any message the procedure
' returns in its output parameter is shown in the same error list.
Imports System.Web.Services
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Data.SqlClient.SqlConnection
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Public Class frmChangePassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' These settings are read when the form instance is built; the directory and file name are
    ''' joined with plain concatenation, so the directory value needs its own trailing separator.
    ''' </summary>
    Dim strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Applied to the stored procedure command below.
    ''' </summary>
    Dim intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

    ''' <summary>
    ''' Every error indicator starts hidden; the validators and the button handler reveal them as
    ''' needed.
    ''' </summary>
    Private Sub frmChangePassword_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbErrMsg.Items.Clear()
        lbErrMsg.Visible = False
        lblErrorMsg.Visible = False
        lblErrFld1.Visible = False
        lblErrFld2.Visible = False
        lblErrFld3.Visible = False

    End Sub

    Private Sub btnChgPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChgPassword.Click
        ' AndAlso stops at the first validator that returns False, and each validator clears
        ' lbErrMsg first, so only the messages from the last validator run stay on screen.
        If validateOldPassword() = True AndAlso validateNewPassword() = True AndAlso validateCNewPassword() = True Then
            lbErrMsg.Visible = False
            lblErrorMsg.Visible = False

            'Code For Execution of Stored Procedure
            Dim spName As String = "spUpdatePassword"
            Dim objMetaDB As Database                          'Declare an object referring to the Database 
            Dim objstoredProcCmdWrapper As DBCommandWrapper    'Declare a Stored Procedure object
            ' The user ID sent to the procedure comes from this deserialized settings file, not
            ' from the form.
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            objMetaDB = DatabaseFactory.CreateDatabase("Metadata Instance")
            objstoredProcCmdWrapper = objMetaDB.GetStoredProcCommandWrapper(spName)

            objstoredProcCmdWrapper.AddInParameter("@nUserID", DbType.Int32, objUserVariables.UserID)
            ' Both passwords are trimmed and passed through Security.Encrypt, so the procedure
            ' receives them in that form rather than as typed.
            objstoredProcCmdWrapper.AddInParameter("@cOldPassword", DbType.String, Security.Encrypt(txtOldPassword.Text.Trim))
            objstoredProcCmdWrapper.AddInParameter("@cNewPassword", DbType.String, Security.Encrypt(txtNewPassword.Text.Trim))
            ' The procedure reports its outcome through this output parameter, sized to 500
            ' characters.
            objstoredProcCmdWrapper.AddOutParameter("@cMessage", DbType.String, 500)
            objstoredProcCmdWrapper.CommandTimeout = intCommandTimeout

            Try
                'Execute the Stored Procedure
                objMetaDB.ExecuteScalar(objstoredProcCmdWrapper)
            Catch ex As Exception
                ' Execution goes on after the error is handled, so the output parameter is still
                ' read below.
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored Procedure. Stored Procedure Name = " & spName)
            End Try
            Dim strMessage As String = CType(objstoredProcCmdWrapper.GetParameterValue("@cMessage"), String)
            ' In VB, Nothing compares equal to "", so a missing message leaves the list as it was.
            If strMessage <> "" Then
                lbErrMsg.Items.Clear()
                lbErrMsg.Items.Add(strMessage)
                lbErrMsg.Visible = True
            End If
            ' Closes the connection if the wrapper's command still has one attached.
            If Not objstoredProcCmdWrapper.Command.Connection Is Nothing Then
                objstoredProcCmdWrapper.Command.Connection.Close()
            End If
        Else
            ' lbErrMsg already holds the messages added by the validator that failed.
            lblErrorMsg.Visible = True
            lblErrorMsg.Text = "Fields marked with '*' either needs to be entered or corrected"
            lbErrMsg.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the trimmed old password is non-empty; if an exception is caught, the
    ''' function returns its default value, False.
    ''' </summary>
    Private Function validateOldPassword() As Boolean

        lbErrMsg.Items.Clear()
        Try
            If txtOldPassword.Text.Trim = "" Then
                validateOldPassword = False
                lbErrMsg.Items.Add("Please enter the old password for verification purpose.")
                lblErrFld1.Visible = True
            Else
                validateOldPassword = True
                lblErrFld1.Visible = False
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the Old password.")
        End Try
    End Function
    ''' <summary>
    ''' Checks run in order: empty, trimmed length within 8 to 20, then equality with the
    ''' confirmation, and only the first failing check adds a message. For example, "abc" fails at
    ''' the length check with length 3.
    ''' </summary>
    Private Function validateNewPassword() As Boolean
        lbErrMsg.Items.Clear()
        Try
            If txtNewPassword.Text.Trim = "" Then
                validateNewPassword = False
                lbErrMsg.Items.Add("Please enter a new Password.")
                lblErrFld2.Visible = True
            ElseIf txtNewPassword.Text.Trim.Length < 8 OrElse txtNewPassword.Text.Trim.Length > 20 Then
                validateNewPassword = False
                lbErrMsg.Items.Add("Password must be between 8 and 20 characters long.")
                lblErrFld2.Visible = True
            ElseIf txtNewPassword.Text.Trim <> txtCNewpassword.Text.Trim Then
                validateNewPassword = False
                lbErrMsg.Items.Add("Passwords entered are not same.")
                lblErrFld2.Visible = True
            Else
                validateNewPassword = True
                lblErrFld2.Visible = False
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the new Password.")
        End Try
    End Function

    ''' <summary>
    ''' Uses the same empty, length and equality checks as validateNewPassword, applied to the
    ''' confirmation box, with its own messages and its own field marker.
    ''' </summary>
    Private Function validateCNewPassword() As Boolean
        lbErrMsg.Items.Clear()
        Try
            If txtCNewpassword.Text.Trim = "" Then
                validateCNewPassword = False
                lbErrMsg.Items.Add("Please enter a confirmation Password.")
                lblErrFld3.Visible = True
            ElseIf txtCNewpassword.Text.Trim.Length < 8 OrElse txtCNewpassword.Text.Trim.Length > 20 Then
                validateCNewPassword = False
                lbErrMsg.Items.Add("Password must be between 8 and 20 characters long.")
                lblErrFld3.Visible = True
            ElseIf txtCNewpassword.Text.Trim <> txtNewPassword.Text.Trim Then
                validateCNewPassword = False
                lbErrMsg.Items.Add("User cannot be added. Passwords entered are not same.")
                lblErrFld3.Visible = True
            Else
                validateCNewPassword = True
                lblErrFld3.Visible = False
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the confirmation Password.")
        End Try
    End Function
End Class

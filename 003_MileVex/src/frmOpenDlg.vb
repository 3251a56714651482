' Lets the user pick one of their inactive databases and make it active. On Load, it reads the
' serialized user settings and calls spGetInActiveDB for that user and application. It fills the
' combo with the entries whose folder under the registry program directory's "User Data\" exists,
' and lists the rest as deleted. Clicking Open calls spSetDBActive with the selected item's ID; on
' success it rewrites the database names in two connection strings of the data configuration,
' stores the selection in strDBName and sets DialogResult to OK. Errors go to
' clsExceptionHandler.HandleError instead of reaching the caller.
Option Explicit On 
Imports System.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql

Public Class frmOpenDlg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read once per form instance; the two settings are concatenated directly, so the directory
    ''' value must end with a path separator for the combined path to be valid.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Set only after a successful open, to the chosen item's Message, so the caller can read it
    ''' once the dialog returns OK.
    ''' </summary>
    Public strDBName As String
    ''' <summary>
    ''' The setting string is converted implicitly to Integer, so a non-numeric value throws while
    ''' the form is being constructed; it is the timeout for both stored procedures.
    ''' </summary>
    Private intCommandTimeout As Integer = ConfigurationSettings.AppSettings("CommandTimeout")

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#End Region

    Private Sub frmOpenDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Filling the list on Load means the combo is populated before the dialog is first shown.
        Call populateDB()
    End Sub

    Private Sub populateDB()
        Try
            ' UserID and ApplicationAbbrv from the saved settings decide whose databases the
            ' procedure returns.
            Dim UserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir + strFileName)
            Dim SystemDb As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim strSqlProcName As String = "spGetInActiveDB"
            Dim cmdSystemDb As DBCommandWrapper = SystemDb.GetStoredProcCommandWrapper(strSqlProcName)
            cmdSystemDb.AddInParameter("@nUserID", DbType.Int32, UserVariables.UserID)
            cmdSystemDb.AddInParameter("@cApplicationAbbrv", DbType.String, UserVariables.ApplicationAbbrv)
            cmdSystemDb.CommandTimeout = intCommandTimeout

            Dim dr As SqlClient.SqlDataReader
            Try 'see if the SP exists
                ' If the procedure fails, it is reported as a stored-procedure error and the
                ' method exits with the combo left empty.
                dr = SystemDb.ExecuteReader(cmdSystemDb)
                cmdSystemDb.Dispose()
            Catch ex As Exception
                Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " + strSqlProcName)
                Exit Sub
            End Try

            Try
                Dim regKeyUserDataDir As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\\DRVS", False)
                Dim strDBFileName As String
                ' The program directory is joined straight to "User Data\", so the stored value
                ' has to end with a separator.
                Dim strProgramDir As String = CStr(regKeyUserDataDir.GetValue("Program Directory", 0))
                Dim strUserDBsDir As String
                regKeyUserDataDir.Close()

                If dr.HasRows Then
                    Do While dr.Read()
                        ' Each row becomes a clsMessage from DBNamesID and DBUserName; its Message
                        ' gives the folder name, and the object itself is the combo item so its ID
                        ' can be sent when opening.
                        Dim objClsMsg As New clsMessage(CInt(dr.Item("DBNamesID")), CStr(dr.Item("DBUserName")))
                        strDBFileName = objClsMsg.Message

                        ' LastIndexOf strips only the final extension, so "a.b.mdf" becomes "a.b".
                        If strDBFileName.IndexOf(".") > -1 Then
                            Dim intFileExtension As Integer = strDBFileName.LastIndexOf(".")
                            ' Removes the last dot and everything after it, so "Sales.mdf"
                            ' becomes "Sales" and names the user's data folder.
                            strDBFileName = strDBFileName.Substring(0, intFileExtension)
                            strUserDBsDir = strProgramDir + "User Data\" + strDBFileName
                        Else
                            strUserDBsDir = strProgramDir + "User Data\" + strDBFileName
                        End If

                        ' Only databases whose folder exists are offered. With program directory
                        ' "C:\App\" and name "Sales", the folder checked is "C:\App\User
                        ' Data\Sales"; if it is missing, the name is appended comma-separated to
                        ' txtDeletedDbs and the group box is shown.
                        If IO.Directory.Exists(strUserDBsDir) Then
                            cbOpenDB.Items.Add(objClsMsg)
                        Else
                            gbDeletedDatabase.Visible = True
                            lblDeletedDbs.Text = "Databases deleted from " + strProgramDir + "User Data\:"
                            If txtDeletedDbs.Text.Length > 0 Then txtDeletedDbs.Text += ", "
                            txtDeletedDbs.Text += strDBFileName
                        End If
                    Loop
                Else
                    lblOpenDbs.Text = "There are no additional databases to open. Only the default database exists."
                End If

            Finally
                ' Closes the reader even if a row fails to convert inside the loop.
                dr.Close()
            End Try

            If Not cmdSystemDb.Command.Connection Is Nothing Then cmdSystemDb.Command.Connection.Close()
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Databases drop down")
        End Try
    End Sub

    Private Sub btnOpenDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDB.Click
        Try
            ' CType yields Nothing when no item is selected, which the check below catches.
            Dim objClsMsg As clsMessage = CType(cbOpenDB.SelectedItem, clsMessage)

            If objClsMsg Is Nothing Then
                MsgBox("Please select a database to open.")
                Exit Sub
            End If

            Dim UserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir + strFileName)
            Dim SystemDb As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim strSqlProcName As String = "spSetDBActive"
            Dim cmdSystemDb As DBCommandWrapper = SystemDb.GetStoredProcCommandWrapper(strSqlProcName)

            cmdSystemDb.AddInParameter("@nUserID", DbType.Int32, UserVariables.UserID)
            cmdSystemDb.AddInParameter("@cApplicationAbbrv", DbType.String, UserVariables.ApplicationAbbrv)
            cmdSystemDb.AddInParameter("@nDBNamesID", DbType.Int32, objClsMsg.ID)

            ' Output parameters carry the outcome; their sizes are 1, 100, 100 and 500.
            cmdSystemDb.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
            cmdSystemDb.AddOutParameter("@cDBName", DbType.String, 100)
            cmdSystemDb.AddOutParameter("@cTempDBName", DbType.String, 100)
            cmdSystemDb.AddOutParameter("@cErrorMsg", DbType.String, 500)
            cmdSystemDb.CommandTimeout = intCommandTimeout

            Try 'see if the SP exists
                ' The scalar result is ignored; everything needed is read from the output
                ' parameters after execution.
                SystemDb.ExecuteScalar(cmdSystemDb)
            Catch ex As Exception
                Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " + strSqlProcName)
                Exit Sub
            End Try

            Dim blnSuccess As Boolean = CType(cmdSystemDb.GetParameterValue("@blnSuccess"), Boolean)

            Dim strErrorMsg As String = CStr(cmdSystemDb.GetParameterValue("@cErrorMsg"))
            ' On failure the procedure's message is thrown and reported by the outer Catch, so the
            ' dialog stays open with DialogResult unset.
            If blnSuccess Then
                Dim dbName As String = CStr(cmdSystemDb.GetParameterValue("@cDBName"))
                Dim tempDBName As String = CStr(cmdSystemDb.GetParameterValue("@cTempDBName"))
                Dim cfgSettings As New Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings
                cfgSettings = DirectCast(Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.GetConfiguration("dataConfiguration"), Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings)

                ' Keys are built from the application abbreviation; for "XY" they are "XYDB Sql
                ' Connection String" and "XYTempDB Sql Connection String". Only their Database
                ' parameter changes before the configuration is written back.
                cfgSettings.ConnectionStrings(UserVariables.ApplicationAbbrv + "DB Sql Connection String").Parameters("Database").Value = dbName
                cfgSettings.ConnectionStrings(UserVariables.ApplicationAbbrv + "TempDB Sql Connection String").Parameters("Database").Value = tempDBName

                Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.WriteConfiguration("dataConfiguration", cfgSettings)
                ' The procedure's message is shown even on success.
                MsgBox(strErrorMsg)
                strDBName = objClsMsg.Message
                ' Setting DialogResult on a modally shown form closes it.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Throw New Exception(strErrorMsg)
            End If
            If Not cmdSystemDb.Command.Connection Is Nothing Then cmdSystemDb.Command.Connection.Close()
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Databases drop down")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class

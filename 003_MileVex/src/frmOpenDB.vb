' Lets the user pick one of their inactive databases and make it the active one. On load, the
' saved user settings supply a user ID and application abbreviation for a stored procedure whose
' rows fill the combo box. On click, the selected item's ID goes to a second stored procedure. If
' it succeeds, the returned database names are written into that application's two connection
' strings, and a logon form is shown modally. Both handlers re-read the settings file and route
' errors to the shared exception handler.
Imports Microsoft.Practices.EnterpriseLibrary.Data

Public Class frmOpenDB
    ''' <summary>
    ''' The settings path is this directory joined directly to the file name with no separator, so
    ''' the directory value must end with one.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Read once when the form is created and applied to both stored procedure commands.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmOpenDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call populateDB()
    End Sub

    Private Sub populateDB()
        Try
            Dim objTempUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'Instantiate the database
            Dim db As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim dbCommand As DBCommandWrapper
            Dim dr As SqlClient.SqlDataReader
            Dim strSPName As String

            strSPName = "spGetInActiveDB"
            dbCommand = db.GetStoredProcCommandWrapper(strSPName)
            dbCommand.AddInParameter("@nUserID", DbType.Int32, objTempUserVariables.UserID)
            dbCommand.AddInParameter("@cApplicationAbbrv", DbType.String, objTempUserVariables.ApplicationAbbrv)
            dbCommand.CommandTimeout = intCommandTimeout
            ' The cast requires the "SystemData Instance" database to return a SqlDataReader. The
            ' command wrapper is disposed here while the reader stays open. If execution fails,
            ' the error is logged and the combo box stays empty.
            Try : dr = DirectCast(db.ExecuteReader(dbCommand), SqlClient.SqlDataReader) : dbCommand.Dispose()
            Catch ex As Exception : clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strSPName) : Exit Sub : End Try

            Try
                If dr.HasRows Then
                    Dim objMessage As clsMessage
                    While dr.Read
                        ' The ID stored here is what the click handler later sends as @nDBNamesID.
                        ' A null DBUserName would make CStr throw, which the outer Catch logs.
                        objMessage = New clsMessage(CInt(dr.Item("DBNamesID")), CStr(dr.Item("DBUserName")))
                        cbOpenDB.Items.Add(objMessage)
                    End While
                End If

            Finally
                ' Runs even when a row conversion throws, so the reader and its connection are
                ' closed on every path after execution.
                dr.Close()
                If dbCommand.Command.Connection IsNot Nothing Then
                    dbCommand.Command.Connection.Close()
                End If
            End Try
        Catch exc As Exception
            clsExceptionHandler.HandleError(exc, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Databases drop down")
        End Try
    End Sub

    Private Sub btnOpenDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDB.Click
        Try
            Dim blnSuccess As Boolean
            'Retrieve the selected DB from the combo box
            Dim objMessage As clsMessage = CType(cbOpenDB.SelectedItem, clsMessage)
            ' With no selection, no settings are read and no database call is made.
            If objMessage Is Nothing Then
                MsgBox("Please select a database to open.")
                Exit Sub
            End If

            'Retrieve usersettings to obtain UserID
            Dim objTempUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'Instantiate the database
            Dim db As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
            Dim dbCommand As DBCommandWrapper
            Dim strSPName As String

            strSPName = "spSetDBActive"
            dbCommand = db.GetStoredProcCommandWrapper(strSPName)
            dbCommand.AddInParameter("@nUserID", DbType.Int32, objTempUserVariables.UserID)
            dbCommand.AddInParameter("@cApplicationAbbrv", DbType.String, objTempUserVariables.ApplicationAbbrv)
            dbCommand.AddInParameter("@nDBNamesID", DbType.Int32, objMessage.ID)
            ' ExecuteScalar below only runs the procedure; its return value is discarded and the
            ' results come back through these output parameters.
            dbCommand.AddOutParameter("@blnSuccess", DbType.Boolean, 1)
            dbCommand.AddOutParameter("@cDBName", DbType.String, 100)
            dbCommand.AddOutParameter("@cTempDBName", DbType.String, 100)
            dbCommand.AddOutParameter("@cErrorMsg", DbType.String, 500)
            dbCommand.CommandTimeout = intCommandTimeout
            Try : db.ExecuteScalar(dbCommand)
            Catch ex As Exception : clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strSPName) : Exit Sub : End Try

            ' Output parameter values are read only after the procedure has completed.
            blnSuccess = CBool(dbCommand.GetParameterValue("@blnSuccess"))
            Dim strErrorMsg As String = CStr(dbCommand.GetParameterValue("@cErrorMsg"))
            If blnSuccess Then
                'Update configuration file to match the active DB
                Dim strDBName As String = CStr(dbCommand.GetParameterValue("@cDBName"))
                Dim strTempDBName As String = CStr(dbCommand.GetParameterValue("@cTempDBName"))

                Dim objDatabaseSettings As New Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings
                objDatabaseSettings = DirectCast(Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.GetConfiguration("dataConfiguration"), Microsoft.Practices.EnterpriseLibrary.Data.Configuration.DatabaseSettings)
                ' Keys are built from the abbreviation, e.g. "AB" gives "ABDB Sql Connection
                ' String" and "ABTempDB Sql Connection String". Only their Database parameter
                ' changes, and then the whole section is written back.
                objDatabaseSettings.ConnectionStrings(objTempUserVariables.ApplicationAbbrv & "DB Sql Connection String").Parameters("Database").Value = strDBName
                objDatabaseSettings.ConnectionStrings(objTempUserVariables.ApplicationAbbrv & "TempDB Sql Connection String").Parameters("Database").Value = strTempDBName
                Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager.WriteConfiguration("dataConfiguration", objDatabaseSettings)

                ' On success, the text returned in @cErrorMsg is still shown to the user.
                MsgBox(strErrorMsg)
                If dbCommand.Command.Connection IsNot Nothing Then
                    dbCommand.Command.Connection.Close()
                End If

                'Reopen the Logon screen to reload with updated dbs pointed to by the user
                Dim frmTempLogon As New frmLogon
                ' ShowDialog blocks, so this handler does not finish until the logon form closes.
                frmTempLogon.ShowDialog()
            Else
                ' On failure, the procedure's message becomes the exception text and is logged by
                ' the Catch below. The configuration is left unchanged.
                Throw New Exception(strErrorMsg)
            End If
        Catch exc As Exception
            clsExceptionHandler.HandleError(exc, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Databases drop down")
        End Try
    End Sub

End Class

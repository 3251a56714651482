' Builds an XML extract of application data for the type picked in the form and saves it as an ADO
' recordset file. The click handler fetches a DataSet from a stored procedure, hands it to
' ConvertToRs to write an intermediate recordset file, reopens that file, clones the recordset and
' saves the clone to the configured folder. Settings and user variables are read once per form,
' and the extract file name is fixed at load. Temporary files are removed after every attempt.
Imports ADODB
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.IO
Imports System.Xml
Imports MileVex.clsEvent
Partial Public Class frmESubmission

    ''' <summary>
    ''' The settings file path is the folder and file name joined with no separator, so the folder
    ''' setting must end with one.
    ''' </summary>
    Dim strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Dim strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Deserialized once, when the form is built; its abbreviation and user ID pick the database,
    ''' stored procedure and conversion source.
    ''' </summary>
    Dim objUserVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
    Private xmlExtractFileName As String
    ''' <summary>
    ''' Intermediate file written by GetADORS, opened by getRSFromDS and deleted by tempFileDelete.
    ''' </summary>
    Private rsXMLFileName As String = ConfigurationSettings.AppSettings("dsToRSFileName")
    Private rsXSLFileName As String = ConfigurationSettings.AppSettings("dsToRSXSLFileName")

    Private Sub frmESubmission_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appVars As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        Dim tNow As DateTime = Now
        ' The name is suffixed with the short date without slashes and the short time without
        ' colons or spaces, so each load gets a time-stamped name.
        lblHeading.Text = appVars.ApplicationName + " E-Submission"
        'Create the extract file name to be used. 
        xmlExtractFileName = System.Configuration.ConfigurationSettings.AppSettings("xml" + appVars.ApplicationAbbrv + "ExtractFileName").Replace(".xml", "") _
        + tNow.ToShortDateString.Replace("/", "") + tNow.ToShortTimeString.Replace(":", "").Replace(" ", "") + ".xml"
    End Sub

    ''' <summary>
    ''' Extracts the chosen type's data (DEV, RV or Both), turns it into a recordset and saves that
    ''' as the XML file named by the settings in the XMLFilePath folder. No upload target exists, so
    ''' the saved file is the result; the temporary files are removed in any case.
    ''' </summary>
    Private Sub btnExtract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtract.Click
        If Me.cbExtractType.SelectedItem Is Nothing Then
            lblMessage.Text = "Please select the extract type."
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Try
            lblMessage.Text = ""
            Dim ds As DataSet = getDSforXMLExtract()
            ' A failed fetch also lands here, because getDSforXMLExtract returns an empty DataSet
            ' after logging the error.
            If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                lblMessage.Text = "No data available for the " + Me.cbExtractType.SelectedItem.ToString + " extract."
                Exit Sub
            End If
            Dim rs As ADODB.Recordset = getRSFromDS(ds)
            ' Nothing means getRSFromDS has already logged the failure.
            If rs Is Nothing Then Exit Sub
            Dim strXMLPath As String = New clsUserConfig().XMLFilePath.Trim
            ' An empty path is left alone, so the file is then saved relative to the working
            ' directory.
            If strXMLPath <> "" AndAlso Not Directory.Exists(strXMLPath) Then Directory.CreateDirectory(strXMLPath)
            rs.Save(strXMLPath + xmlExtractFileName, PersistFormatEnum.adPersistXML)
            rs.Close()
            lblMessage.Text = "The XML extract file has been created: " + strXMLPath + xmlExtractFileName
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error creating the XML extract file.")
        Finally
            ' Finally also runs on the early Exit Sub paths inside Try, so the cursor is restored
            ' and temp files removed there too.
            tempFileDelete()
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Function getRSFromDS(ByVal ds As DataSet) As ADODB.Recordset

        Dim rs As New Recordset
        Dim rsNew As New ADODB.Recordset
        Try
            Dim objRunXSL As New ConvertToRs
            ' A return value of 1 means the recordset file was written. The data source name is
            ' the application abbreviation followed by "DB".
            Dim vIsRSCreated As Long = objRunXSL.GetADORS(ds, objUserVar.ApplicationAbbrv + "DB", rsXSLFileName, rsXMLFileName)
            If vIsRSCreated = 1 Then
                rs.Open(rsXMLFileName)

                'Clone to a new recordset. After writing RS to file, this vb6 recordset remains open 
                'and can't be accessed (I/O exception). So it can't be used for later updates.
                rsNew = rs.Clone(LockTypeEnum.adLockUnspecified)
                rs.Close()
            End If
            ' If GetADORS did not return 1, the recordset returned is the one created above and
            ' was never opened.
            Return rsNew
        Catch ex As System.Data.SqlClient.SqlException
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.DATA_ERROR, "Error getting the recordset. ")
            Return Nothing
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error creating the recordset using the dataset for XML extract.")
            Return Nothing
        End Try

    End Function


    Private Function getDSforXMLExtract() As System.Data.DataSet

        Dim db As Database = DatabaseFactory.CreateDatabase(objUserVar.ApplicationAbbrv + "DB Instance")
        Dim d As New System.Data.DataSet
        Dim cmd As DBCommandWrapper
        ' With an abbreviation of "XY" this calls spGetXYXMLExtract.
        Dim strSP As String = "spGet" + objUserVar.ApplicationAbbrv + "XMLExtract"

        cmd = db.GetStoredProcCommandWrapper(strSP)
        ' The combo box text is sent unchanged as the extract type, so the procedure must accept
        ' those exact strings.
        cmd.AddInParameter("@pcExtractType", DbType.String, Me.cbExtractType.SelectedItem.ToString)
        cmd.AddInParameter("@pnUserID", DbType.Int32, objUserVar.UserID)

        Try
            d = db.ExecuteDataSet(cmd)
        Catch ex As SqlException
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " + strSP)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error fetching the dataset for XML extract.")
        Finally
            cmd.Dispose()
        End Try

        If Not cmd.Command.Connection Is Nothing Then
            cmd.Command.Connection.Close()
        End If

        Return d
    End Function

    Private Sub tempFileDelete()
        Try

            ' The name has no folder, so it resolves against the current directory.
            If File.Exists(xmlExtractFileName) Then
                File.Delete(xmlExtractFileName)
            End If
            If File.Exists(rsXMLFileName) Then
                File.Delete(rsXMLFileName)
            End If
        Catch ex As Exception
            ' Errors are only logged, so a failed cleanup never stops the caller from resetting
            ' the cursor.
            clsExceptionHandler.HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error deleting the temporary files.")
        End Try
    End Sub
End Class

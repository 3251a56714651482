' Exports participant rows for one chosen funding stream, or for five streams in turn, into
' comma-separated text files under a DEVWorksheetExport folder. The export button reads the stream
' from the radio buttons. getDEVParticipantRows runs a stored procedure and reshapes its first
' result table through clsXMLToDT. createExportFile then writes that table as a header line
' followed by one line per row, escaping fields through csvField. The settings file location and
' the command timeout are read into fields when the form is built, and both helpers use them.
Imports System.Text
Imports System.IO
Imports Microsoft.Practices.EnterpriseLibrary.Data
Public Class frmExportWorksheet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The directory and file name are joined by plain concatenation when the user variables are
    ''' loaded, so the directory value must end with a path separator.
    ''' </summary>
    Private strFileDir As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
    ''' <summary>
    ''' Applied to each stored procedure command that getDEVParticipantRows builds.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
    Private isSummary As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmExportWorksheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' The export runs on the UI thread, so Me.Refresh is called before the blocking database work
    ''' to repaint the label and progress bar.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Dim dt As DataTable
        Dim strFSAbbrv As String
        Dim FileCreated As Boolean = False
        lblMessage.Visible = True
        btnExport.Enabled = False
        pbWorksheet.Visible = True
        Cursor.Current = Cursors.WaitCursor
        ' Steps are counted so the bar ends full. The first PerformStep moves Value from 1 to 2. A
        ' single stream adds two steps (4), and the loop further down tops it up to 8. All raises
        ' Maximum to 12, and five streams at two steps each give 2 + 10 = 12.
        pbWorksheet.Minimum = 1
        pbWorksheet.Maximum = 8
        pbWorksheet.Step = 1

        pbWorksheet.Value = 1
        pbWorksheet.PerformStep()

        If rbAdult.Checked = True Then
            strFSAbbrv = "Adult"
            lblMessage.Text = "Exporting data for Adult Worksheet...."
        ElseIf rbDW.Checked = True Then
            strFSAbbrv = "DW"
            lblMessage.Text = "Exporting data for Dislocated Worker Worksheet...."
        ElseIf rbNEG.Checked = True Then
            strFSAbbrv = "NEG"
            lblMessage.Text = "Exporting data for NEG Worksheet...."
        ElseIf rbOlderYouth.Checked = True Then
            strFSAbbrv = "OY"
            lblMessage.Text = "Exporting data for Older Youth Worksheet...."

        ElseIf rbYoungerYouth.Checked = True Then
            strFSAbbrv = "YY"
            lblMessage.Text = "Exporting data for Younger Youth Worksheet...."
        ElseIf rbAll.Checked = True Then
            strFSAbbrv = "All"
            lblMessage.Text = "Exporting data for All funding stream...."
        Else
            ' With no stream selected the handler returns before any data is fetched or any file
            ' is written.
            lblMessage.Text = "Please select funding stream"
            btnExport.Enabled = True
            Exit Sub
        End If

        If strFSAbbrv = "All" Then
            Me.Refresh()
            pbWorksheet.Maximum = 12
            ' Each stream gets its own file. The loop stops at the first stream whose file fails,
            ' and files already written for earlier streams are kept.
            Dim arrFS() As String = {"Adult", "DW", "NEG", "OY", "YY"}
            For Each item As String In arrFS
                dt = getDEVParticipantRows(0, item)
                pbWorksheet.PerformStep()
                FileCreated = createExportFile(dt, item, True)
                If FileCreated = False Then
                    Exit For
                Else
                    pbWorksheet.PerformStep()
                End If

            Next
        Else
            Me.Refresh()
            dt = getDEVParticipantRows(0, strFSAbbrv)
            pbWorksheet.PerformStep()
            ' Only this result decides the final message. A Nothing table makes createExportFile
            ' fail on dt.Columns, log the error and return False.
            FileCreated = createExportFile(dt, strFSAbbrv, True)
            pbWorksheet.PerformStep()
        End If

        If FileCreated = True Then
            ' Fills any steps that were not taken, so the bar shows complete before the short
            ' pause and hide.
            While pbWorksheet.Value < pbWorksheet.Maximum
                pbWorksheet.PerformStep()
            End While
            System.Threading.Thread.Sleep(200)
            Cursor.Current = Cursors.Default
            pbWorksheet.Visible = False
            lblMessage.Text = "Data exported"
            btnExport.Enabled = True
        Else
            pbWorksheet.Visible = False
            Cursor.Current = Cursors.Default
            lblMessage.Text = "Error creating the export file"
            btnExport.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Returns the reshaped rows for one funding stream. Both callers pass participant id 0. If an
    ''' exception reaches the outer handler, it is logged and the function returns Nothing.
    ''' </summary>
    Private Function getDEVParticipantRows(ByVal intParticipantID As Integer, _
                                            ByVal strFSAbbrv As String) As DataTable
        Try
            Dim db As Database
            Dim cmd As DBCommandWrapper
            Dim ds As DataSet
            Dim clsUser As clsUserConfig = New clsUserConfig
            ' User settings come from the serialized file each call. They supply the database
            ' instance name prefix and the user id passed to the procedure.
            Dim usrVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim clsXMLDT As clsXMLToDT
            Dim dt As DataTable

            db = DatabaseFactory.CreateDatabase(usrVar.ApplicationAbbrv & "DB Instance")
            Dim spName As String = "spWIAGetDEVRows"
            cmd = db.GetStoredProcCommandWrapper(spName)
            cmd.AddInParameter("@psFundingStreamAbbrv", DbType.String, strFSAbbrv)
            cmd.AddInParameter("@pnParticipantID", DbType.Int32, intParticipantID)
            cmd.AddInParameter("@pnUserID", DbType.Int32, usrVar.UserID)
            cmd.CommandTimeout = intCommandTimeout
            ' An execution failure is logged here and leaves ds as Nothing. The ds.Tables access
            ' below then throws, and the outer handler logs a second error.
            Try
                ds = db.ExecuteDataSet(cmd)
                cmd.Dispose()

            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                                clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                                                "Error executing the stored procedure. " & spName)
            End Try
            ' Convert the dataset to data table as the xml field cannot be saved
            clsXMLDT = New clsXMLToDT
            ' DevDT and Summary are set before setExportSummaryDataTable runs, and the result is
            ' read from DT afterwards.
            clsXMLDT.DevDT = ds.Tables(0)
            clsXMLDT.Summary = isSummary
            clsXMLDT.setExportSummaryDataTable()
            dt = CType(clsXMLDT.DT, DataTable)
            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
            Return dt
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                             clsEvent.EventID.GENERAL_ERROR, _
                                             "Error getting the DEV records.")
        End Try

    End Function

    ''' <summary>
    ''' Writes dt to a new file and returns True once the writer is closed. Any exception is logged
    ''' and the function falls through to the Boolean default, False.
    ''' </summary>
    Private Function createExportFile(ByVal dt As DataTable, ByVal strFSAbbrv As String, _
                                       ByVal writeHeader As Boolean) As Boolean
        Try
            Dim clsUserConfig As clsUserConfig = New clsUserConfig
            Dim blnRetVal As Boolean = False
            Dim strFileName, strFilePath As String

            ' DestinationDir is joined directly to the folder name, so it must end with a
            ' separator.
            strFilePath = clsUserConfig.DestinationDir.Trim
            Dim sbString As StringBuilder = New StringBuilder
            strFilePath = strFilePath & "DEVWorksheetExport\"
            ' Make sure the export directory exists
            If Not Directory.Exists(strFilePath) Then
                Directory.CreateDirectory(strFilePath)
            End If

            ' For stream DW the name is DW, then the MMddyyyy_HHmmss timestamp, then .txt, so
            ' names differ only to the second.
            strFileName = strFSAbbrv & Date.Now.ToString("MMddyyyy_HHmmss") & ".txt"
            Dim streamToWriteTo As StreamWriter = New StreamWriter(strFilePath & strFileName)
            Dim aColumn As DataColumn
            Dim aDataRow As DataRow

            ' Create the columns
            If writeHeader Then
                For Each aColumn In dt.Columns
                    sbString.Append(",")
                    sbString.Append(aColumn.ColumnName.Trim)
                Next

                ' Every column name is prefixed with a comma. Replace with start 1 and count 1
                ' removes only the first comma, so columns Id and Name give ",Id,Name" and then
                ' "Id,Name".
                streamToWriteTo.Write(Replace(sbString.ToString, ",", "", 1, 1) & vbCrLf)
                sbString.Length = 0
            End If
            For Each aDataRow In dt.Rows
                For Each aColumn In dt.Columns
                    sbString.Append(",")
                    ' A null value adds nothing after its comma, leaving an empty field. Other
                    ' values are converted to String, trimmed and passed through csvField.
                    If Not aDataRow.IsNull(aColumn) Then
                        sbString.Append(csvField(CType(aDataRow.Item(aColumn), String).Trim))
                    End If
                    sbString.ToString.Trim()
                Next
                streamToWriteTo.Write(Replace(sbString.ToString, ",", "", 1, 1) & vbCrLf)
                ' Setting Length to 0 clears the builder so the next row starts empty.
                sbString.Length = 0
            Next
            streamToWriteTo.Close()
            blnRetVal = True
            Return blnRetVal
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, _
                                           clsEvent.EventID.GENERAL_ERROR, _
                                           "Error creating the export file.")
        End Try
    End Function

    ''' <summary>
    ''' Returns the value as one comma-separated field: a value holding a comma, quote or line
    ''' break is put in quotes, with its own quotes doubled. For example, Smith, "Jo" becomes
    ''' "Smith, ""Jo""".
    ''' </summary>
    Public Shared Function csvField(ByVal strValue As String) As String
        ' IndexOfAny returns -1 when none of comma, quote, CR or LF occurs, so such a value, for
        ' example 42, comes back unchanged.
        If strValue.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) = -1 Then Return strValue
        Return """" & strValue.Replace("""", """""") & """"
    End Function
End Class

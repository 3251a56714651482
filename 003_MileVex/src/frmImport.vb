' Imports report files chosen by the user into the WIA or LX application's SQL Server databases.
' The user browses or types paths into lbFiles, and btnLoadFile_Click screens each name against
' the application's naming rules before handing it to uploadFile. uploadFile copies the file under
' a unique name, loads it through loadToDB and deletes the copy. It then runs either the counts
' path (validateRV, addRVData) or the extract path (validateFile, addDataToAppDB,
' execPerformanceCalcs, execMetricCalcs). The extract steps report success through form-level
' Boolean flags rather than return values, so each step runs only after the previous step's flag
' has been checked. Every method rereads the serialized user settings to choose the application,
' the database instance and the stored procedure names.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Configuration

Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Data

Imports MileVex.clsSerialize
Imports MileVex.clsExceptionHandler
Imports MileVex.clsEvent
Imports MileVex.clsUserConfig

Partial Public Class frmImport

#Region "Class Level Variables Declarations"

    ''' <summary>
    ''' Joined with strFileName by plain concatenation, so the configured directory must end with a
    ''' path separator. Every method passes the result to deSerializeUserVariables instead of
    ''' keeping one settings object.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")


#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Class Level Properties Declarations"

    ''' <summary>
    ''' These flags are form fields shared by every file in a batch and by every press of Load File.
    ''' Each step sets only its own flag, and uploadFile resets them at the start of each file.
    ''' </summary>
    Private isLoaded As Boolean = False
    ''' <summary>
    ''' Set True by validateFile once the error-check procedure has run, even when that check
    ''' reported too many errors; uploadFile tells those cases apart through hasErrors.
    ''' </summary>
    Private isValidated As Boolean
    Private hasErrors As Boolean
    Private hasWarnings As Boolean
    ''' <summary>
    ''' Set only after the AddData procedure succeeds; without it uploadFile skips the performance
    ''' and metric calculations.
    ''' </summary>
    Private isAdded As Boolean = False
    ''' <summary>
    ''' For LX 9002 E extracts uploadFile sets this itself without running execPerformanceCalcs,
    ''' which is what lets execMetricCalcs run for that file type.
    ''' </summary>
    Private isPerfCalcd As Boolean = False
    ''' <summary>
    ''' Only decides whether uploadFile prints its DONE message after the metric step.
    ''' </summary>
    Private isMtrcCalcd As Boolean = False
    ''' <summary>
    ''' Unlike the other flags, uploadFile does not reset this one. It is set once in frmImport_Load
    ''' and switches procedure names to their spTableO variants for the life of the form.
    ''' </summary>
    Private isTableO As Boolean = False
    ''' <summary>
    ''' Read once when the form is built and applied to every stored-procedure command. A missing
    ''' setting converts to 0, which ADO.NET treats as no time limit; a non-numeric setting makes
    ''' CInt throw while the form is being constructed.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))

#End Region

#Region "Form Level Functions and Methods"

    ''' <summary>
    ''' Decides Table O mode before anything else runs: only a WIA user whose MIName, trimmed and
    ''' upper-cased, equals TABLE O IMPORT gets it, and that user loses the counts option.
    ''' </summary>
    Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

        ' ApplicationAbbrv is compared case-sensitively here, while the database choices in
        ' validateFile and the later steps upper-case it first.
        If appVariables.ApplicationAbbrv = "WIA" AndAlso appVariables.MIName.Trim.ToUpper = "TABLE O IMPORT" Then
            rbImportCounts.Visible = False
            isTableO = True
        End If

        ' Must follow the Table O check, because loadImportTypes sends isTableO to the procedure
        ' that lists the import types.
        loadImportTypes()
    End Sub

    ''' <summary>
    ''' The dialog result is not checked, so the text box receives whatever FileName holds after the
    ''' dialog closes, Cancel included. Setting the text raises txtFileWPath_TextChanged, which
    ''' enables or disables btnAddFile.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Try
            'To pick the default directory set for user
            Dim clsObjUser As New clsUserConfig
            fileDialogOpen.Filter = "(*.csv) CSV Files|*.csv|(*.txt) Text Files|*.txt|(*.*) All Files|*.*"
            ' Trimmed, so surrounding spaces in the configured source folder do not reach the
            ' dialog.
            fileDialogOpen.InitialDirectory = clsObjUser.DefaultSourceDir.Trim
            fileDialogOpen.Multiselect = False
            fileDialogOpen.Title = "Select File to Load"
            ' These checks apply only to picks made in the dialog; a path typed into txtFileWPath
            ' reaches the list without any existence check.
            fileDialogOpen.CheckFileExists = True
            fileDialogOpen.CheckPathExists = True
            fileDialogOpen.ShowDialog()
            txtFileWPath.Text = fileDialogOpen.FileName

            clsObjUser = Nothing
        Catch ex As Exception
            'Error in browsing for the file 
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error browsing for the file.")
        End Try
    End Sub

    ''' <summary>
    ''' Entry point for a batch. After a Yes to the confirmation, an extract import accepts exactly
    ''' one listed file. A counts import walks every listed file, screens its name and calls
    ''' uploadFile for each one that passes. Files are processed one after another on the UI thread.
    ''' A rejected name shows a message and moves on to the next file rather than ending the batch.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click

        Dim nFileIndex As Short
        ' Read once here for the naming rules; uploadFile and its steps read the settings again
        ' themselves.
        Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)
        Dim isValid As Boolean
        Dim strUpperFileName As String

        Try
            'Clear the messages box
            lbMessages.Items.Clear()

            'Confirm the Reporting options
            If MsgBox("Have the Reporting Options been set?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.No Then
                MsgBox("Please proceed to the Reporting Options screen and set your options.")
                Exit Sub
            End If

            'Validate the user selection for selecting the files to upload
            If lbFiles.Items.Count = 0 Then
                MsgBox("No files to upload. Please select the files to be uploaded and add to the listbox.")
                Exit Sub
            End If

            'Validate the user selection - file type and file name
            Dim arrStr() As String = {"9002A", "9002B", "9002C", "9002D", "VETS200A", "VETS200B", "VETS200C"}

            'performing operation for the extract file
            If rbImportExtract.Checked = True Then
                ' More than one listed file stops the extract before any upload; with one file,
                ' lbFiles.Items(0) is uploaded.
                If lbFiles.Items.Count > 1 Then
                    MsgBox("Only one extract file can uploaded at a time.")
                    Exit Sub
                Else
                    uploadFile(lbFiles.Items(0))
                End If

            ElseIf rbImportCounts.Checked = True Then           'performing operation for the counts file

                ' If neither radio button is checked, nothing is uploaded. isValid is assigned
                ' only inside the WIA and LX branches, so for any other abbreviation it stays
                ' False for every file and none are uploaded.
                For nFileIndex = 0 To lbFiles.Items.Count - 1
                    strUpperFileName = lbFiles.Items(nFileIndex).ToString.ToUpper
                    If appVariables.ApplicationAbbrv = "WIA" Then
                        'IF WIA, No restrictions on the number of files to be uploaded of same type i.e.
                        'User can select A1, A2 and A3 files to upload
                        isValid = True
                    ElseIf appVariables.ApplicationAbbrv = "LX" Then
                        'FOR LX CASE
                        If appVariables.ImportFileType = "9002 E" Then
                            ' With 9002 E selected, any name lacking 9002E is skipped; for
                            ' example, C:\IN\LX_9002A.CSV is rejected.
                            If strUpperFileName.IndexOf("9002E") = -1 Then
                                MsgBox("Only 9002E files can be uploaded. Either the file name does not confirm to naming standar or trying to upload wrong file. Please check your reporting options. Skipping the upload for the file (" & lbFiles.Items(nFileIndex).ToString & ")")
                                isValid = False
                            Else
                                'Proceed with loading the file to the DB
                                isValid = True
                            End If
                        Else
                            ' A 9002E name is refused here with the reporting-options message. It
                            ' would also fail validateFileName, since no arrStr entry occurs in a
                            ' name such as LX_9002E.CSV, but only with the naming message.
                            If strUpperFileName.IndexOf("9002E") <> -1 Then
                                MsgBox("Only 9002A-D and VETS200A-C files can be uploaded. Please check your reporting options. Skipping the upload for the file (" & lbFiles.Items(nFileIndex).ToString & ")")
                                isValid = False
                            ElseIf validateFileName(arrStr, strUpperFileName) = False Then
                                'The file is named wrong or the file is of some other type that cannot be uploaded
                                MsgBox("Either file is named wrong or wrong type of file. Please check the file. Skipping the upload for the file (" & lbFiles.Items(nFileIndex).ToString & ")")
                                isValid = False
                            Else
                                isValid = True
                            End If
                        End If
                    End If
                    'perform upload operation
                    If isValid = True Then
                        ' Exceptions raised inside uploadFile are caught there and passed to
                        ' HandleError rather than reaching this method's Catch.
                        uploadFile(lbFiles.Items(nFileIndex))
                    End If
                Next
            End If

        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading and validating the file.")
        End Try

    End Sub

    ''' <summary>
    ''' Runs the full pipeline for one file path. It resets the step flags, works out the record
    ''' layout type, copies the file, calls loadToDB, then follows either the counts branch or the
    ''' extract branch, checking each step's result before starting the next. The progress bar and
    ''' lbMessages are the only feedback. Failures inside the steps are logged by those steps and
    ''' show up here only as a flag left False.
    ''' </summary>
    Private Sub uploadFile(ByVal fwp As String)

        Try
            ' Without this reset, flags from the previous file or click would carry over. For
            ' example, an isAdded left True by an earlier file would let a failed AddData on this
            ' file still reach the calculations.
            isLoaded = False
            isValidated = False
            hasErrors = False
            hasWarnings = False
            isAdded = False
            isPerfCalcd = False
            isMtrcCalcd = False
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            'Set the mouse cursor to wait cursor
            Cursor.Current = Cursors.WaitCursor

            'get the file name and check if the file exists
            Dim clsObjUser As New clsUserConfig
            ' fwp is the list item, converted to String on the call. FileInfo does not require the
            ' file to exist; existence is checked only at the copy below.
            Dim objFileInfo As System.IO.FileInfo = New System.IO.FileInfo(fwp)
            Dim extnPath As String = objFileInfo.Extension
            Dim dirPath As String = objFileInfo.DirectoryName
            Dim fileName As String = objFileInfo.Name
            ' The new name is the part before the first occurrence of the extension, then a GUID,
            ' then the extension. So rpt.csv becomes rpt, a hyphenated GUID and .csv, and
            ' a.csv.old.csv becomes a, GUID, .csv. A name without an extension gives an empty
            ' stem, since IndexOf of an empty string is 0, leaving just the GUID. The GUID keeps
            ' two uploads of the same file, even within one batch, from colliding.
            Dim renamedFileName As String = fileName.Substring(0, fileName.IndexOf(extnPath)) & System.Guid.NewGuid.ToString.Replace("{", "").Replace("}", "") & extnPath
            ' DestinationDir is joined without a separator, so it must end with one. CopyTo below
            ' does not overwrite, and the GUID name makes an existing file at this path unlikely.
            Dim destPath As String = clsObjUser.DestinationDir.Trim & renamedFileName
            Dim blnVersion As Boolean
            Dim lngFileType As Integer
            Dim drFileNames As SqlDataReader

            'getting FileNames to see if file present
            drFileNames = getStdFileNames()
            ' Extract files take their type from the Tag set in loadImportTypes. Counts files take
            ' the FileRecordLayoutTypeID of the first row whose FileName occurs in the local file
            ' name. This match ignores case, and with no match the type stays 0.
            If rbImportExtract.Checked Then
                ' The Tag holds the CodeID that loadImportTypes read for the first import type.
                lngFileType = rbImportExtract.Tag
            Else
                If drFileNames.HasRows Then
                    While drFileNames.Read
                        If fileName.ToUpper.IndexOf(CStr(drFileNames("FileName")).ToUpper) <> -1 Then
                            lngFileType = CInt(drFileNames("FileRecordLayoutTypeID"))
                            Exit While
                        End If
                    End While
                End If
            End If
            ' Closed in both branches; in the extract branch the reader is opened only to be
            ' closed here.
            drFileNames.Close()

            'Set the progress bar default values
            pbImportFile.Minimum = 1
            pbImportFile.Maximum = 8
            pbImportFile.Step = 1
            pbImportFile.Value = 1
            ' Each message is inserted at index 0 followed by an empty line, so the list reads
            ' newest first with a blank line above each message. Refresh repaints because the
            ' whole import runs on the UI thread.
            lbMessages.Items.Insert(0, "Copying the file ...." & fileName)
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            'copy the file to the destination location with renamed file
            If objFileInfo.Exists And objFileInfo.Length > 0 Then
                objFileInfo.CopyTo(destPath)
            End If
            lbMessages.Items.Insert(0, "File Copied.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            'load the file to the temporary table in the table
            'Process 1: Loading the file to the DB
            'Set the progress bar
            pbImportFile.PerformStep()
            ' The load and the later delete address the copy through FileUploadPath plus the
            ' renamed name, not through destPath; only that shared name links them to the file
            ' copied above.
            Dim destFileName As String = clsObjUser.FileUploadPath.Trim & renamedFileName
            ' loadToDB reports only through isLoaded; its errors are already logged and shown by
            ' the time it returns.
            loadToDB(destFileName, lngFileType)

            pbImportFile.PerformStep()
            If isLoaded = True Then
                'delete the temp file
                deleteTempFile(destFileName)

                ' Counts files go through validateRV and addRVData, which return their results
                ' instead of setting flags. validateRV returns False when its check says stop or
                ' its call fails, and addRVData returns False when its call fails.
                If rbImportCounts.Checked = True Then
                    'Validate the Counts file
                    pbImportFile.PerformStep()
                    blnVersion = validateRV(lngFileType)
                    pbImportFile.PerformStep()
                    If blnVersion = False Then
                        'errors 
                        lbMessages.Items.Insert(0, "Errors. Cannot proceed ... Stopping the processing.")
                        lbMessages.Items.Insert(0, "")
                        ' Leaves through Exit Sub rather than quit_process, so neither the final
                        ' step there nor the cursor reset runs.
                        Exit Sub
                    End If
                    blnVersion = addRVData(lngFileType)
                    If blnVersion = True Then
                        pbImportFile.PerformStep()
                        lbMessages.Items.Insert(0, "DONE. File( " & fileName & ") processed. Please review Error report.")
                        lbMessages.Items.Insert(0, "")
                    End If
                    ' Fills the bar whether or not addRVData succeeded. The loop ends because Step
                    ' is 1 and PerformStep stops at Maximum.
                    Do While pbImportFile.Value < pbImportFile.Maximum
                        pbImportFile.PerformStep()
                    Loop
                    Exit Sub

                Else
                    'perform the rest of the operations
                    'Process 2: validating the file

                    validateFile()

                    'Set the progress bar
                    pbImportFile.PerformStep()

                    ' isValidated is False when validateFile failed before its error check
                    ' completed, or when the warning-check call failed. A check that ran and said
                    ' stop leaves it True and sets hasErrors or hasWarnings instead.
                    If isValidated = True Then

                        'execute if there are no errors
                        If hasErrors = True Or hasWarnings = True Then
                            'if there are errors, entire processing stops
                            'or if there are warnings, user chose to quit the process, entire processing stops
                            GoTo quit_process

                        Else
                            'Proceed 
                            Try

                                'Process 3: Adding data to all the tables
                                addDataToAppDB()
                                'Set the progress bar
                                pbImportFile.PerformStep()

                                If isAdded = True Then
                                    Try
                                        'process 5 - executing performance outcome group calculations
                                        If rbImportCounts.Checked = True Then
                                            'Set the progress bar
                                            pbImportFile.PerformStep()
                                            'Set the progress bar
                                            pbImportFile.PerformStep()
                                            lbMessages.Items.Insert(0, "DONE. File( " & fileName & ") processed. Please review Error report.")
                                            lbMessages.Items.Insert(0, "")
                                            Exit Sub
                                        Else
                                            ' LX 9002 E extracts have no performance step. The
                                            ' flag is set here directly and the GoTo jumps
                                            ' straight to the metric section; this is the only way
                                            ' isPerfCalcd becomes True without
                                            ' execPerformanceCalcs.
                                            If appVariables.ApplicationAbbrv = "LX" AndAlso _
                                                    appVariables.ImportFileType = "9002 E" Then
                                                isPerfCalcd = True
                                                'Set the progress bar
                                                pbImportFile.PerformStep()
                                                GoTo skip_perfcalcs
                                            Else
                                                execPerformanceCalcs()
                                                'Set the progress bar
                                                pbImportFile.PerformStep()
                                            End If
                                        End If
                                    Catch ex As Exception
                                        HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error adding data to application database .")
                                    End Try
                                End If

' Reached by falling through, including when isAdded is False, and by the GoTo above. When isAdded
' is False, isPerfCalcd is still False from the reset, so the metric step is skipped.
skip_perfcalcs:
                                If isPerfCalcd = True Then
                                    Try

                                        'Process 6: execute metric calculations

                                        execMetricCalcs()
                                        If isMtrcCalcd = True Then
                                            lbMessages.Items.Insert(0, "DONE. File( " & fileName & ") processed. Please review Error report.")
                                            lbMessages.Items.Insert(0, "")
                                        End If
                                        'Set the progress bar
                                        pbImportFile.PerformStep()

                                    Catch ex As Exception
                                        HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error executing metric calculations.")
                                    End Try
                                End If
                            Catch ex As Exception
                                HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Performing Calculations in Database.")
                            End Try
                        End If
                    Else
                        'validation terminates with error 
                        GoTo quit_process
                    End If
                End If
            Else

                'Set the progress bar
                pbImportFile.PerformStep()
            End If
        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading and validating the file.")
            Exit Sub
        End Try

' Reached by the GoTo statements when validation fails or reports errors or warnings, and by
' falling through after the extract steps or after a failed load.
quit_process:
        'Set the progress bar
        pbImportFile.PerformStep()

        'Re-set the mouse cursor to default cursor
        Cursor.Current = Cursors.Arrow

    End Sub

    Public Sub loadToDB(ByVal FileNamenPath As String, ByVal intFileRecordLayoutTypeID As Integer)

        Dim dbImport As Database
        Dim cmdWrapImport As DBCommandWrapper
        Dim nErrorValue As Integer
        Dim strErrorMessage As String
        Dim strStdProcName As String
        Dim strFormatFilePath As String
        Dim appVariables As UserVariables

        Try
            ' getFormatFilePath logs its own failure and returns Nothing; the load still goes
            ' ahead with that value.
            strFormatFilePath = getFormatFilePath()
            appVariables = deSerializeUserVariables(strFileDir & strFileName)

            ' Loading goes to the temporary database instances; the later steps use the
            ' application databases. Any other abbreviation leaves dbImport unset and the outer
            ' Catch logs the failure.
            If appVariables.ApplicationAbbrv = "WIA" Then
                dbImport = DatabaseFactory.CreateDatabase("WIATempDB Instance")
            ElseIf appVariables.ApplicationAbbrv = "LX" Then
                dbImport = DatabaseFactory.CreateDatabase("LXTempDB Instance")
            End If
            strStdProcName = "spBCPFile"
            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.AddInParameter("@cFilePath", DbType.String, FileNamenPath)
            cmdWrapImport.AddInParameter("@cApplAbbrv", DbType.String, appVariables.ApplicationAbbrv)
            cmdWrapImport.AddInParameter("@nUserID", DbType.Int32, appVariables.UserID)
            cmdWrapImport.AddInParameter("@nFileRecordLayoutTypeID", DbType.Int32, intFileRecordLayoutTypeID)
            cmdWrapImport.AddInParameter("@cFormatFilePath", DbType.String, strFormatFilePath)
            ' Holds up to 1000 characters of message from the procedure; it is read back after the
            ' call.
            cmdWrapImport.AddOutParameter("@cErrorMessage", DbType.String, 1000)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            lbMessages.Items.Insert(0, "Loading the file to the database ....")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            Try
                ' CInt turns a Nothing result into 0, so a procedure that returns no row counts as
                ' success unless it fills @cErrorMessage.
                nErrorValue = CInt(dbImport.ExecuteScalar(cmdWrapImport))
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Cannot Load. Error in file or error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                isLoaded = False
                Exit Sub
            End Try

            lbMessages.Items.Insert(0, "File Loaded to the database.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            ' A NULL output arrives as DBNull.Value and is treated as no message.
            If cmdWrapImport.GetParameterValue("@cErrorMessage") IsNot DBNull.Value Then
                strErrorMessage = CType(cmdWrapImport.GetParameterValue("@cErrorMessage"), String).ToString
            Else
                strErrorMessage = ""
            End If

            If nErrorValue <> 0 Then
                Throw New Exception("Error in the stored procedure. Error Message = " & strErrorMessage)
            Else
                ' A message with a zero status is still treated as a failure; the Warning wording
                ' only changes the logged text.
                If strErrorMessage <> "" Then
                    Throw New Exception("Warning: There was an error in the stored procedure. Message = " & strErrorMessage)
                End If
            End If
            isLoaded = True
            appVariables = Nothing

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            'dealing with file related errors
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading the file.")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Labels the two import radio buttons from the rows of spGetFileRecordLayoutTypes, called with
    ''' the application, the 9002 E setting and Table O mode. The first row fills rbImportExtract,
    ''' whose Text must be empty on entry, and checks it. Every later row overwrites rbImportCounts,
    ''' so with three rows the third one wins. Each button's Tag keeps the row's CodeID, which
    ''' uploadFile uses as the layout type for extracts. With no rows, both buttons keep their
    ''' existing text and Tag.
    ''' </summary>
    Public Sub loadImportTypes()

        Dim dbImport As Database = DatabaseFactory.CreateDatabase("SystemData Instance")
        Dim cmdWrapImport As DBCommandWrapper
        Dim drImportTypes As SqlDataReader
        Dim strStdProcName As String

        strStdProcName = "spGetFileRecordLayoutTypes"
        cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)

        Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

        cmdWrapImport.AddInParameter("@cApplAbbrv", DbType.String, appVariables.ApplicationAbbrv)
        cmdWrapImport.AddInParameter("@bln9002E", DbType.Boolean, IIf(appVariables.ImportFileType = "9002 E", True, False))
        cmdWrapImport.AddInParameter("@isTableO", DbType.Boolean, isTableO)
        cmdWrapImport.CommandTimeout = intCommandTimeout

        Try
            Try
                drImportTypes = CType(dbImport.ExecuteReader(cmdWrapImport), SqlDataReader)
                cmdWrapImport.Dispose()
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                Exit Sub
            End Try

            If drImportTypes.HasRows Then
                Dim nIndex As Integer = 0
                While drImportTypes.Read
                    ' An empty Text is what marks the first row. This runs only from
                    ' frmImport_Load, so the test holds for the first row read.
                    If rbImportExtract.Text = "" Then
                        rbImportExtract.Tag = drImportTypes("CodeID")
                        rbImportExtract.Text = drImportTypes("CodeName")
                        rbImportExtract.Checked = True
                    Else
                        rbImportCounts.Tag = drImportTypes("CodeID")
                        rbImportCounts.Text = drImportTypes("CodeName")
                    End If
                End While
            End If

            drImportTypes.Close()

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error populating the import file types.")
        End Try
    End Sub

    Public Delegate Sub delegateProgressBar()

    ''' <summary>
    ''' Steps the bar up to Maximum. The loop ends only because Step is positive, which uploadFile
    ''' sets to 1.
    ''' </summary>
    Public Sub manageProgressBar()
        Do While pbImportFile.Value < pbImportFile.Maximum
            pbImportFile.PerformStep()
        Loop
    End Sub

#End Region

#Region "Private Functions/Methods to Validate and Call stored procedures to store data into the database"

    Public Sub validateFile()

        Dim blnContinue As Boolean
        Dim dbImport As Database
        Dim cmdWrapImport As DBCommandWrapper
        Dim strStdProcName As String

        Try
            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            ' Procedure names use ApplicationAbbrv as stored, e.g. "spWIARunErrorCheck",
            ' "spTableOWIARunErrorCheck" or "spLX9002ERunErrorCheck", while the database choice
            ' upper-cases it. Any abbreviation other than WIA or LX leaves dbImport unset, and the
            ' call below fails into the outer Catch.
            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "RunErrorCheck"
            If appVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                dbImport = DatabaseFactory.CreateDatabase("WIADB Instance")
                If isTableO Then
                    strStdProcName = "spTableO" & appVariables.ApplicationAbbrv & "RunErrorCheck"
                End If
            ElseIf appVariables.ApplicationAbbrv.ToUpper = "LX" Then
                dbImport = DatabaseFactory.CreateDatabase("LXDB Instance")
                If appVariables.ImportFileType = "9002 E" Then
                    strStdProcName = "sp" & appVariables.ApplicationAbbrv & "9002ERunErrorCheck"
                End If
            End If

            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.AddInParameter("@pnUserID", DbType.Int32, appVariables.UserID)
            cmdWrapImport.AddInParameter("@pnApplicationID", DbType.Int32, appVariables.ApplicationID)
            ' Size 1 for a Boolean output. A NULL left in it makes CBool throw, which the inner
            ' Catch handles as a failed call with isValidated False.
            cmdWrapImport.AddOutParameter("@pbContinue", DbType.Boolean, 1)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            lbMessages.Items.Insert(0, "Checking the data for errors ....")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            Try
                dbImport.ExecuteScalar(cmdWrapImport)
                blnContinue = CBool(cmdWrapImport.GetParameterValue("@pbContinue"))
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                isValidated = False
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                Exit Sub
            End Try

            ' Set before the answer is examined. From here on isValidated stays True whatever the
            ' outcome, including the thrown warning case; the one exception is a failed
            ' warning-check call, which resets it to False.
            isValidated = True

            If blnContinue Then
                lbMessages.Items.Insert(0, "Error Checking complete.")
                lbMessages.Items.Insert(0, "")

                Me.Refresh()
                ' Steps the progress bar that uploadFile set up; this is one of the seven steps
                ' that fill it on the extract path.
                pbImportFile.PerformStep()

                'don't check for warnings if only counts are being uploaded by the user
                If rbImportCounts.Checked = True Then
                    Exit Sub
                Else
                    'returning if user selection is for extract and file is for 9002E
                    If appVariables.ApplicationAbbrv = "LX" AndAlso _
                        appVariables.ImportFileType = "9002 E" Then
                        Exit Sub
                    End If
                    lbMessages.Items.Insert(0, "Checking the data for WARNINGS ...")
                    lbMessages.Items.Insert(0, "")
                    Me.Refresh()

                    ' Warning-check names follow the error-check pattern but have no 9002 E
                    ' variant, since that case has already returned. Examples are
                    ' spWIARunWarningCheck, spTableOWIARunWarningCheck and spLXRunWarningCheck,
                    ' all on the database chosen above.
                    If isTableO Then
                        strStdProcName = "spTableO" & appVariables.ApplicationAbbrv & "RunWarningCheck"
                    Else
                        strStdProcName = "sp" & appVariables.ApplicationAbbrv & "RunWarningCheck"
                    End If
                    cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
                    cmdWrapImport.AddInParameter("@pnUserID", DbType.Int32, appVariables.UserID)
                    cmdWrapImport.AddInParameter("@pnApplicationID", DbType.Int32, appVariables.ApplicationID)
                    cmdWrapImport.AddOutParameter("@pbContinue", DbType.Boolean, 1)
                    cmdWrapImport.CommandTimeout = intCommandTimeout

                    Try
                        dbImport.ExecuteScalar(cmdWrapImport)
                        blnContinue = CBool(cmdWrapImport.GetParameterValue("@pbContinue"))
                    Catch ex As Exception
                        lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                        HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                        isValidated = False
                        Exit Sub
                    End Try

                    If Not blnContinue Then
                        lbMessages.Items.Insert(0, "Warnings check complete. The number of warnings exceeded the limit. Processing stopped.")
                        lbMessages.Items.Insert(0, "")
                        Me.Refresh()
                        hasWarnings = True
                        ' Caught by this method's outer Catch, which logs it as a validation
                        ' error. hasWarnings and isValidated are already True, so uploadFile stops
                        ' the file at quit_process.
                        Throw New Exception("The number of warnings generated exceeded the limit.")
                    Else
                        lbMessages.Items.Insert(0, "Warnings Check complete.")
                        lbMessages.Items.Insert(0, "")
                        Me.Refresh()
                    End If
                End If
            Else
                ' Only the flag is set and no exception is thrown, so uploadFile reads hasErrors
                ' to stop.
                hasErrors = True
                lbMessages.Items.Insert(0, "Error Check complete. The number of errors exceeded the threshold. Processing Stopped.")
                lbMessages.Items.Insert(0, "")
                Me.Refresh()
            End If

            ' Closes the connection of whichever command ran last, which is the warning check when
            ' it ran.
            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error validating the file.")
        End Try

    End Sub

    ''' <summary>
    ''' Prepares the application database and moves the loaded data into it in two calls. The first
    ''' recreates the temporary tables or views; its failure is logged and ignored. The second runs
    ''' the AddData procedure, whose name follows the same WIA, Table O and LX 9002 E pattern as the
    ''' error check. Only the second call's success sets isAdded.
    ''' </summary>
    Private Sub addDataToAppDB()
        Dim dbImport As Database
        Dim cmdWrapImport As DBCommandWrapper
        Dim strStdProcName As String
        Try
            lbMessages.Items.Insert(0, "Adding data to all the tables ...")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            'Refresh the temporary tables/views if any
            Try
                ' Any abbreviation other than WIA takes the LX branch here. The AddData block
                ' below has no case for other values, so for them it goes on to use the LXDB
                ' database created here.
                If appVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                    dbImport = DatabaseFactory.CreateDatabase("WIADB Instance")
                    strStdProcName = "spRecreateWIATmpTableView"
                Else
                    dbImport = DatabaseFactory.CreateDatabase("LXDB Instance")
                    strStdProcName = "spRecreateLXTmpTableView"
                End If
                cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
                cmdWrapImport.AddInParameter("@AppAbbrv", DbType.String, appVariables.ApplicationAbbrv)
                cmdWrapImport.AddInParameter("@UserID", DbType.String, appVariables.UserID)
                If appVariables.ApplicationAbbrv.ToUpper = "LX" Then
                    ' Only LX receives @ImportFileType.
                    cmdWrapImport.AddInParameter("@ImportFileType", DbType.String, appVariables.ImportFileType)
                End If
                cmdWrapImport.CommandTimeout = intCommandTimeout

                dbImport.ExecuteNonQuery(cmdWrapImport)
            Catch ex As Exception
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                'continue processing
            End Try

            'calling the insert script
            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "AddData"

            If appVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                dbImport = DatabaseFactory.CreateDatabase("WIADB Instance")
                If isTableO Then
                    strStdProcName = "spTableO" & appVariables.ApplicationAbbrv & "AddData"
                End If
            ElseIf appVariables.ApplicationAbbrv.ToUpper = "LX" Then
                dbImport = DatabaseFactory.CreateDatabase("LXDB Instance")
                If appVariables.ImportFileType = "9002 E" Then
                    strStdProcName = "sp" & appVariables.ApplicationAbbrv & "9002EAddData"
                End If
            End If

            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            Try
                dbImport.ExecuteNonQuery(cmdWrapImport)
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                ' Returns without touching isAdded, which uploadFile reset to False before this
                ' file.
                Exit Sub
            End Try

            isAdded = True

            lbMessages.Items.Insert(0, "Data Added.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Executing Add Data Procedure")
            isAdded = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs the performance outcome group procedure in the application database and sets
    ''' isPerfCalcd only when it completes. The procedure is spWIAExecPerformanceOutcomeGroupCalc,
    ''' spLXExecPerformanceOutcomeGroupCalc or the Table O variant. uploadFile does not call this
    ''' method for LX 9002 E extracts.
    ''' </summary>
    Private Sub execPerformanceCalcs()
        Dim dbImport As Database
        Dim cmdWrapImport As DBCommandWrapper
        Dim strStdProcName As String
        Try
            lbMessages.Items.Insert(0, "Calculating Performance Outcome Groups ...")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            'calling the performance calc script
            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "ExecPerformanceOutcomeGroupCalc"
            If appVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                dbImport = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf appVariables.ApplicationAbbrv.ToUpper = "LX" Then
                dbImport = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            ' Checked outside the WIA branch, but isTableO is set only together with WIA in
            ' frmImport_Load, so the name always becomes
            ' spTableOWIAExecPerformanceOutcomeGroupCalc.
            If isTableO Then
                strStdProcName = "spTableO" & appVariables.ApplicationAbbrv & "ExecPerformanceOutcomeGroupCalc"
            End If

            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            Try
                dbImport.ExecuteNonQuery(cmdWrapImport)
                cmdWrapImport.Dispose()
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                ' Leaves isPerfCalcd False, which makes uploadFile skip the metric step.
                Exit Sub
            End Try

            lbMessages.Items.Insert(0, "Performance Outcome Groups Calculated.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()
            isPerfCalcd = True

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Executing Performance Calculations")
            isPerfCalcd = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs the metric calculation procedure: spTableOWIAExecMetricCalc for Table O,
    ''' spLX9002EExecMetricCalc for LX 9002 E, and otherwise sp plus the abbreviation plus
    ''' ExecMetricCalc. Success sets isMtrcCalcd and hides the progress bar.
    ''' </summary>
    Private Sub execMetricCalcs()
        Dim dbImport As Database
        Dim cmdWrapImport As DBCommandWrapper
        Dim strStdProcName As String
        Try
            lbMessages.Items.Insert(0, "Calculating Metrics ...")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()


            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            'calling the metric calc script
            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "ExecMetricCalc"

            If appVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                dbImport = DatabaseFactory.CreateDatabase("WIADB Instance")
                If isTableO Then
                    strStdProcName = "spTableO" & appVariables.ApplicationAbbrv & "ExecMetricCalc"
                End If
            ElseIf appVariables.ApplicationAbbrv.ToUpper = "LX" Then
                dbImport = DatabaseFactory.CreateDatabase("LXDB Instance")
                If appVariables.ImportFileType = "9002 E" Then
                    strStdProcName = "sp" & appVariables.ApplicationAbbrv & "9002EExecMetricCalc"
                End If
            End If

            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            Try
                dbImport.ExecuteNonQuery(cmdWrapImport)
                cmdWrapImport.Dispose()
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                Exit Sub
            End Try

            lbMessages.Items.Insert(0, "Metrics Calculated.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()
            isMtrcCalcd = True
            ' Hidden after the last extract step succeeds; uploadFile never shows the bar again
            ' for the next file of a batch.
            pbImportFile.Visible = False

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Executing Metric Calculations Procedure")
            isMtrcCalcd = False

        End Try
    End Sub

    ''' <summary>
    ''' Returns the format file path from the user configuration. Only when that value is exactly an
    ''' empty string does it fall back to the machine registry, storing the value found there back
    ''' into the configuration object. A missing key or value throws and is logged as a registry
    ''' error, and the function then returns Nothing, which loadToDB passes on.
    ''' </summary>
    Private Function getFormatFilePath() As String
        Dim clsObjUser As New clsUserConfig
        Try
            ' Nothing and empty are handled differently: Nothing goes to the Else branch and is
            ' returned as is, and only an empty string reads the registry.
            If Not clsObjUser.FormatFilePath Is Nothing AndAlso clsObjUser.FormatFilePath = "" Then
                Dim objRegKey As Microsoft.Win32.RegistryKey
                Dim objReg As Microsoft.Win32.Registry
                ' Reads from HKEY_LOCAL_MACHINE; LocalMachine is a shared member reached through
                ' the objReg variable.
                objRegKey = objReg.LocalMachine.OpenSubKey("SOFTWARE\\DRVS")
                If objRegKey Is Nothing Then
                    Throw New Exception("Format File path not found. Please contact your system administrator")
                Else
                    Dim strFormatFilePath As String = CType(objRegKey.GetValue("Format File Path"), String)
                    ' Both sides are evaluated. VB compares a Nothing string as equal to an empty
                    ' one, so either case throws the not-found exception.
                    If strFormatFilePath Is Nothing Or strFormatFilePath = "" Then
                        Throw New Exception("Format File path not found. Please contact your system administrator")
                    Else
                        getFormatFilePath = strFormatFilePath
                        clsObjUser.FormatFilePath = strFormatFilePath
                        objRegKey.Close()
                    End If
                End If
                objReg = Nothing
            Else
                getFormatFilePath = clsObjUser.FormatFilePath
            End If
        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.REGISTRY_ACCESS_ERROR, "Path for the Format File Not found in the Registry.")
        End Try
    End Function

    ''' <summary>
    ''' Removes the renamed copy after a successful load. A file that no longer exists is not an
    ''' error and still reports Temporary File Deleted. A delete that throws only adds a warning to
    ''' lbMessages and lets the import continue.
    ''' </summary>
    Private Sub deleteTempFile(ByVal fnameWPath As Object)

        Try

            If System.IO.File.Exists(CStr(fnameWPath)) = True Then
                System.IO.File.Delete(CStr(fnameWPath))
            End If
            lbMessages.Items.Insert(0, "Temporary File Deleted.")
            lbMessages.Items.Insert(0, "")

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Warning: Unable to delete the temporary file at " + fnameWPath + ". Delete manually. Processing Continues.")
            lbMessages.Items.Insert(0, "")
        End Try

    End Sub

#End Region

#Region "Button Enable/Disable Functions and Methods"

    ''' <summary>
    ''' btnAddFile is enabled for any non-empty text, including spaces only; the path itself is
    ''' checked only when uploadFile copies it.
    ''' </summary>
    Private Sub txtFileWPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileWPath.TextChanged
        Try
            If txtFileWPath.Text Is DBNull.Value OrElse txtFileWPath.Text = "" Then
                btnAddFile.Enabled = False
            Else
                btnAddFile.Enabled = True
            End If
        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error enabling/disabling the button.")

        End Try

    End Sub

    ''' <summary>
    ''' Load File is enabled only while the list holds at least one path; btnLoadFile_Click checks
    ''' the count again on its own.
    ''' </summary>
    Private Sub lbFiles_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbFiles.TextChanged
        Try
            If lbFiles.Items.Count = 0 Then
                btnLoadFile.Enabled = False
            Else
                btnLoadFile.Enabled = True
            End If
        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error enabling/disabling the button.")

        End Try
    End Sub

    ''' <summary>
    ''' Adds the text as typed, without a duplicate check. A path listed twice is uploaded twice in
    ''' a counts batch, each time under its own GUID name.
    ''' </summary>
    Private Sub btnAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFile.Click
        Try
            If txtFileWPath.Text Is DBNull.Value OrElse txtFileWPath.Text = "" Then
                MsgBox("Please enter/select a file name to add to the list box.")
                Exit Sub
            Else
                lbFiles.Items.Add(txtFileWPath.Text)
                Exit Sub
            End If

        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error adding the item to the list box.")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a reader over spGetFileNames for the user's application and returns it open, with the
    ''' FileName and FileRecordLayoutTypeID columns that uploadFile matches on. The caller must read
    ''' and close it, as uploadFile does. Any failure is logged, and the function returns Nothing
    ''' because drFileNames is never assigned.
    ''' </summary>
    Private Function getStdFileNames() As SqlDataReader
        Dim dbImport As Database

        Dim cmdWrapImport As DBCommandWrapper
        Dim strStdProcName As String
        Dim strTmpProcArry() As String = Nothing
        Dim drFileNames As SqlDataReader

        Try


            'Execute the StoredProc which gets the FR Standards to know the File type
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            dbImport = DatabaseFactory.CreateDatabase("SystemData Instance")
            strStdProcName = "spGetFileNames"
            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.AddInParameter("@pcApplAbbrv", DbType.String, appVariables.ApplicationAbbrv)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            Try
                drFileNames = CType(dbImport.ExecuteReader(cmdWrapImport), SqlDataReader)
                cmdWrapImport.Dispose()
            Catch ex As Exception
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strStdProcName)
            End Try

        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error getting the file naming standards.")
        End Try

        Return drFileNames

    End Function


    ''' <summary>
    ''' Only reads the user settings; a failure to read them is passed to HandleError.
    ''' </summary>
    Private Sub rbImportCounts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbImportCounts.CheckedChanged

        Try

            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error in counts check box.")
        End Try

    End Sub

#End Region

#Region "Button Remove Row Functions and Methods"

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, which brings a message instead of a removal;
    ''' one item is removed per click.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            If lbFiles.SelectedIndex >= 0 Then
                lbFiles.Items.RemoveAt(lbFiles.SelectedIndex)
            Else
                MsgBox("Please select an item from the list to delete.")
            End If

        Catch ex As Exception
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error removing the item from the list box.")
        End Try
    End Sub

#End Region

#Region "Private functions to validate and add data for the CSV Counts file to the Database"

    Private Function validateRV(ByVal intFileRecordLayoutTypeID As Integer) As Boolean

        Dim blnContinue As Boolean = True
        Dim dbImport As Database
        Dim strStdProcName As String

        Try
            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "RVRunErrorCheck"
            dbImport = DatabaseFactory.CreateDatabase(appVariables.ApplicationAbbrv & "DB Instance")
            Dim cmdWrapImport As DBCommandWrapper
            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.AddInParameter("@pnUserID", DbType.Int32, appVariables.UserID)
            cmdWrapImport.AddInParameter("@pnApplicationID", DbType.Int32, appVariables.ApplicationID)
            cmdWrapImport.AddInParameter("@pnFileRecordLayoutTypeID", DbType.Int32, intFileRecordLayoutTypeID)
            cmdWrapImport.AddOutParameter("@pbContinue", DbType.Boolean, 1)
            cmdWrapImport.CommandTimeout = intCommandTimeout

            lbMessages.Items.Insert(0, "Checking the data for errors ....")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            Try
                dbImport.ExecuteScalar(cmdWrapImport)
                ' A NULL @pbContinue makes CBool throw; this is handled here as a failed call, so
                ' the function returns False.
                blnContinue = CBool(cmdWrapImport.GetParameterValue("@pbContinue"))
            Catch ex As Exception
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                Exit Function
            End Try

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

            validateRV = blnContinue

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Executing validating RV Procedure")
        End Try
    End Function

    ''' <summary>
    ''' Runs sp plus the abbreviation plus RVAddData for the user and record layout type. It returns
    ''' True only when the call completes; both failure paths leave the function value unassigned,
    ''' so they return False. uploadFile calls it only after validateRV returned True.
    ''' </summary>
    Private Function addRVData(ByVal intFileRecordLayoutTypeID As Object) As Boolean
        Dim blnContinue As Boolean = True
        Dim dbImport As Database
        Dim strStdProcName As String
        Try
            lbMessages.Items.Insert(0, "Adding data to the tables ...")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            'get the application related variables
            Dim appVariables As UserVariables = deSerializeUserVariables(strFileDir & strFileName)

            'calling the insert script
            strStdProcName = "sp" & appVariables.ApplicationAbbrv & "RVAddData"
            dbImport = DatabaseFactory.CreateDatabase(appVariables.ApplicationAbbrv & "DB Instance")
            Dim cmdWrapImport As DBCommandWrapper
            cmdWrapImport = dbImport.GetStoredProcCommandWrapper(strStdProcName)
            cmdWrapImport.AddInParameter("@pnUserID", DbType.Int32, appVariables.UserID)
            ' The Object parameter receives the Integer layout type from uploadFile and is sent as
            ' Int32.
            cmdWrapImport.AddInParameter("@pnFileRecordLayoutTypeID", DbType.Int32, intFileRecordLayoutTypeID)
            cmdWrapImport.CommandTimeout = intCommandTimeout
            Try
                dbImport.ExecuteNonQuery(cmdWrapImport)
                cmdWrapImport.Dispose()
            Catch ex As Exception
                blnContinue = False
                lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
                HandleError(ex, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStdProcName)
                Exit Function
            End Try

            lbMessages.Items.Insert(0, "Data Added.")
            lbMessages.Items.Insert(0, "")
            Me.Refresh()

            If cmdWrapImport.Command.Connection IsNot Nothing Then
                cmdWrapImport.Command.Connection.Close()
            End If

            addRVData = blnContinue

        Catch ex As Exception
            lbMessages.Items.Insert(0, "Critical Error: Processing stopped. Check log for detailed message.")
            HandleError(ex, EventImportance.Critical, EventID.GENERAL_ERROR, "Error Executing Add Data Procedure")
            blnContinue = False
        End Try

    End Function

    ''' <summary>
    ''' Returns True at the first entry of arrStr found anywhere in strFileName and False otherwise,
    ''' including for an empty array, since the loop never runs. The match is case-sensitive; the
    ''' caller passes the name upper-cased, and the entries are upper-case. For example,
    ''' C:\IN\LX_VETS200B.CSV misses 9002A to 9002D and VETS200A, then hits VETS200B. The parameter
    ''' hides the form field of the same name inside this function.
    ''' </summary>
    Private Function validateFileName(ByVal arrStr() As String, ByVal strFileName As String) As Boolean
        Dim nIndex As Integer
        For nIndex = 0 To arrStr.Length - 1
            If strFileName.IndexOf(arrStr(nIndex)) <> -1 Then
                validateFileName = True
                Exit For
            Else
                validateFileName = False
            End If
        Next
    End Function

#End Region

End Class

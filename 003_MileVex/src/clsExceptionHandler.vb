Imports System.IO
Imports System.Windows.Forms
''' <summary>
''' Its shared members turn a caught exception into a log entry and a message box. HandleError
''' builds the text, LogErrorMessage writes it, and ShowErrorMessage tells the user.
''' </summary>
Public Class clsExceptionHandler
    Inherits Exception
    Implements IDisposable


    Public Overridable Sub Dispose() Implements System.IDisposable.Dispose
        ' Here for later use.. Probably when we implement finalization.
    End Sub

    ' This method will show a error message to the user.
    Private Shared Sub ShowErrorMessage(ByVal strMessage As String, ByVal Importance As clsEvent.EventImportance, ByVal EID As clsEvent.EventID)
        Dim obBtn As DialogResult
        ' Chr(13) puts the importance on its own line above the message, and the event ID becomes
        ' the dialog caption.
        obBtn = MessageBox.Show("Importance: " & Importance.ToString & Chr(13) & strMessage, EID.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ' This method will write the error to the log file.
    Private Shared Sub LogErrorMessage(ByVal strMessage As String, ByVal Importance As clsEvent.EventImportance, ByVal EID As clsEvent.EventID)
        Dim bEnableLogging As Boolean
        Dim obConfig As clsUserConfig
        obConfig = New clsUserConfig()
        ' A new clsUserConfig is read on each call; when logging is off the method returns without
        ' writing or showing anything.
        bEnableLogging = obConfig.EnableLogging
        If bEnableLogging = True Then
            Dim strFolderName As String
            Dim objFS As FileStream
            Dim objSW As StreamWriter
            Dim strDateToday As String
            Dim strLogFileName As String
            Try
                strFolderName = obConfig.LogFilePath.Trim()


                strDateToday = Date.Today.ToShortDateString
                ' There is one file per day: the short date follows the current culture, and only
                ' slashes are stripped before it goes into the name.
                strDateToday = strDateToday.Replace("/", "")
                ' The folder path is joined with no separator, so LogFilePath must end with one
                ' for the file to land inside that folder.
                strLogFileName = strFolderName & "Log" & strDateToday & ".txt"
                If Directory.Exists(strFolderName) = False Then
                    Directory.CreateDirectory(strFolderName)
                End If
                ' An existing file for the day is appended to so earlier entries survive.
                If File.Exists(strLogFileName) Then
                    objFS = New FileStream(strLogFileName, FileMode.Append)
                    objSW = New StreamWriter(objFS)
                Else
                    objFS = New FileStream(strLogFileName, FileMode.Create)
                    objSW = New StreamWriter(objFS)
                End If

                objSW.WriteLine("-------------------")
                objSW.WriteLine("Date: " & DateTime.Now.ToString)
                objSW.WriteLine("Importance: " & Importance.ToString())
                objSW.WriteLine("")
                objSW.WriteLine("Event ID: " & EID.ToString)
                objSW.WriteLine("Error Message: " & strMessage)
                objSW.WriteLine("-------------------")
                objSW.WriteLine("")
                ' Closing the writer also closes the FileStream beneath it and flushes the entry
                ' to disk.
                objSW.Close()

                ' Inform the user.
                ShowErrorMessage(String.Format("Error in application. Please refer to the logfile at {0} for further details.", strLogFileName), Importance, EID)
            Catch ex As Exception
                ' Any failure while creating the folder or writing is reported as a warning with
                ' LOG_ERROR_UNKNOWN, after the stream is closed and any error from that close is
                ' ignored.
                If Not objFS Is Nothing Then
                    Try
                        objFS.Close()
                    Catch
                    End Try
                End If
                ShowErrorMessage("Error writing the log file. Please contact your system administrator." & Chr(13) & ex.ToString, clsEvent.EventImportance.Warning, clsEvent.EventID.LOG_ERROR_UNKNOWN)
            End Try
        End If
    End Sub

    Public Shared Sub HandleError(ByRef e As Exception, ByVal Importance As clsEvent.EventImportance, ByVal ID As clsEvent.EventID, ByVal ExtraInfo As String)
        Dim strErrorText As String = e.ToString()

        ' Walks the inner exception chain: the text starts with the full ToString of the outer
        ' exception, and each inner one adds its message and type. Because e is ByRef, the
        ' caller's variable ends up holding the innermost exception.
        While Not e.InnerException Is Nothing
            e = e.InnerException
            strErrorText = strErrorText & Chr(13) & e.Message & " [" & e.GetType.ToString & "]"
        End While

        ' This checks if the user has implemented his own message.
        If ExtraInfo <> "" Then
            strErrorText = strErrorText & Chr(13) & ExtraInfo
        End If
        ' Write the error message to the logfile
        LogErrorMessage(strErrorText, Importance, ID)
    End Sub

End Class

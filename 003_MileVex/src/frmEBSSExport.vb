' A Windows form that runs the spEBSSExport stored procedure and writes each non-empty result
' table to a CSV file in a folder the user picks. The user browses for a folder, which fills
' txtDirectory, then clicks Export and confirms. getExportDS fetches the data set and
' createExportFiles writes the files. User settings are read from a serialized file when the form
' is built and supply the application abbreviation used for the heading and the database name.
' Errors are passed to clsExceptionHandler.HandleError rather than rethrown.
Imports System.IO
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports System.Configuration

Public Class frmEBSSExport
   ''' <summary>
   ''' The settings path is the plain concatenation of these two values, so the directory setting
   ''' has to end with its own separator.
   ''' </summary>
   Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
   Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")
   Private objUserVar As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
   ''' <summary>
   ''' Applied to the stored procedure command in getExportDS.
   ''' </summary>
   Private intCommandTimeout As Integer = CType(ConfigurationSettings.AppSettings("CommandTimeout"), Integer)

   Private Sub frmEBSSExport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      lblHeading.Text = objUserVar.ApplicationAbbrv + " EBSS Export"
   End Sub

   Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
      Try
         ' The dialog result is not inspected; whatever SelectedPath holds after the dialog closes
         ' is used.
         dlgFolderBrowser.ShowDialog()
         Dim strFilePath As String = dlgFolderBrowser.SelectedPath
         ' The trailing backslash lets createExportFiles append the file name directly to this
         ' text.
         txtDirectory.Text = strFilePath & "\"
      Catch objException As Exception
         clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error browsing for the folder.")
      End Try
   End Sub

   Private Function getExportDS() As DataSet
      Try
         ' The instance name is the abbreviation followed directly by "DB Instance", so "XY" gives
         ' "XYDB Instance".
         Dim db As Database = DatabaseFactory.CreateDatabase(objUserVar.ApplicationAbbrv + "DB Instance")
         Dim storedProc As String = "spEBSSExport"
         Dim dbCommand As DBCommandWrapper = db.GetStoredProcCommandWrapper(storedProc)
         Dim dsExport As DataSet
         dbCommand.CommandTimeout = intCommandTimeout

         Try
            ' If execution fails, the inner handler reports it and dsExport stays Nothing, so the
            ' caller receives Nothing.
            dsExport = db.ExecuteDataSet(dbCommand)
            dbCommand.Dispose()
         Catch objException As Exception
            clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " + storedProc)
         End Try
         ' Runs whether or not execution succeeded, closing any connection the command still
         ' holds.
         If Not dbCommand.Command.Connection Is Nothing Then dbCommand.Command.Connection.Close()
         getExportDS = dsExport
      Catch objException As Exception
         clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting the data to export.")
      End Try
   End Function

   Private Function createExportFiles(ByVal ds As DataSet) As Boolean
      ' With no data set (the procedure failed) nothing is written and the export fails; otherwise
      ' it stays True unless an exception is raised while writing.
      createExportFiles = Not ds Is Nothing
      Dim intColValueCount As Integer
      Dim intColNumeratorCount As Integer
      Dim intColDenominatorCount As Integer
      Dim dt As DataTable
      Dim objFileStream As FileStream
      Dim binLongitudinal As Boolean
      Dim binOrphan As Boolean
      Dim strFileExt As String = "csv"
      Dim strTextLine As String
      Dim strFileName As String
      Dim strFullFileName As String
      Dim sw As StreamWriter
      Dim intReportCount As Integer
      Dim intRowCount As Integer
      Dim intColumnCount As Short
      Dim intRowLoopCount As Integer
      Dim intColLoopCount As Integer

      Try
         If Not ds Is Nothing Then
            If ds.Tables.Count > 0 Then
               For intReportCount = 0 To ds.Tables.Count - 1
                  dt = ds.Tables.Item(intReportCount)
                  strFileName = "Table"
                  If dt.Rows.Count > 0 Then
                     ' ReportID is read from the first row only, so ReportID "L" gives
                     ' "TableL.csv"; tables with no rows get no file.
                     strFileName = strFileName + dt.Rows.Item(0).Item("ReportID") + "." + strFileExt
                     strFullFileName = txtDirectory.Text & strFileName
                     binLongitudinal = False
                     binOrphan = False
                     If dt.Rows.Item(0).Item("ReportID") = "L" Then
                        binLongitudinal = True
                     ElseIf dt.Rows.Item(0).Item("ReportID") = "O" Then
                        binOrphan = True
                     End If

                     ' OpenOrCreate does not truncate an existing file, so deleting first keeps
                     ' stale bytes from a longer old file out of the new one.
                     If File.Exists(strFullFileName) Then
                        File.Delete(strFullFileName)
                     End If
                     objFileStream = File.Open(strFullFileName, FileMode.OpenOrCreate, FileAccess.Write)
                     sw = New StreamWriter(objFileStream)
                     If binOrphan Then
                        ' Orphan files only need StateCode and ProgramYear in column one and column two
                        ' Followed by all columns.  Basically just putting all remaining columns in the file
                        For intRowCount = 0 To dt.Rows.Count - 1
                           ' Every output row takes StateCode and ProgramYear from row 0, not from
                           ' the current row.
                           strTextLine = dt.Rows.Item(0).Item("StateCode") + "," + dt.Rows.Item(0).Item("ProgramYear") + ","
                           ' Starts at column index 3, so the first three columns are never
                           ' written in orphan files.
                           For intColumnCount = 3 To dt.Columns.Count - 1
                              strTextLine = strTextLine + dt.Rows.Item(intRowCount).Item(intColumnCount).ToString + ","
                           Next intColumnCount
                           ' Remove the last comma
                           strTextLine = strTextLine.Remove(strTextLine.Length - 1, 1)
                           sw.WriteLine(strTextLine)
                        Next intRowCount
                     Else
                        ' Non-orphan tables produce a single line: the prefix is written once and
                        ' the values of every row are appended to it.
                        strTextLine = dt.Rows.Item(0).Item("StateCode") + "," + dt.Rows.Item(0).Item("ProgramYear") + ","
                        For intRowLoopCount = 0 To dt.Rows.Count - 1
                           ' Each counter holds the next index expected for its kind of column, so
                           ' Value, Numerator and Denominator columns are only picked up in
                           ' ascending order. A Value2 column seen before Value1 in the column
                           ' list is not written.
                           intColValueCount = 1
                           intColNumeratorCount = 1
                           intColDenominatorCount = 1
                           For intColLoopCount = 0 To dt.Columns.Count - 1
                              If dt.Columns(intColLoopCount).ColumnName.IndexOf("Value" + intColValueCount.ToString) <> -1 Then
                                 ' For longitudinal reports, the fifth Value of the last row is
                                 ' left out, and the counter stays at 5. With 3 rows, rows 0 and 1
                                 ' give Value1 to Value5 and row 2 gives Value1 to Value4. The
                                 ' Numerator and Denominator checks below follow the same rule.
                                 If Not binLongitudinal OrElse _
                                    intColValueCount <> 5 OrElse _
                                    intRowLoopCount <> dt.Rows.Count - 1 Then
                                    strTextLine = strTextLine + dt.Rows.Item(intRowLoopCount).Item("Value" + intColValueCount.ToString).ToString + ","
                                    intColValueCount = intColValueCount + 1
                                 End If
                              End If
                              If dt.Columns(intColLoopCount).ColumnName.IndexOf("Numerator" + intColNumeratorCount.ToString) <> -1 Then
                                 If Not binLongitudinal OrElse _
                                 intColNumeratorCount <> 5 OrElse _
                                 intRowLoopCount <> dt.Rows.Count - 1 Then
                                    strTextLine = strTextLine + dt.Rows.Item(intRowLoopCount).Item("Numerator" + intColNumeratorCount.ToString).ToString + ","
                                    intColNumeratorCount = intColNumeratorCount + 1
                                 End If
                              End If
                              If dt.Columns(intColLoopCount).ColumnName.IndexOf("Denominator" + intColDenominatorCount.ToString) <> -1 Then
                                 If Not binLongitudinal OrElse _
                                 intColDenominatorCount <> 5 OrElse _
                                 intRowLoopCount <> dt.Rows.Count - 1 Then
                                    strTextLine = strTextLine + dt.Rows.Item(intRowLoopCount).Item("Denominator" + intColDenominatorCount.ToString).ToString + ","
                                    intColDenominatorCount = intColDenominatorCount + 1
                                 End If
                              End If
                           Next intColLoopCount
                        Next intRowLoopCount
                        ' Remove the last comma
                        strTextLine = strTextLine.Remove(strTextLine.Length - 1, 1)
                        sw.WriteLine(strTextLine)
                     End If
                     sw.Flush()
                     sw.Close()
                     objFileStream.Close()
                  End If
               Next intReportCount
            End If
         End If
      Catch objException As Exception
         ' Any write failure marks the whole export as failed, even if earlier files were written
         ' completely.
         createExportFiles = False
         clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error creating the export files.")
      Finally
         ' On the normal path these were already closed. Close on an already-closed writer or
         ' stream has no effect, so only a failure part way through a file leaves anything for
         ' this block to release.
         If Not sw Is Nothing Then sw.Close()
         If Not objFileStream Is Nothing Then objFileStream.Close()
      End Try
   End Function

   ''' <summary>
   ''' Runs the whole export and reports success or failure in lblMessage.
   ''' </summary>
   Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
      Try
         ' Get user confirmation for the export
         Dim protocolResult As MsgBoxResult = MsgBox("EBSS Export. Click OK to continue.", MsgBoxStyle.OKCancel, "EBSS Export")
         ' Cancelling returns before any database call and leaves lblMessage unchanged.
         If protocolResult = MsgBoxResult.Cancel Then
            Return
         End If

         Dim ds As DataSet = getExportDS()
         Dim blnResult As Boolean = createExportFiles(ds)
         ' False here covers both a failed stored procedure, which gives a Nothing data set, and
         ' an error while writing files.
         If blnResult Then
            lblMessage.Text = "Exported and the Files created successfully."
         Else
            lblMessage.Text = "Export failed."
         End If
      Catch objException As Exception
         clsExceptionHandler.HandleError(objException, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error exporting.")
      End Try
   End Sub
End Class

' Lets the user pick a funding stream, a WIB and an office, choose an XML output file and
' optionally include wage data, then runs a stored procedure and writes its rows to that file.
' Loading the form fills the funding stream list. Choosing a non-blank stream refills the WIB and
' office lists, and choosing or typing a file name enables the export button. Each database method
' first deserializes the user settings file and opens the database instance named from the
' application abbreviation plus "DB Instance". Failures go to clsExceptionHandler rather than
' being rethrown.
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports MileVex.UserVariables
Imports MileVex.clsSerialize
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports System.Configuration
Imports Crystal = CrystalDecisions.Windows.Forms


Public Class frmExportSubSample
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The directory and file name are joined with plain concatenation and no separator, so the
    ''' directory setting has to end with a path separator unless the file name setting supplies
    ''' one.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmExportSubSample_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Fill ComboBox cbFundingStream
        populateFundingStream()
    End Sub

    ''' <summary>
    ''' Runs spGetWIAExportSelections with no parameters and adds one item per row, with CodeID as
    ''' the ID and CodeName as the text. If execution fails, the list is left empty.
    ''' </summary>
    Private Sub populateFundingStream()
        Try
            Dim objMessage As clsMessage
            Dim objUserConfig As New clsUserConfig
            Dim userVariables As UserVariables = deSerializeUserVariables(strFileDir + strFileName)
            Dim db As Database = DatabaseFactory.CreateDatabase(userVariables.ApplicationAbbrv + "DB Instance")
            Dim dr As SqlDataReader
            Dim cmdStr As String = "spGetWIAExportSelections"
            Dim dbCommand As DBCommandWrapper = db.GetStoredProcCommandWrapper(cmdStr)
            Try
                ' The reader stays in use after the wrapper is disposed, and the connection is
                ' closed at the end through dbCommand.Command.Connection.
                dr = db.ExecuteReader(dbCommand)
                dbCommand.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. " & cmdStr)
                Exit Sub
            End Try

            ' The blank first entry has ID -1. The selection handler treats it as nothing chosen,
            ' and btnExport_Click maps index 0 to funding stream 0.
            cbFundingStream.Items.Add(New clsMessage(-1, ""))
            If dr.HasRows Then
                While dr.Read
                    objMessage = New clsMessage(CInt(dr("CodeID")), CStr(dr("CodeName")))
                    cbFundingStream.Items.Add(objMessage)
                End While
            End If
            dr.Close()

            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting the DEV records.")
        End Try
    End Sub

    ''' <summary>
    ''' Calls the same procedure with the selected funding stream and reads two result tables: table
    ''' 0 holds WIB names and table 1 holds office names. Item IDs are running positions, not
    ''' database keys; for example, names "A" and "B" become (-1,""), (1,"A") and (2,"B"). Export
    ''' sends only the text.
    ''' </summary>
    Private Sub populateWIBnOffice()
        Try
            Dim objMessage As clsMessage
            Dim objUserConfig As New clsUserConfig
            Dim userVariables As UserVariables = deSerializeUserVariables(strFileDir + strFileName)
            Dim db As Database = DatabaseFactory.CreateDatabase(userVariables.ApplicationAbbrv + "DB Instance")
            Dim ds As DataSet
            Dim cmdStr As String = "spGetWIAExportSelections"
            Dim dbCommand As DBCommandWrapper = db.GetStoredProcCommandWrapper(cmdStr)
            Dim index As Short

            ' The selected item must be a clsMessage, and the selection handler only calls this
            ' method when its ID is not -1.
            dbCommand.AddInParameter("@pnFundingStreamID", DbType.Int32, CType(cbFundingStream.SelectedItem, clsMessage).ID)
            Try
                ds = db.ExecuteDataSet(dbCommand)
                dbCommand.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. " & cmdStr)
            End Try
            ' When execution fails, the error is reported and ds stays Nothing, so this check
            ' skips filling both lists.
            If Not ds Is Nothing AndAlso ds.Tables.Count > 0 Then
                If Not ds.Tables(0) Is Nothing AndAlso ds.Tables(0).Rows.Count > 0 Then
                    cbWIB.Items.Add(New clsMessage(-1, ""))
                    index = 0
                    'Fill WIB Combo with values from database
                    For Each dr As DataRow In ds.Tables(0).Rows
                        index += 1
                        objMessage = New clsMessage(index, CStr(dr("WIBName")))
                        cbWIB.Items.Add(objMessage)
                    Next
                End If
                If Not ds.Tables(1) Is Nothing AndAlso ds.Tables(1).Rows.Count > 0 Then
                    cbOffice.Items.Add(New clsMessage(-1, ""))
                    index = 0
                    'Fill Office Combo with values from database
                    For Each dr As DataRow In ds.Tables(1).Rows
                        index += 1
                        objMessage = New clsMessage(index, CStr(dr("OfficeName")))
                        cbOffice.Items.Add(objMessage)
                    Next
                End If
            End If

            If Not dbCommand.Command.Connection Is Nothing Then
                dbCommand.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting the DEV records.")
        End Try
    End Sub


    ''' <summary>
    ''' Picking the blank stream clears and disables both dependent lists. Any other stream clears
    ''' both lists before refilling them, so repeated selections do not append duplicates. The blank
    ''' entry is re-added only when the matching table has rows.
    ''' </summary>
    Private Sub cbFundingStream_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFundingStream.SelectedIndexChanged
        If CType(cbFundingStream.SelectedItem, clsMessage).ID = -1 Then ' Blank item selected
            cbWIB.SelectedIndex = -1
            cbWIB.Enabled = False
            cbOffice.SelectedIndex = -1
            cbOffice.Enabled = False
        Else
            cbWIB.Enabled = True
            cbWIB.Items.Clear()
            cbOffice.Enabled = True
            cbOffice.Items.Clear()
            populateWIBnOffice()
        End If
    End Sub

    ''' <summary>
    ''' CheckFileExists is False so a new file name can be entered for output. Cancelling the dialog
    ''' disables export even if the text box still holds a name.
    ''' </summary>
    Private Sub btnFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFile.Click
        Dim ofdFile As FileDialog
        Dim objUserConfig As New clsUserConfig
        'Set the dialog properties.
        Try
            ofdFile = New OpenFileDialog
            ofdFile.Filter = "(*.xml) XML Files|*.xml"
            ofdFile.InitialDirectory() = objUserConfig.DefaultSourceDir.Trim
            ofdFile.Title = "Enter a File Name to export."
            ofdFile.CheckFileExists = False
            ofdFile.CheckPathExists = True

            'show the dialog and wait for user response
            If ofdFile.ShowDialog() = DialogResult.OK Then
                txtFileName.Text = ofdFile.FileName
                btnExport.Enabled = True
            Else
                btnExport.Enabled = False
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Export is allowed for any non-blank typed path, so a dialog is not required.
    ''' </summary>
    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged
        If txtFileName.Text.Trim <> "" Then
            btnExport.Enabled = True
        Else
            btnExport.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' An unselected WIB or office is sent as an empty string, and an unselected or blank funding
    ''' stream is sent as 0. Every row's first column is written to the file back to back. The same
    ''' text is collected in strBldr only to judge whether anything was drawn.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Dim objUserConfig As New clsUserConfig
            Dim strBldr As StringBuilder = New StringBuilder
            Dim fundingStreamID As Short
            Dim userVariables As UserVariables = deSerializeUserVariables(strFileDir + strFileName)
            Dim db As Database = DatabaseFactory.CreateDatabase(userVariables.ApplicationAbbrv + "DB Instance")
            Dim dr As SqlDataReader
            Dim cmdStr As String = "spExportSubSample"
            Dim dbCommand As DBCommandWrapper = db.GetStoredProcCommandWrapper(cmdStr)
            Dim wib, office As String

            'Get the selected WIB and Office names from the combos
            If cbWIB.SelectedIndex = -1 Then
                wib = ""
            Else
                ' The WIB is passed by its name text, because the combo IDs are only list
                ' positions.
                wib = CType(cbWIB.SelectedItem, clsMessage).Message.Trim
            End If
            If cbOffice.SelectedIndex = -1 Then
                office = ""
            Else
                office = CType(cbOffice.SelectedItem, clsMessage).Message.Trim
            End If
            If cbFundingStream.SelectedIndex < 1 Then
                fundingStreamID = 0
            Else
                fundingStreamID = CShort(CType(cbFundingStream.SelectedItem, clsMessage).ID)
            End If
            dbCommand.AddInParameter("@psWIBName", DbType.String, wib)
            dbCommand.AddInParameter("@psOfficeName", DbType.String, office)
            dbCommand.AddInParameter("@pnFundingStreamID", DbType.String, fundingStreamID)
            dbCommand.AddInParameter("@pnUserID", DbType.Int32, userVariables.UserID)
            dbCommand.AddInParameter("@pbExportWages", DbType.Boolean, IIf(chkBxWageData.Checked, True, False))

            Try
                dr = db.ExecuteReader(dbCommand)
                dbCommand.Dispose()
            Catch ex As Exception
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. " & cmdStr)
                Exit Sub
            End Try
            Dim fs As FileStream
            Dim sw As StreamWriter
            Try
                ' With no rows returned, no file is created or overwritten and no message is
                ' shown.
                If dr.HasRows Then
                    strBldr.Length = 0
                    ' FileMode.Create overwrites an existing file of the same name.
                    fs = New FileStream(txtFileName.Text, FileMode.Create, FileAccess.Write, FileShare.Write)
                    sw = New StreamWriter(fs)
                    While dr.Read
                        strBldr.Append(dr(0))
                        sw.Write(dr(0))
                    End While
                    ' Fewer than 10 characters in total counts as no sub-sample drawn. For
                    ' example, 8 characters of output still leave the file written, but the user
                    ' sees the "No records" message.
                    If strBldr.Length < 10 Then
                        MsgBox("No records to export as no Sub-Sample was drawn.")
                    Else
                        MsgBox("Export Completed.")
                    End If
                    ' Close and dispose StreamWriter
                    sw.Close()
                    ' Clearing the references after Close keeps the Finally block from closing
                    ' them a second time.
                    sw = Nothing
                    ' Close and dispose FileStream
                    fs.Close()
                    fs = Nothing

                End If
            Finally
                ' Closes the writer and stream if writing was interrupted, then the reader and the
                ' connection.
                If Not sw Is Nothing Then sw.Close()
                If Not fs Is Nothing Then fs.Close()
                dr.Close()

                If Not dbCommand.Command.Connection Is Nothing Then
                    dbCommand.Command.Connection.Close()
                End If
            End Try


        Catch ex As Exception
            ' Catches failures from reading settings, opening the database or creating the file,
            ' which the inner handlers do not cover.
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Exporting the sub sample to XML.")
        End Try
    End Sub


End Class

' Drives the DEV worksheet form: Load reads the settings file location and command timeout from
' the app config, lists the user's sample participants in the grid and shows the validation
' counts. Every navigation button and grid click goes through displayRow, which takes a 1-based
' row, checks it against intTotalRows, fetches that participant by stored procedure, and only then
' moves intCurrRow. An intCurrRow of 0 means no participant is shown, and Save checks for it. Each
' database call re-reads the user variables from strFileDir & strFileName, so Load must set those
' fields before anything else runs.
Imports System.Web.Services
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports MileVex.clsSerialize
Imports MileVex.clsExceptionHandler
Imports MileVex.clsEvent
Imports MileVex.Security
Imports MileVex.UserVariables
Imports MileVex.clsDEVWorksheet
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class frmDEVWorkSheet
     Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Other Functions "

    ''' <summary>
    ''' Looks up the participant at a 1-based grid row, moves the grid highlight to that row, and
    ''' returns getNewDS applied to the rows that spLXGetDEVRows returns for that participant and
    ''' the current user.
    ''' </summary>
    Private Function getSelectedRow(ByVal rowNum As Integer) As DataSet
        Try

            Dim objDS As DataSet
            Dim objRow As DataRow
            Dim intSelParticipantID As Integer
            Dim objUV As UserVariables

            ' The grid's DataSet table is 0-based, so grid row 3 reads table row 2; a row past the
            ' table's end throws and ends in the outer Catch.
            objRow = CType(dgDEVParticipants.DataSource, DataSet).Tables(0).Rows(rowNum - 1)
            intSelParticipantID = CType(objRow("ParticipantID"), Integer)

            ' The previous row is unselected first so that only the newly shown participant stays
            ' highlighted.
            dgDEVParticipants.UnSelect(dgDEVParticipants.CurrentRowIndex)
            dgDEVParticipants.Select(rowNum - 1)

            Dim db As Database
            Dim cmdWrapper As DBCommandWrapper
            Dim strSP As String

            'Get the #UserVariables from the binary file.
            objUV = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            'The application name is used to get the connectionstring.
            db = DatabaseFactory.CreateDatabase(objUV.ApplicationAbbrv & "DB Instance")

            'This stored procedure retrieves the rows for the selected participant.
            strSP = "spLXGetDEVRows"
            ' The database comes from the application abbreviation in the user variables, so the
            ' connection follows whoever's settings file was deserialized.
            cmdWrapper = db.GetStoredProcCommandWrapper(strSP)

            cmdWrapper.AddInParameter("@pnParticipantID", DbType.Int32, intSelParticipantID)
            cmdWrapper.AddInParameter("@pnUserID", DbType.Int32, objUV.UserID)

            ' intCommandTimeout is read from the app config in Load, so it is 0 until Load has
            ' run.
            cmdWrapper.CommandTimeout = intCommandTimeout

            ' A failed stored procedure is handed to HandleError here, and execution then carries
            ' on to getNewDS with whatever objDS holds.
            Try
                'Executes the query and returns a DataSet
                objDS = db.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch exp As Exception
                HandleError(exp, EventImportance.Critical, EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSP)
            End Try

            Dim objNewDS As DataSet

            objNewDS = getNewDS(objDS)

            ' The connection is closed only when the command has one, after getNewDS has used the
            ' results.
            If Not cmdWrapper.Command.Connection Is Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If

            Return objNewDS

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error getting selected row.")
        End Try
    End Function

    ''' <summary>
    ''' Shows the participant at grid row rowNum (1-based) with its elements and answers; a row
    ''' outside the sample leaves the current participant shown.
    ''' </summary>
    Private Sub displayRow(ByVal rowNum As Integer)
        Try
            ' With 25 rows, Next on row 25 asks for 26 and Prev on row 1 asks for 0; both stop
            ' here. Right after Load, intCurrRow is 0, so Prev asks for -1 and does nothing.
            If rowNum < 1 OrElse rowNum > intTotalRows Then Exit Sub
            Dim objNewDS As DataSet = getSelectedRow(rowNum)
            If objNewDS Is Nothing Then Exit Sub
            ' intCurrRow moves only after a successful fetch, so a failed lookup never changes the
            ' current row or the "n of total" text.
            intCurrRow = rowNum
            txtRowNum.Text = rowNum & " of " & intTotalRows
            showRecord(Me, objNewDS)
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error showing the record.")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sample size, the records validated and each element's passes and fails.
    ''' </summary>
    Private Sub populateValidationCounts()
        ' This has no Try, so a failure here reaches the calling handler's Catch.
        Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        showCounts(Me, getDEVDataSet("spLXGetDEVValidationCounts", "@pnUserID", objUV.UserID))
    End Sub

#End Region

#Region " Event Implementations "

    ''' <summary>
    ''' Lists the user's DEV sample in the grid and shows the counts. Refresh Sample runs it again.
    ''' </summary>
    Private Sub frmDEVWorkSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            strFileDir = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
            strFileName = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
            ' CInt throws when the CommandTimeout setting is missing or isn't a number, and the
            ' form then loads nothing.
            intCommandTimeout = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
            Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim objDS As DataSet = getDEVDataSet("spLXGetDEVParticipants", "@pnUserID", objUV.UserID)

            intTotalRows = objDS.Tables(0).Rows.Count
            ' Setting the row to 0 and passing Nothing to showRecord leaves no participant shown
            ' until one is chosen.
            intCurrRow = 0
            bindGrid(dgDEVParticipants, objDS, 0)
            populateValidationCounts()
            showRecord(Me, Nothing)
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error loading the DEV sample.")
        End Try
    End Sub

#Region " Control Events "

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        displayRow(1)
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        displayRow(intCurrRow - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        displayRow(intCurrRow + 1)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        displayRow(intTotalRows)
    End Sub

    ''' <summary>A click on a participant's row in the sample list shows the participant's record.</summary>
    Private Sub dgDEVParticipants_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgDEVParticipants.MouseUp
        Dim hti As DataGrid.HitTestInfo = dgDEVParticipants.HitTest(e.X, e.Y)
        ' HitTest gives a 0-based row, and displayRow wants a 1-based one. Clicks on column
        ' headers or on empty grid space return other hit types and are ignored.
        If hti.Type = DataGrid.HitTestType.Cell OrElse hti.Type = DataGrid.HitTestType.RowHeader Then displayRow(hti.Row + 1)
    End Sub

    ''' <summary>Leaves the record for the sample list, with its counts brought up to date.</summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            showRecord(Me, Nothing)
            populateValidationCounts()
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error refreshing the counts.")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the shown participant's answers and comment, then shows the record and counts again
    ''' as stored, and its validated state in the grid.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' With nothing shown there is no participant to save.
            If intCurrRow = 0 Then Exit Sub
            saveRecord(Me, clsSerialize.deSerializeUserVariables(strFileDir & strFileName))
            ' The record is reloaded from the database, so the form shows what was stored rather
            ' than what was typed.
            displayRow(intCurrRow)
            ' This reads the label after the reload and writes its text into the bound table's
            ' IsValidated column at the same 0-based row, so the grid's mark matches the record.
            CType(dgDEVParticipants.DataSource, DataSet).Tables(0).Rows(intCurrRow - 1)("IsValidated") = lblIsValidated.Text
            populateValidationCounts()
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error saving the record.")
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            Dim objPrintDEV As New frmPrintDEV

            ' If the label text isn't a number, CType throws and the error goes to HandleError
            ' without opening the dialog.
            objPrintDEV.intPartID = CType(lblParticipantID.Text, Integer)
            objPrintDEV.ShowDialog()

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error printing the record.")
        End Try
    End Sub

    Private Sub btnRefCounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefCounts.Click
        Try
            populateValidationCounts()

        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error refreshing the counts.")
        End Try
    End Sub

    Private Sub btnRefreshSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSample.Click
        Try
            ' Load ignores sender and e, so it can be called with Nothing. This resets the row
            ' count and the current row and rebinds the grid.
            frmDEVWorkSheet_Load(Nothing, Nothing)
        Catch exp As Exception
            HandleError(exp, EventImportance.Critical, EventID.GENERAL_ERROR, "Error refreshing the sample.")
        End Try
    End Sub

    Private Sub ComboBox31_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox31.SelectedIndexChanged

    End Sub

    Private Sub ComboBox32_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox32.SelectedIndexChanged

    End Sub

#End Region

#End Region

End Class

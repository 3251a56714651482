' Loads, edits and saves one user's LX reporting options: group, program year, reporting quarter,
' state, five optional filters and four cohort start/end date pairs. On load, one stored procedure
' returns eleven tables that fill the combos and date fields, and table 2 carries the saved
' selection to preselect. Changing the state, year or quarter, or pressing Refresh, calls
' refreshData for dynamic date ranges, and Reset asks for the default ones. Both feed
' populateDynamicProgramRanges. Save validates the combos and dates before writing everything
' back, and Re-Calculate runs the performance and metric procedures in that order. Most methods
' first reread the serialized user settings file, and the group name is written back into it
' whenever a group is applied.
Option Strict On
Option Explicit On 

Imports System.Configuration
Imports System.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Each combo item is a clsMessage built from an ID and display text. Index 0 of every list is a
''' blank placeholder with ID -1, which validateDropDowns, saveReportOptions and btnClear_Click all
''' treat as nothing chosen.
''' </summary>
Public Class frmLXRepOptions

#Region " Private Variables "
    ''' <summary>
    ''' The directory and file name are joined with plain concatenation wherever the settings file
    ''' is opened, so the directory setting must already end with its path separator.
    ''' </summary>
    Private strFileDir As String = ConfigurationSettings.AppSettings("UserSettingsFileDir")
    Private strFileName As String = ConfigurationSettings.AppSettings("UserSettingsFileName")

    ''' <summary>
    ''' Captured in cbGroup_Click, before the user picks a new entry, so that
    ''' cbGroup_SelectedIndexChanged can tell whether the selection really changed when the change
    ''' is declined.
    ''' </summary>
    Private prevGroupID As Integer
    ''' <summary>
    ''' The item that cbGroup_SelectedIndexChanged puts back into cbGroup when the user declines a
    ''' group change.
    ''' </summary>
    Private prevGroup As clsMessage
    ''' <summary>
    ''' Read once when the form is created and applied to every stored procedure command here, so a
    ''' change to the setting needs a new form instance.
    ''' </summary>
    Private intCommandTimeout As Integer = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Filling the form happens only on load, and every populate method appends items, so calling
    ''' it a second time would duplicate every list.
    ''' </summary>
    Private Sub frmLXRepOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        populateLXreportingOptions()
    End Sub

    ''' <summary>
    ''' Reads ApplicationID and UserID from the settings file, runs spGetLXReportingOptions and
    ''' passes each result table to its populate method by position. Tables 0 to 10 are program
    ''' year, quarter, saved selection, case manager, WIB name, office, user field 1, user field 2,
    ''' groups, date ranges and states.
    ''' </summary>
    Public Sub populateLXreportingOptions()
        Dim objUserVariables As UserVariables
        Dim db As Database
        Dim procCommand As DBCommandWrapper
        Dim dsLXReportingOptions As DataSet
        Dim strStoredProcName As String
        Dim dtRptSel As DataTable
        Try
            'Get the user obect from file                
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            db = DatabaseFactory.CreateDatabase("LXDB Instance")
            strStoredProcName = "spGetLXReportingOptions"
            procCommand = db.GetStoredProcCommandWrapper(strStoredProcName)
            ' Both IDs are converted with CInt, so the settings object must hold numeric values
            ' here or the outer handler reports a general error.
            procCommand.AddInParameter("@ApplicationID", DbType.Int32, CInt(objUserVariables.ApplicationID))
            procCommand.AddInParameter("@UserID", DbType.Int32, CInt(objUserVariables.UserID))
            procCommand.CommandTimeout = intCommandTimeout
            Try
                ' A failing procedure is reported by the inner handler and leaves the DataSet as
                ' Nothing, so the null check below skips filling the form instead of raising a
                ' second error.
                dsLXReportingOptions = db.ExecuteDataSet(procCommand)
                procCommand.Dispose()

            Catch exp As Exception
                Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProcName)
            End Try

            If Not dsLXReportingOptions Is Nothing AndAlso Not dsLXReportingOptions.Tables Is Nothing Then
                ' Only row 0 of this table is used. It holds the saved choices that each populate
                ' method looks up by its own column name.
                If Not dsLXReportingOptions.Tables(2) Is Nothing Then
                    dtRptSel = dsLXReportingOptions.Tables(2)
                End If
                ' Selecting an item raises SelectedIndexChanged, and the state, year and quarter
                ' handlers call refreshData while the lists are still filling. refreshData returns
                ' early until group, year and quarter all hold real entries, and groups are filled
                ' only after those three. Any refresh triggered during this load therefore does
                ' nothing, and table 9 supplies the first date ranges.
                populateStates(dsLXReportingOptions.Tables(10), dtRptSel)
                populateProgramYear(dsLXReportingOptions.Tables(0), dtRptSel)
                populateQuarterDue(dsLXReportingOptions.Tables(1), dtRptSel)
                popultateCaseManager(dsLXReportingOptions.Tables(3), dtRptSel)
                popultateWIBName(dsLXReportingOptions.Tables(4), dtRptSel)
                popultateOfficeName(dsLXReportingOptions.Tables(5), dtRptSel)
                popultateUserField1(dsLXReportingOptions.Tables(6), dtRptSel)
                popultateUserField2(dsLXReportingOptions.Tables(7), dtRptSel)
                populateGroups(dsLXReportingOptions.Tables(8), dtRptSel)
                ' Date ranges are filled last, so the values from the load procedure are the ones
                ' left showing after the combo events above.
                populateDynamicProgramRanges(dsLXReportingOptions.Tables(9))
            End If
            ' Closing here covers the path where the inner Try already disposed the command
            ' wrapper, so it works through the underlying ADO.NET command's connection.
            If Not procCommand.Command.Connection Is Nothing Then
                procCommand.Command.Connection.Close()
            End If

        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating LX reporting options.")
        End Try
    End Sub

    ''' <summary>
    ''' Matches the saved ProgramYearID against each row's CodeID and selects that item. For
    ''' example, a saved ID of 7 selects the row whose CodeID is 7, and when nothing matches only
    ''' the blank placeholder exists to fall back on. If the saved selection table has no rows, the
    ''' ID becomes -1, which no real CodeID is expected to match.
    ''' </summary>
    Public Sub populateProgramYear(ByVal dtProgramYear As DataTable, ByVal dtRptSel As DataTable)
        'Items parameter 1 = value parameter 2 = display member
        Dim drCurrRow As DataRow
        Dim intCurrProgramYearID As Integer
        Dim objClsMessage As clsMessage
        Try
            If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                intCurrProgramYearID = CInt(dtRptSel.Rows(0)("ProgramYearID"))
            Else
                intCurrProgramYearID = -1
            End If
            ' The placeholder is added before the rows, so real entries start at index 1.
            cbProgramYear.Items.Add(New clsMessage(-1, ""))
            For Each drCurrRow In dtProgramYear.Rows
                objClsMessage = New clsMessage(CInt(drCurrRow("CodeID")), CStr(drCurrRow("CodeName")))
                cbProgramYear.Items.Add(objClsMessage)
                ' Setting SelectedItem inside the loop raises cbProgramYear_SelectedIndexChanged
                ' and so refreshData, which leaves early while the other required lists are still
                ' empty.
                If CInt(drCurrRow("CodeID")) = intCurrProgramYearID Then
                    cbProgramYear.SelectedItem = objClsMessage
                End If
            Next
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating LX Program Year.")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the program year: each row's ReportQuarterID is compared with the saved
    ''' ReportQtrDueID, and the due date text is what the user sees.
    ''' </summary>
    Public Sub populateQuarterDue(ByVal dtQtrDue As DataTable, ByVal dtRptSel As DataTable)
        'Items parameter 1 = value parameter 2 = display member
        Dim drCurrRow As DataRow
        Dim intCurrQtrDueID As Integer
        Dim objClsMessage As clsMessage
        Try
            If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                intCurrQtrDueID = CInt(dtRptSel.Rows(0)("ReportQtrDueID"))
            Else
                intCurrQtrDueID = -1
            End If
            cbQuarter.Items.Add(New clsMessage(-1, ""))
            For Each drCurrRow In dtQtrDue.Rows
                ' The display text comes through CStr, so a null due date in a row throws and
                ' stops the rest of the quarter list from loading.
                objClsMessage = New clsMessage(CInt(drCurrRow("ReportQuarterID")), CStr(drCurrRow("ReportQuarterDueDate")))
                cbQuarter.Items.Add(objClsMessage)
                If CInt(drCurrRow("ReportQuarterID")) = intCurrQtrDueID Then
                    cbQuarter.SelectedItem = objClsMessage
                End If
            Next
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating LX Report Quarter.")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the year and quarter lists, the optional filters match the saved selection by text
    ''' rather than by ID, and saveReportOptions sends the text back. The RecordID held in each item
    ''' is only used to build it.
    ''' </summary>
    Public Sub popultateCaseManager(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        'Items parameter 1 = value parameter 2 = display member
        Dim dr As DataRow
        Dim currCaseMngr As String
        Dim objClsMessage As clsMessage
        Try
            ' An empty or missing source table adds no placeholder at all, so the list stays empty
            ' and saveReportOptions sees SelectedIndex -1, which it treats the same as the
            ' placeholder.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    ' ToString turns a DBNull saved value into an empty string. That never matches
                    ' a real case manager name unless a row's name is itself empty.
                    currCaseMngr = dtRptSel.Rows(0)("CaseManager").ToString
                Else
                    currCaseMngr = ""
                End If
                cbCaseManager.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("RecordID")), CStr(dr("CaseManager")))
                    cbCaseManager.Items.Add(objClsMessage)
                    ' The comparison is an exact, case-sensitive string match. When duplicate
                    ' names exist, the last matching row ends up selected because each match
                    ' overwrites SelectedItem.
                    If CStr(dr("CaseManager")) = currCaseMngr Then
                        cbCaseManager.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the case manager drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the WIB name filter by the same text-matching rule as the case manager list, using the
    ''' WIBName column for both the display text and the saved value.
    ''' </summary>
    Public Sub popultateWIBName(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Dim dr As DataRow
        Dim currWIBName As String
        Dim objClsMessage As clsMessage
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    ' A DBNull saved value becomes an empty string and selects nothing.
                    currWIBName = dtRptSel.Rows(0)("WIBName").ToString
                Else
                    currWIBName = ""
                End If
                cbWIBName.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("RecordID")), CStr(dr("WIBName")))
                    cbWIBName.Items.Add(objClsMessage)
                    If CStr(dr("WIBName")) = currWIBName Then
                        cbWIBName.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the WIB Name drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the office filter by the same text-matching rule, using the OfficeName column for
    ''' display and matching.
    ''' </summary>
    Public Sub popultateOfficeName(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Dim dr As DataRow
        Dim currOfficeName As String
        Dim objClsMessage As clsMessage
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    ' A DBNull saved value becomes an empty string and selects nothing.
                    currOfficeName = dtRptSel.Rows(0)("OfficeName").ToString
                Else
                    currOfficeName = ""
                End If
                cbOfficeName.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("RecordID")), CStr(dr("OfficeName")))
                    cbOfficeName.Items.Add(objClsMessage)
                    If CStr(dr("OfficeName")) = currOfficeName Then
                        cbOfficeName.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the Office Name Name drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the first free user field filter by the same text-matching rule, using the UserField1
    ''' column.
    ''' </summary>
    Public Sub popultateUserField1(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Dim dr As DataRow
        Dim currUserField1 As String
        Dim objClsMessage As clsMessage
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    currUserField1 = dtRptSel.Rows(0)("UserField1").ToString
                Else
                    currUserField1 = ""
                End If
                cbUserField1.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("RecordID")), CStr(dr("UserField1")))
                    cbUserField1.Items.Add(objClsMessage)
                    If CStr(dr("UserField1")) = currUserField1 Then
                        cbUserField1.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the User Field 1 drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the second free user field filter by the same text-matching rule, using the UserField2
    ''' column.
    ''' </summary>
    Public Sub popultateUserField2(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Dim dr As DataRow
        Dim currUserField2 As String
        Dim objClsMessage As clsMessage
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    currUserField2 = dtRptSel.Rows(0)("UserField2").ToString
                Else
                    currUserField2 = ""
                End If
                cbUserField2.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("RecordID")), CStr(dr("UserField2")))
                    cbUserField2.Items.Add(objClsMessage)
                    If CStr(dr("UserField2")) = currUserField2 Then
                        cbUserField2.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating the User Field 2 drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Besides filling the group list, applying the saved group has side effects. Its CodeName is
    ''' written into the settings file as ImportFileType, and the menu is updated for it. So opening
    ''' this form refreshes both from the database's saved selection.
    ''' </summary>
    Public Sub populateGroups(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        'Items parameter 1 = value parameter 2 = display member
        Dim dr As DataRow
        Dim intCurrGroupID As Integer
        Dim objClsMessage As clsMessage
        Dim objUserVariables As UserVariables
        Dim strFileName As String
        Dim strFileDir As String
        Try
            ' A saved LXGroupID of DBNull makes CInt throw, and the outer handler then reports the
            ' whole group list as failed.
            If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                intCurrGroupID = CInt(dtRptSel.Rows(0)("LXGroupID"))
            Else
                intCurrGroupID = -1
            End If
            cbGroup.Items.Add(New clsMessage(-1, ""))
            For Each dr In dt.Rows
                objClsMessage = New clsMessage(CInt(dr("CodeID")), CStr(dr("CodeName")))
                cbGroup.Items.Add(objClsMessage)
                ' Setting SelectedItem here raises cbGroup_SelectedIndexChanged, but that handler
                ' acts only when cbGroup has focus, so no confirmation prompt appears during load.
                If CInt(dr("CodeID")) = intCurrGroupID Then
                    cbGroup.SelectedItem = objClsMessage
                    'Initialize the reporting options for the user
                    strFileDir = ConfigurationSettings.AppSettings("UserSettingsFileDir")
                    strFileName = ConfigurationSettings.AppSettings("UserSettingsFileName")
                    ' The settings file is reread and then saved again so that other values in it
                    ' are kept. Only ImportFileType changes, and execMetricCalcs later reads it to
                    ' choose its procedure.
                    objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
                    objUserVariables.ImportFileType = CStr(dr("CodeName"))
                    clsSerialize.serializeUserVariables(objUserVariables, strFileDir & strFileName)
                    ' updateMenu reads the group ID from cbGroup.SelectedItem, so the selection
                    ' must be set before this call.
                    updateMenu()
                End If
            Next
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error populating LX Groups.")
        End Try
    End Sub

    ''' <summary>
    ''' Each cohort abbreviation selects one date pair: PARTIC, YOUTHEXIT, ENTEREMPLOY and
    ''' RETEARNINGS. For each pair, the first matching row fills the text box, and its parsed value
    ''' then sets the date picker. If any of the four abbreviations is missing, GetValue(0) fails on
    ''' the empty result array and the pairs after it are left as they were.
    ''' </summary>
    Public Sub populateDynamicProgramRanges(ByVal dt As DataTable)
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' The text boxes, not the pickers, are what saveReportOptions and
                ' validateDynamicDates read. The picker is derived from the text by
                ' DateTime.Parse, so the stored strings must parse under the current culture.
                txtABEStartDt.Text = CStr(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramStartDate"))
                txtABEEndDt.Text = CStr(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramEndDate"))
                ' When the value really changes, the picker's ValueChanged handler writes
                ' CStr(Value) back into the text box. The text then takes the DateTime's own
                ' string form rather than the database string.
                dtpABEStartDt.Value = DateTime.Parse(txtABEStartDt.Text)
                dtpABEEndDt.Value = DateTime.Parse(txtABEEndDt.Text)

                txtABStartDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramStartDate"))
                txtABEndDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramEndDate"))
                dtpABStartDate.Value = DateTime.Parse(txtABStartDate.Text)
                dtpABEndDate.Value = DateTime.Parse(txtABEndDate.Text)

                txtCDEERStartDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramStartDate"))
                txtCDEEREndDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramEndDate"))
                dtpCDEERStartDt.Value = DateTime.Parse(txtCDEERStartDate.Text)
                dtpCDEEREndDt.Value = DateTime.Parse(txtCDEEREndDate.Text)

                txtCDRetStartDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramStartDate"))
                txtCDRetEndDate.Text = CStr(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramEndDate"))
                dtpCDRetStartDt.Value = DateTime.Parse(txtCDRetStartDate.Text)
                dtpCDRetEndDt.Value = DateTime.Parse(txtCDRetEndDate.Text)
            Else
                ' The pickers are reset first and the text boxes cleared afterwards. Setting a
                ' picker can raise ValueChanged and refill its text box, and this order leaves all
                ' eight boxes empty.
                dtpABEStartDt.Value = DateTime.Today
                dtpABEEndDt.Value = DateTime.Today
                dtpABStartDate.Value = DateTime.Today
                dtpABEndDate.Value = DateTime.Today
                dtpCDEERStartDt.Value = DateTime.Today
                dtpCDEEREndDt.Value = DateTime.Today
                dtpCDRetStartDt.Value = DateTime.Today
                dtpCDRetEndDt.Value = DateTime.Today

                txtABEStartDt.Text = ""
                txtABEEndDt.Text = ""
                txtABStartDate.Text = ""
                txtABEndDate.Text = ""
                txtCDEERStartDate.Text = ""
                txtCDEEREndDate.Text = ""
                txtCDRetStartDate.Text = ""
                txtCDRetEndDate.Text = ""
            End If
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating dynamic program ranges.")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the dynamic date ranges from the current group, year and quarter. It returns
    ''' silently when any of them is still the placeholder or unset, or when no real state is
    ''' chosen.
    ''' </summary>
    Private Sub refreshData()
        Dim db As Database
        Dim procCommand As DBCommandWrapper
        Dim dsLXProgyearRanges As DataSet
        Dim strStoredProcName As String
        Try
            ' The settings object is loaded first because the selected group's name is stored in
            ' it and its ApplicationAbbrv is a procedure parameter.
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim intGroupID, intPrgmYear, intReportQtr As Integer
            Dim objMsgSelGroupID As clsMessage = CType(cbGroup.SelectedItem, clsMessage)
            Dim objMsgSelPrgmYear As clsMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            Dim objMsgSelRptQtr As clsMessage = CType(cbQuarter.SelectedItem, clsMessage)
            ' validateDropDowns returns False for Nothing as well as for ID -1. Until all three
            ' lists have a real selection, the refresh ends before touching the database or the
            ' settings file.
            If Me.validateDropDowns(objMsgSelGroupID) AndAlso Me.validateDropDowns(objMsgSelPrgmYear) AndAlso Me.validateDropDowns(objMsgSelRptQtr) Then
                intGroupID = objMsgSelGroupID.ID
                intPrgmYear = objMsgSelPrgmYear.ID
                intReportQtr = objMsgSelRptQtr.ID
                ' Persisting the group name here keeps ImportFileType in line with every refresh,
                ' not only with a confirmed group change.
                objUserVariables.ImportFileType = objMsgSelGroupID.Message
                clsSerialize.serializeUserVariables(objUserVariables, strFileDir & strFileName)
            Else
                Exit Sub
            End If
            objMsgSelGroupID = Nothing
            objMsgSelPrgmYear = Nothing
            objMsgSelRptQtr = Nothing
            db = DatabaseFactory.CreateDatabase("LXDB Instance")
            strStoredProcName = "spGetLXProgramYearRanges"
            procCommand = db.GetStoredProcCommandWrapper(strStoredProcName)
            ' The state check comes after the command is created but before any parameter is
            ' added. A missing state leaves the command unexecuted, with no message shown.
            If cbState.SelectedItem Is Nothing OrElse CType(cbState.SelectedItem, clsMessage).ID = -1 Then Exit Sub
            procCommand.AddInParameter("@nProgramYearID", DbType.Int32, intPrgmYear)
            procCommand.AddInParameter("@nQuarterID", DbType.Int32, intReportQtr)
            procCommand.AddInParameter("@ApplAbbrv", DbType.String, objUserVariables.ApplicationAbbrv)
            procCommand.AddInParameter("@nLXGroupID", DbType.Int32, intGroupID)
            ' "Dynamic" asks for the user's current ranges, and btnReset_Click passes "Default" to
            ' the same procedure for the default ranges.
            procCommand.AddInParameter("@cDateType", DbType.String, "Dynamic")
            procCommand.CommandTimeout = intCommandTimeout
            Try
                ' A failure is logged by the inner handler and leaves the DataSet Nothing, so the
                ' date fields keep their previous values.
                dsLXProgyearRanges = db.ExecuteDataSet(procCommand)
                procCommand.Dispose()

            Catch exp As Exception
                Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProcName)
            End Try

            ' An empty first table still reaches populateDynamicProgramRanges, which then clears
            ' all eight date fields and sets the pickers to today.
            If Not dsLXProgyearRanges Is Nothing AndAlso dsLXProgyearRanges.Tables.Count > 0 Then
                Dim dt As DataTable = dsLXProgyearRanges.Tables(0)
                populateDynamicProgramRanges(dt)
            End If

            If Not procCommand.Command.Connection Is Nothing Then
                procCommand.Command.Connection.Close()
            End If

        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error refreshing data.")
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for a change the user makes while the combo has focus. Programmatic changes from
    ''' load, Clear or the restore below all pass straight through.
    ''' </summary>
    Private Sub cbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.SelectedIndexChanged
        Dim intGroupID As Integer
        Dim ans As Integer
        Try
            If Me.cbGroup.Focused Then
                intGroupID = CType(cbGroup.SelectedItem, clsMessage).ID
                ' MsgBox returns a MsgBoxResult, and the result is compared as an Integer against
                ' MsgBoxResult.Yes.
                ans = MsgBox("Changing the Group invalidates the existing data in the database. A fresh import/load of data has to be done. Are you Sure?", MsgBoxStyle.YesNo, "Confirm")
                If ans = MsgBoxResult.Yes Then
                    ' Setting DialogResult reports Yes to whoever opened the form. When the form
                    ' was shown modally, this assignment also closes it.
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                    updateMenu()
                    refreshData()
                ElseIf prevGroupID <> intGroupID Then
                    ' Moving focus away first means the SelectedIndexChanged raised by the restore
                    ' below fails the Focused test, so the prompt is not shown a second time.
                    Me.cbState.Focus()
                    Me.cbGroup.SelectedItem = prevGroup
                    Exit Sub
                End If
            End If
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error selecting a group.")
        End Try
    End Sub

    ''' <summary>
    ''' Every year change, including the ones made during load and by Clear, goes through
    ''' refreshData, which ignores incomplete selections.
    ''' </summary>
    Private Sub cbProgramYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProgramYear.SelectedIndexChanged
        Try
            refreshData()
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error selecting a Program Year.")
        End Try
    End Sub

    ''' <summary>
    ''' Every quarter change goes through refreshData in the same way as a year change.
    ''' </summary>
    Private Sub cbQuarter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbQuarter.SelectedIndexChanged
        Try
            refreshData()
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error selecting a Reporting Quarter.")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        saveReportOptions()
    End Sub

    ''' <summary>
    ''' Returns True only for a non-null item whose ID is not -1. A Nothing argument skips both
    ''' returns, so the function ends with Boolean's default of False.
    ''' </summary>
    Public Function validateDropDowns(ByVal objMessage As clsMessage) As Boolean
        Try
            ' A selection that is not a clsMessage fails earlier, in the caller's CType, so this
            ' check only has to tell Nothing apart from the placeholder.
            If Not objMessage Is Nothing Then
                If objMessage.ID <> -1 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch exp As Exception
            Me.lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating Program Year or Quarter.")
        End Try
    End Function

    ''' <summary>
    ''' The checks run in a fixed order, each writing its own message to lblErrMsg and stopping: the
    ''' three mandatory lists, then the state, then the date pairs. Only after all of them pass are
    ''' the parameters added and spUpdateLXReportingOptions run.
    ''' </summary>
    Private Sub saveReportOptions()
        Try
            Dim objUserVariables As UserVariables
            ' The settings file supplies ApplicationID and UserID for the save parameters.
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim intGroupID, intProgyearID, intQtrDueID As Integer
            Dim db As Database
            Dim procCommand As DBCommandWrapper
            Dim strStoredProcName As String
            db = DatabaseFactory.CreateDatabase("LXDB Instance")
            strStoredProcName = "spUpdateLXReportingOptions"
            procCommand = db.GetStoredProcCommandWrapper(strStoredProcName)
            Dim objMsgSelGroupID As clsMessage = CType(cbGroup.SelectedItem, clsMessage)
            Dim objMsgSelPrgmYr As clsMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            Dim objMsgSelRptQtr As clsMessage = CType(cbQuarter.SelectedItem, clsMessage)
            ' AndAlso stops at the first failing list, so one combined message covers all three.
            If validateDropDowns(objMsgSelGroupID) AndAlso validateDropDowns(objMsgSelPrgmYr) AndAlso validateDropDowns(objMsgSelRptQtr) Then
                intGroupID = objMsgSelGroupID.ID
                intProgyearID = objMsgSelPrgmYr.ID
                intQtrDueID = objMsgSelRptQtr.ID
                lblErrMsg.Text = ""
            Else
                lblErrMsg.Text = "The Group, Program Year and the Reporting Quarter are mandatory."
                Exit Sub
            End If
            objMsgSelGroupID = Nothing
            objMsgSelPrgmYr = Nothing
            objMsgSelRptQtr = Nothing
            ' The state check uses the same rule as the other lists: no selection, or the ID -1
            ' placeholder, counts as missing.
            If cbState.SelectedItem Is Nothing OrElse CType(cbState.SelectedItem, clsMessage).ID = -1 Then
                lblErrMsg.Text = "State Code is required. Please select a state from the drop down."
                Exit Sub
            Else
                lblErrMsg.Text = ""
            End If
            Dim strCurrCaseMngr As String
            ' The optional filters are sent as their display text, or as an empty string when the
            ' placeholder is chosen or the list is empty. Index 0 is the blank entry added by the
            ' populate methods.
            If cbCaseManager.SelectedIndex > 0 Then
                strCurrCaseMngr = CType(cbCaseManager.SelectedItem, clsMessage).Message
            Else
                strCurrCaseMngr = ""
            End If
            Dim strCurruserField2, strCurrWIBName, strCurrOfficeName, strCurruserField1 As String
            If cbWIBName.SelectedIndex > 0 Then
                strCurrWIBName = CType(cbWIBName.SelectedItem, clsMessage).Message
            Else
                strCurrWIBName = ""
            End If
            If cbOfficeName.SelectedIndex > 0 Then
                strCurrOfficeName = CType(cbOfficeName.SelectedItem, clsMessage).Message
            Else
                strCurrOfficeName = ""
            End If
            If cbUserField1.SelectedIndex > 0 Then
                strCurruserField1 = CType(cbUserField1.SelectedItem, clsMessage).Message
            Else
                strCurruserField1 = ""
            End If
            If cbUserField2.SelectedIndex > 0 Then
                strCurruserField2 = CType(cbUserField2.SelectedItem, clsMessage).Message
            Else
                strCurruserField2 = ""
            End If
            'validate the dates before saving the record.
            If Not validateDynamicDates() Then
                ' validateDynamicDates has already written its own message to lblErrMsg, so this
                ' path exits without another one.
                Exit Sub
            Else
                ' The state is sent by its StateID, even though populateStates matched the saved
                ' selection by StateCode.
                procCommand.AddInParameter("@nLXGroupID", DbType.Int32, intGroupID)
                procCommand.AddInParameter("@nProgramYearID", DbType.Int32, intProgyearID)
                procCommand.AddInParameter("@nQuarterID", DbType.Int32, intQtrDueID)
                procCommand.AddInParameter("@nStateID", DbType.Int32, CInt(CType(cbState.SelectedItem, clsMessage).ID))
                ' The dates are sent as strings exactly as they appear in the text boxes, so an
                ' empty box sends an empty string and the procedure decides what to do with it.
                procCommand.AddInParameter("@dtABEStDt", DbType.String, txtABEStartDt.Text)
                procCommand.AddInParameter("@dtABEEndDt", DbType.String, txtABEEndDt.Text)
                'Exiters data start
                procCommand.AddInParameter("@dtABStDt", DbType.String, txtABStartDate.Text)
                procCommand.AddInParameter("@dtABEndDt", DbType.String, txtABEndDate.Text)
                procCommand.AddInParameter("@dtCDEERStDt", DbType.String, txtCDEERStartDate.Text)
                procCommand.AddInParameter("@dtCDEEREndDt", DbType.String, txtCDEEREndDate.Text)
                procCommand.AddInParameter("@dtCDRetStDt", DbType.String, txtCDRetStartDate.Text)
                procCommand.AddInParameter("@dtCDRetEndDt", DbType.String, txtCDRetEndDate.Text)
                procCommand.AddInParameter("@cApplicationID", DbType.Int32, CInt(objUserVariables.ApplicationID))
                procCommand.AddInParameter("@nUserID", DbType.Int32, CInt(objUserVariables.UserID))
                procCommand.AddInParameter("@pcCaseManager", DbType.String, strCurrCaseMngr)
                procCommand.AddInParameter("@pcWIBName", DbType.String, strCurrWIBName)
                procCommand.AddInParameter("@pcOfficeName", DbType.String, strCurrOfficeName)
                procCommand.AddInParameter("@pcUserField1", DbType.String, strCurruserField1)
                procCommand.AddInParameter("@pcUserField2", DbType.String, strCurruserField2)
                procCommand.CommandTimeout = intCommandTimeout
                Try
                    ' ExecuteScalar runs the update, and its returned value is not used.
                    db.ExecuteScalar(procCommand)
                    procCommand.Dispose()

                Catch exp As Exception
                    Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProcName)
                    lblErrMsg.Text = ""
                    Exit Sub
                End Try
                ' The success text is set only when the procedure runs without error, because the
                ' Catch above exits first.
                lblErrMsg.Text = "Reporting Options saved successfully."
                'Refresh all the forms and contained controls.
                Me.Refresh()
                ' Repaints this form and its containers, and DoEvents then processes the pending
                ' paint messages so the success label appears at once.
                Me.ParentForm.Refresh()
                Me.Parent.Refresh()
                System.Windows.Forms.Application.DoEvents()
                If Not procCommand.Command.Connection Is Nothing Then
                    procCommand.Command.Connection.Close()
                End If
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error saving the reporting options.")
        End Try
    End Sub

    ''' <summary>
    ''' Checks each cohort pair only when both of its boxes hold text, so a pair with one or both
    ''' boxes empty passes. A start that equals or follows its end fails, because Compare returns 0
    ''' or more. For example, identical start and end strings give 0 and the check fails. A parse
    ''' error is handled by the Catch, and the function then ends with Boolean's default of False.
    ''' </summary>
    Public Function validateDynamicDates() As Boolean
        ' can check for period exceeding one year but decided not to.
        Try
            ' The label is cleared first so a message from an earlier failed attempt does not
            ' remain after a pass.
            Me.lblErrMsg.Text = ""
            If Me.txtABEStartDt.Text <> "" AndAlso Me.txtABEEndDt.Text <> "" Then
                If DateTime.Compare(DateTime.Parse(Me.txtABEStartDt.Text), DateTime.Parse(Me.txtABEEndDt.Text)) >= 0 Then
                    Me.lblErrMsg.Text = "Dates should not be empty or Participant Program Start Date must be less than the Program End Date."
                    Return False
                End If
            End If
            If Me.txtABStartDate.Text <> "" AndAlso Me.txtABEndDate.Text <> "" Then
                If DateTime.Compare(DateTime.Parse(Me.txtABStartDate.Text), DateTime.Parse(Me.txtABEndDate.Text)) >= 0 Then
                    Me.lblErrMsg.Text = "Dates should not be empty or Exiters Program Start Date must be less than the Program End Date."
                    Return False
                End If
            End If
            'Validate CDEER
            If Me.txtCDEERStartDate.Text <> "" AndAlso Me.txtCDEEREndDate.Text <> "" Then
                If DateTime.Compare(DateTime.Parse(Me.txtCDEERStartDate.Text), DateTime.Parse(Me.txtCDEEREndDate.Text)) >= 0 Then
                    Me.lblErrMsg.Text = "Dates should not be empty or Entered Employment Program Start Date must be less than the Program End Date."
                    Return False
                End If
            End If
            'Validate CDRet
            If Me.txtCDRetStartDate.Text <> "" AndAlso Me.txtCDRetEndDate.Text <> "" Then
                If DateTime.Compare(DateTime.Parse(Me.txtCDRetStartDate.Text), DateTime.Parse(Me.txtCDRetEndDate.Text)) >= 0 Then
                    Me.lblErrMsg.Text = "Dates should not be empty or Retention and Earnings Rates Program Start Date must be less than the Program End Date."
                    Return False
                End If
            End If
            Return True
        Catch exp As Exception
            Me.lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the  dates.")
        End Try
    End Function

    ''' <summary>
    ''' Reloads the default date ranges with the same procedure as refreshData, passing "Default" as
    ''' the date type. Unlike refreshData, it needs no state and shows a message when a mandatory
    ''' list is unset.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Dim db As Database
        Dim procCommand As DBCommandWrapper
        Dim dsLXProgyearRanges As DataSet
        Dim strStoredProcName As String
        Try
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim intGroupID, intPrgmYear, intReportQtr As Integer
            db = DatabaseFactory.CreateDatabase("LXDB Instance")
            strStoredProcName = "spGetLXProgramYearRanges"
            procCommand = db.GetStoredProcCommandWrapper(strStoredProcName)
            Dim objMsgSelGroupID As clsMessage = CType(cbGroup.SelectedItem, clsMessage)
            Dim objMsgSelPrgmYear As clsMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            Dim objMsgSelRptQtr As clsMessage = CType(cbQuarter.SelectedItem, clsMessage)
            ' Group, year and quarter must all be real entries, since all three are parameters of
            ' the procedure.
            If validateDropDowns(objMsgSelGroupID) AndAlso validateDropDowns(objMsgSelPrgmYear) AndAlso validateDropDowns(objMsgSelRptQtr) Then
                intGroupID = objMsgSelGroupID.ID
                intPrgmYear = objMsgSelPrgmYear.ID
                intReportQtr = objMsgSelRptQtr.ID
                lblErrMsg.Text = ""
            Else
                Me.lblErrMsg.Text = "Cannot reset to default. The Group, Program Year and the Reporting Quarter are required to reset to default."
                Exit Sub
            End If
            objMsgSelGroupID = Nothing
            objMsgSelPrgmYear = Nothing
            objMsgSelRptQtr = Nothing
            procCommand.AddInParameter("@nProgramYearID", DbType.Int32, intPrgmYear)
            procCommand.AddInParameter("@nQuarterID", DbType.Int32, intReportQtr)
            procCommand.AddInParameter("@ApplAbbrv", DbType.String, objUserVariables.ApplicationAbbrv)
            procCommand.AddInParameter("@nLXGroupID", DbType.Int32, intGroupID)
            procCommand.AddInParameter("@cDateType", DbType.String, "Default")
            procCommand.CommandTimeout = intCommandTimeout
            Try
                ' A procedure failure leaves the DataSet Nothing, so the current dates remain.
                dsLXProgyearRanges = db.ExecuteDataSet(procCommand)
                procCommand.Dispose()

            Catch exp As Exception
                Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProcName)
            End Try

            If Not dsLXProgyearRanges Is Nothing AndAlso dsLXProgyearRanges.Tables.Count > 0 Then
                Dim dt As DataTable = dsLXProgyearRanges.Tables(0)
                populateDynamicProgramRanges(dt)
            End If

            If Not procCommand.Command.Connection Is Nothing Then
                procCommand.Command.Connection.Close()
            End If

        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error resetting the dates to default dates.")
        End Try
    End Sub

    ''' <summary>
    ''' Resetting each list to index 0 selects its blank placeholder. The year, quarter and state
    ''' changes then call refreshData, which returns early because the selections are no longer
    ''' valid. The group change prompts nothing because the button, not the combo, has focus. Index
    ''' 0 throws if a list was never filled, and the handler then stops the remaining resets.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim nullVal As New clsMessage(-1, "")
        Try
            Me.cbGroup.SelectedIndex = 0
            Me.cbProgramYear.SelectedIndex = 0
            Me.cbQuarter.SelectedIndex = 0
            Me.cbState.SelectedIndex = 0
            Me.txtABEStartDt.Text = ""
            Me.txtABEEndDt.Text = ""
            Me.txtABStartDate.Text = ""
            Me.txtABEndDate.Text = ""
            Me.txtCDEERStartDate.Text = ""
            Me.txtCDEEREndDate.Text = ""
            Me.txtCDRetStartDate.Text = ""
            Me.txtCDRetEndDate.Text = ""
            Me.cbCaseManager.SelectedIndex = 0
            Me.cbWIBName.SelectedIndex = 0
            Me.cbOfficeName.SelectedIndex = 0
            Me.cbUserField1.SelectedIndex = 0
            Me.cbUserField2.SelectedIndex = 0
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error clearing all fields.")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the text box in step with the picker. CStr uses the current culture's date and time
    ''' format, which DateTime.Parse in validateDynamicDates and populateDynamicProgramRanges reads
    ''' back.
    ''' </summary>
    Private Sub dtpABEStartDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpABEStartDt.ValueChanged
        Try
            Me.txtABEStartDt.Text = CStr(dtpABEStartDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Particpant Start Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the participant end picker's value into its text box in the same culture format.
    ''' </summary>
    Private Sub dtpABEEndDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpABEEndDt.ValueChanged
        Try
            Me.txtABEEndDt.Text = CStr(dtpABEEndDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Particpant End Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the exiters start picker's value into its text box, where the save and validation
    ''' code read it.
    ''' </summary>
    Private Sub dtpABStartDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpABStartDate.ValueChanged
        Try
            txtABStartDate.Text = CStr(dtpABStartDate.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Exiters Start Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the exiters end picker's value into its text box.
    ''' </summary>
    Private Sub dtpABEndDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpABEndDate.ValueChanged
        Try
            txtABEndDate.Text = CStr(dtpABEndDate.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Exiters End Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the entered employment start picker's value into its text box.
    ''' </summary>
    Private Sub dtpCDEERStartDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDEERStartDt.ValueChanged
        Try
            Me.txtCDEERStartDate.Text = CStr(dtpCDEERStartDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Earnings Start Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the entered employment end picker's value into its text box.
    ''' </summary>
    Private Sub dtpCDEEREndDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDEEREndDt.ValueChanged
        Try
            Me.txtCDEEREndDate.Text = CStr(dtpCDEEREndDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Earnings End Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the retention start picker's value into its text box.
    ''' </summary>
    Private Sub dtpCDRetStartDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDRetStartDt.ValueChanged
        Try
            Me.txtCDRetStartDate.Text = CStr(dtpCDRetStartDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Retention Start Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the retention end picker's value into its text box.
    ''' </summary>
    Private Sub dtpCDRetEndDt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpCDRetEndDt.ValueChanged
        Try
            Me.txtCDRetEndDate.Text = CStr(dtpCDRetEndDt.Value)
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning the Retention End Date.")
        End Try
    End Sub

    ''' <summary>
    ''' Click fires when the user opens the list, before a new entry is chosen. The current item
    ''' recorded here is the one that cbGroup_SelectedIndexChanged restores on No.
    ''' </summary>
    Private Sub cbGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGroup.Click
        Try
            If Me.cbGroup.SelectedItem Is Nothing Then
                Me.prevGroupID = -1
                Me.prevGroup = Nothing
            Else
                Me.prevGroupID = CType(Me.cbGroup.SelectedItem, clsMessage).ID
                Me.prevGroup = CType(cbGroup.SelectedItem, clsMessage)
            End If
        Catch exp As Exception
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error selecting the previous Group ID .")
        End Try
    End Sub

    ''' <summary>
    ''' Items carry StateID and StateName, but the saved selection is matched on the StateCode
    ''' column, so all three columns must be present in every row.
    ''' </summary>
    Private Sub populateStates(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Dim dr As DataRow
        Dim currState As String
        Dim objClsMessage As clsMessage
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' ToString turns a DBNull saved state into an empty string, which selects no state
                ' unless a row's code is empty.
                If Not dtRptSel Is Nothing And dtRptSel.Rows.Count > 0 Then
                    currState = dtRptSel.Rows(0)("StateCode").ToString
                Else
                    currState = ""
                End If
                cbState.Items.Add(New clsMessage(-1, ""))
                For Each dr In dt.Rows
                    objClsMessage = New clsMessage(CInt(dr("StateID")), CStr(dr("StateName")))
                    cbState.Items.Add(objClsMessage)
                    ' Because SelectedItem is set inside the loop, the last row with a matching
                    ' code wins.
                    If CStr(dr("StateCode")) = currState Then
                        cbState.SelectedItem = objClsMessage
                    End If
                Next
            End If
        Catch exp As Exception
            lblErrMsg.Text = ""
            Call clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the state drop down.")
        End Try
    End Sub

    ''' <summary>
    ''' Any state change, including the one made while loading, calls refreshData, which still needs
    ''' group, year and quarter before it reaches the database.
    ''' </summary>
    Private Sub cbState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbState.SelectedIndexChanged
        refreshData()
    End Sub

    ''' <summary>
    ''' Lets the user reload the dynamic ranges on demand. The same early exits as the selection
    ''' handlers apply.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        refreshData()
    End Sub

    ''' <summary>
    ''' Runs the performance calculation and then the metric calculation, after a Yes/No
    ''' confirmation. AndAlso skips the metric step when the performance step returns False, and the
    ''' success text appears only when both succeed.
    ''' </summary>
    Private Sub btnRecalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalc.Click
        Try
            Me.lblErrMsg.Text = ""
            Dim ans As Integer = MsgBox("Are you sure you want to Re-Calculate the POG's and Metrics? Re-Calculation will overwrite the earlier calculations.", MsgBoxStyle.YesNo, "Confirm")
            If ans = MsgBoxResult.No Then
                Exit Sub
            Else
                Cursor.Current = Cursors.WaitCursor
                ' Each function writes its own status text. The last text that runs is what
                ' remains when the combined success message is not set.
                If execPerformanceCalcs() AndAlso execMetricCalcs() Then
                    Me.lblErrMsg.Text = "Re-Calculation Successful."
                End If
                ' The cursor is restored only on this path. An exception before this line leaves
                ' the wait cursor in place.
                Cursor.Current = Cursors.Arrow
            End If

        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Selects the connection from the application abbreviation compared in upper case, then builds
    ''' the procedure name from the abbreviation as stored. For example, "LX" runs
    ''' spLXExecPerformanceOutcomeGroupCalc on the LX instance.
    ''' </summary>
    Private Function execPerformanceCalcs() As Boolean
        Dim db As Database
        Dim strStoredProc As String
        Try
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            If objUserVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUserVariables.ApplicationAbbrv.ToUpper = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
            End If
            strStoredProc = "sp" + objUserVariables.ApplicationAbbrv + "ExecPerformanceOutcomeGroupCalc"
            Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper(strStoredProc)
            ' The second assignment below overrides this one with the form's field, which is read
            ' from the same setting.
            cmd.CommandTimeout = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
            cmd.CommandTimeout = intCommandTimeout
            Try
                db.ExecuteNonQuery(cmd)
                cmd.Dispose()
            Catch e As Exception
                Call clsExceptionHandler.HandleError(e, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProc)
                Return False
            End Try
            Me.lblErrMsg.Text = "Performance Groups re-calculated."
            ' Assigning to the function name sets the return value without leaving, so the
            ' connection close below still runs.
            execPerformanceCalcs = True
            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Executing Performance Calculations")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The name starts as sp + abbreviation + ExecMetricCalc. For LX with ImportFileType "9002 E",
    ''' the name is replaced by spLX9002EExecMetricCalc, so it depends on the group name saved by
    ''' populateGroups or refreshData.
    ''' </summary>
    Private Function execMetricCalcs() As Boolean
        Dim db As Database
        Try
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim strStoredProc As String = "sp" + objUserVariables.ApplicationAbbrv + "ExecMetricCalc"
            If objUserVariables.ApplicationAbbrv.ToUpper = "WIA" Then
                db = DatabaseFactory.CreateDatabase("WIADB Instance")
            ElseIf objUserVariables.ApplicationAbbrv.ToUpper = "LX" Then
                db = DatabaseFactory.CreateDatabase("LXDB Instance")
                ' The comparison is exact and case-sensitive against the stored ImportFileType.
                If objUserVariables.ImportFileType = "9002 E" Then
                    strStoredProc = "sp" + objUserVariables.ApplicationAbbrv + "9002EExecMetricCalc"
                End If
            End If
            ' No parameters are added. The procedure works from what is already stored in the
            ' database.
            Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper(strStoredProc)
            cmd.CommandTimeout = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
            cmd.CommandTimeout = intCommandTimeout

            Try
                db.ExecuteNonQuery(cmd)
                cmd.Dispose()
            Catch e As Exception
                Call clsExceptionHandler.HandleError(e, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProc)
                Return False
            End Try

            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Executing Metric Calculations Procedure")
            Return False
        End Try
        ' These lines are reached only when both Try blocks finish, because every failure path
        ' returns False first.
        Me.lblErrMsg.Text = "Metrics re-calculated."
        Return True
    End Function

    ''' <summary>
    ''' Sends the currently selected group ID to spUpdateMenuItems on the metadata connection. It is
    ''' called after the saved group is applied on load and after a confirmed group change.
    ''' </summary>
    Private Sub updateMenu()
        Try
            Dim db As Database
            Dim objUserVariables As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            Dim strStoredProc As String = "spUpdateMenuItems"
            ' The settings object loaded above is not passed to the command; only the selected
            ' group is.
            db = DatabaseFactory.CreateDatabase("MetaData Instance")
            Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper(strStoredProc)
            cmd.CommandTimeout = CInt(ConfigurationSettings.AppSettings("CommandTimeout"))
            ' cbGroup.SelectedItem must be set before this call. A Nothing selection throws here,
            ' and the outer handler reports it.
            cmd.AddInParameter("@nLXGroupID", DbType.Int32, CType(CType(Me.cbGroup.SelectedItem, clsMessage), clsMessage).ID)

            cmd.CommandTimeout = intCommandTimeout
            Try
                db.ExecuteNonQuery(cmd)
                cmd.Dispose()
            Catch e As Exception
                Call clsExceptionHandler.HandleError(e, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strStoredProc)
                Exit Sub
            End Try
            If Not cmd.Command.Connection Is Nothing Then
                cmd.Command.Connection.Close()
            End If
        Catch ex As Exception
            Call clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error Executing Metric Calculations Procedure")
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five optional filter lists.
    ''' </summary>
    Private Sub cbWIBName_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUserField1.SelectedIndexChanged, cbUserField2.SelectedIndexChanged, cbWIBName.SelectedIndexChanged, cbOfficeName.SelectedIndexChanged, cbCaseManager.SelectedIndexChanged
        ' The message appears only when one of these lists has focus, so filling them during load
        ' or resetting them with Clear raises no prompt.
        If Me.cbWIBName.Focused Or Me.cbOfficeName.Focused Or Me.cbCaseManager.Focused Or Me.cbUserField1.Focused Or Me.cbUserField2.Focused Then
            MsgBox("Please click the 'Re-Calculate' button to re-calculate the POG's and metrics after all the filters have been selected. Unless the POG's and metrics are recalculated, the data shown is based on previous filters although the new filter selection is shown on the screen.")
        End If
    End Sub
End Class

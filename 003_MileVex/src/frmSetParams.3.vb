' The form lets a user choose report parameters (report type, state, program year, quarter due and
' several filter lists) and shows default and editable date ranges for four cohorts. On load,
' populateReportingOptions runs one stored procedure that returns twelve tables by position, hands
' each list table to its populate routine, and passes table 3, the user's saved selection, along
' so saved items come up preselected. The radio buttons, the program year and quarter combos and
' the Go button all lead to refreshData, which runs a range procedure for the chosen report type,
' year and quarter and refills both the default and dynamic date fields. Whether cbRptQtr is
' enabled is the shared state that tells the handlers whether a quarter applies. Errors go to
' clsExceptionHandler and are not rethrown.
Imports Microsoft.Practices.EnterpriseLibrary.Data

Partial Public Class frmSetParams
    Inherits System.Windows.Forms.Form

#Region "Local Variables and Properties"

#End Region

#Region "Form Events"


    ''' <summary>
    ''' Focus goes to the dynamic participant start date box first, and then every list and date
    ''' field is filled from the database in one pass.
    ''' </summary>
    Private Sub frmSetParams_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPartStartDateDyn.Focus()
        populateReportingOptions()
    End Sub


#End Region

#Region "Form Population Functions"

    ''' <summary>
    ''' Populate reporting options on the left column
    ''' </summary>
    Public Sub populateReportingOptions()
        Try
            Dim strSproc As String
            Dim objUserVars As UserVariables
            Dim cmdWrapper As DBCommandWrapper
            Dim dbSystem As Database
            Dim ds As DataSet
            Dim dtRptSel As DataTable = Nothing

            ' The user variables are read back from the serialized file at strFileDir +
            ' strFileName and supply the application and user IDs for the procedure.
            objUserVars = clsSerialize.deSerializeUserVariables(Me.strFileDir + Me.strFileName)

            ' The connection comes from the Enterprise Library configuration entry named "WIADB
            ' Instance".
            dbSystem = DatabaseFactory.CreateDatabase("WIADB Instance")

            strSproc = "spGetReportingOptions"
            cmdWrapper = dbSystem.GetStoredProcCommandWrapper(strSproc)

            ' Both IDs scope the result to this application and user, so the saved selection in
            ' table 3 belongs to the current user.
            cmdWrapper.AddInParameter("@ApplicationID", DbType.Int32, objUserVars.ApplicationID)
            cmdWrapper.AddInParameter("@UserID", DbType.Int32, objUserVars.UserID)

            cmdWrapper.CommandTimeout = intCommandTimeout
            ' If execution fails, the error is logged with the procedure name and ds is never
            ' assigned, so the population block below is skipped.
            Try
                ds = dbSystem.ExecuteDataSet(cmdWrapper)
            Catch tEX As Exception
                clsExceptionHandler.HandleError(tEX, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                  "Error executing the stored procedure. Stored Procedure Name = " + strSproc)
            Finally
                ' The command is disposed whether or not execution succeeds.
                cmdWrapper.Dispose()
            End Try

            ' Tables are taken by position: 0 report types, 1 program years, 2 quarters due, 3
            ' saved selection, 4 default ranges, 5 dynamic ranges, 6 to 10 the case manager, WIB,
            ' office and two user field lists, and 11 states. Reordering the procedure's result
            ' sets would feed data to the wrong controls.
            If Not ds Is Nothing Then
                If Not ds.Tables Is Nothing Then
                    ' Table 3 is shared by most populate routines, and each one reads the ID it
                    ' needs from that table's first row.
                    If Not ds.Tables(3) Is Nothing Then
                        dtRptSel = ds.Tables(3)
                    End If
                    ' Report type is filled before the quarter list, so cbRptQtr's Enabled flag is
                    ' already set when populateQuarterDue selects a saved quarter and its change
                    ' handler fires.
                    populateReportType(ds.Tables(0), dtRptSel)
                    populateStates(ds.Tables(11), dtRptSel)
                    ' Program year is filled before the quarter list, so the quarter change
                    ' handler raised during populateQuarterDue finds a program year and can
                    ' refresh the ranges.
                    populateProgramYear(ds.Tables(1), dtRptSel)
                    populateQuarterDue(ds.Tables(2), dtRptSel)
                    populateDefaultProgramRanges(ds.Tables(4))
                    populateDynamicProgramRanges(ds.Tables(5))
                    popultateCaseManager(ds.Tables(6), dtRptSel)
                    popultateWIBName(ds.Tables(7), dtRptSel)
                    popultateOfficeName(ds.Tables(8), dtRptSel)
                    popultateUserField1(ds.Tables(9), dtRptSel)
                    popultateUserField2(ds.Tables(10), dtRptSel)
                End If
            End If

            ' The connection is closed only if the command still holds one.
            If Not cmdWrapper.Command.Connection Is Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating WIA reporting options.")
        End Try
    End Sub


    ''' <summary>
    ''' Populate report type
    ''' </summary>
    Public Sub populateReportType(ByVal dtRptType As DataTable, ByVal dtRptSel As DataTable)
        ' Rows are assigned in order: the first row goes to rbAnnual while its caption is empty,
        ' and every later row overwrites rbQtrly. For example, rows with CodeIDs 1 and 2 give
        ' rbAnnual Tag 1 and rbQtrly Tag 2. Each Tag keeps its CodeID, which refreshData later
        ' sends as the range type.
        Try
            Dim drCodes As DataRow
            Dim intSelectedRptType As Integer

            For Each drCodes In dtRptType.Rows
                If rbAnnual.Text = "" Then
                    rbAnnual.Tag = drCodes("CodeID")
                    rbAnnual.Text = CType(drCodes("CodeName"), String)
                Else
                    rbQtrly.Tag = drCodes("CodeID")
                    rbQtrly.Text = CType(drCodes("CodeName"), String)
                End If
            Next drCodes

            ' The saved ReportTypeID comes from the first selection row, and -1 stands for no
            ' saved choice.
            If dtRptSel IsNot Nothing And dtRptSel.Rows.Count > 0 Then
                intSelectedRptType = CType(dtRptSel.Rows(0).Item("ReportTypeID"), Integer)
            Else
                intSelectedRptType = -1
            End If

            ' Tag is compared to the integer by late binding. When neither Tag matches (for
            ' example, when the saved ID is -1), rbQtrly is checked.
            If rbAnnual.Tag = intSelectedRptType Then
                rbAnnual.Checked = True
            ElseIf rbQtrly.Tag = intSelectedRptType Then
                rbQtrly.Checked = True
            Else
                rbQtrly.Checked = True
            End If

            ' The quarter combo is disabled only when the checked button's caption reads Annual,
            ' as decided by getRangeType.
            If getRangeType() = True Then
                cbRptQtr.Enabled = False
            Else
                cbRptQtr.Enabled = True
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating WIA report type.")
        End Try
    End Sub

    ''' <summary>
    ''' populate Program Year drop down list
    ''' </summary>
    Public Sub populateProgramYear(ByVal dtProgramYear As DataTable, ByVal dtRptSel As DataTable)
        ' The saved ProgramYearID, or -1 when there is none, decides which row is preselected.
        Try
            Dim drPY As DataRow
            Dim intSelectedPY As Integer
            Dim cmPYE As clsMessage

            If dtRptSel IsNot Nothing And dtRptSel.Rows.Count > 0 Then
                intSelectedPY = CType(dtRptSel.Rows(0).Item("ProgramYearID"), Integer)
            Else
                intSelectedPY = -1
            End If


            ' A blank placeholder with ID -1 heads the list, so the list can show an empty choice.
            cbProgramYear.Items.Add(New clsMessage(-1, ""))

            For Each drPY In dtProgramYear.Rows
                cmPYE = New clsMessage(CType(drPY("CodeID"), Integer), CType(drPY("CodeName"), String))
                cbProgramYear.Items.Add(cmPYE)
                ' When the saved ID matches no row, no year is selected. Setting SelectedItem
                ' raises cbProgramYear_SelectedIndexChanged, which refreshes the ranges when the
                ' quarter combo is disabled.
                If CInt(drPY("CodeID")) = intSelectedPY Then
                    cbProgramYear.SelectedItem = cmPYE
                End If
            Next drPY

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating WIA program year.")
        End Try
    End Sub


    ''' <summary>
    ''' populate Quarter Due drop down list
    ''' </summary>
    Public Sub populateQuarterDue(ByVal dtQtrDue As DataTable, ByVal dtRptSel As DataTable)
        ' Quarter items show ReportQuarterDueDate as their text and carry ReportQuarterID as their
        ' ID.
        Try
            Dim drQtrDue As DataRow
            Dim intSelectedRptQtrDueID As Integer
            Dim cmRptQtr As clsMessage

            If dtRptSel IsNot Nothing And dtRptSel.Rows.Count > 0 Then
                intSelectedRptQtrDueID = CType(dtRptSel.Rows(0).Item("ReportQtrDueID"), Integer)
            Else
                intSelectedRptQtrDueID = -1
            End If

            ' The placeholder at index 0 with ID -1 matters to rbAnnual_Click, which selects index
            ' 0 for quarterly and the last index for annual, and to the click handlers, which skip
            ' a refresh on -1.
            cbRptQtr.Items.Add(New clsMessage(-1, ""))

            For Each drQtrDue In dtQtrDue.Rows
                cmRptQtr = New clsMessage(CType(drQtrDue("ReportQuarterID"), Integer), CType(drQtrDue("ReportQuarterDueDate"), String))
                cbRptQtr.Items.Add(cmRptQtr)
                ' A matching saved quarter is selected here, and that raises
                ' cbRptQtr_SelectedIndexChanged and a range refresh during load.
                If CInt(drQtrDue("ReportQuarterID")) = intSelectedRptQtrDueID Then
                    cbRptQtr.SelectedItem = cmRptQtr

                End If
            Next drQtrDue

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating WIA report quarter due.")
        End Try
    End Sub

#End Region

#Region "Form Control Events"

    ''' <summary>
    ''' The branch is chosen by the clicked button's caption, not by which control was clicked,
    ''' because the captions come from database rows. For Annual, the quarter combo is disabled and
    ''' set to its last entry. Otherwise, it is reset to the placeholder and enabled.
    ''' </summary>
    Private Sub rbAnnual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnnual.Click

        Dim intPYID As Integer
        Dim intQTDID As Integer

        Try
            If CType(sender, RadioButton).Text.ToUpper = "ANNUAL" Then
                cbRptQtr.Enabled = False
                ' Choosing the last quarter raises cbRptQtr_SelectedIndexChanged, which runs a
                ' refresh of its own before the checks below.
                cbRptQtr.SelectedItem = CType(cbRptQtr.Items(cbRptQtr.Items.Count - 1), clsMessage)
            Else
                cbRptQtr.SelectedItem = CType(cbRptQtr.Items(0), clsMessage)
                cbRptQtr.Enabled = True
            End If

            ' A refresh needs a program year, a quarter and a state. If any is missing, the
            ' handler returns quietly.
            If cbProgramYear.SelectedItem Is Nothing Or cbRptQtr.SelectedItem Is Nothing Then
                Exit Sub
            Else
                If cbState.SelectedItem Is Nothing Then
                    Exit Sub
                Else
                    intPYID = CType(cbProgramYear.SelectedItem, clsMessage).ID
                    intQTDID = CType(cbRptQtr.SelectedItem, clsMessage).ID
                    ' A quarter ID of -1 means the placeholder is selected, so no refresh is made.
                    If intQTDID <> -1 Then
                        refreshData(intPYID, intQTDID)
                    End If
                End If
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.CONTROL_ERROR, _
                                            "Error on radio button click.")
        End Try
    End Sub

    ''' <summary>
    ''' Only the combo's Enabled flag changes here, so whatever quarter is currently selected, such
    ''' as the last quarter left by an annual click, is reused for the refresh.
    ''' </summary>
    Private Sub rbQtrly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbQtrly.Click

        Dim intPYID As Integer
        Dim intQTDID As Integer

        Try
            If CType(sender, RadioButton).Text.ToUpper = "QUARTERLY" Then
                cbRptQtr.Enabled = True
            Else
                cbRptQtr.Enabled = False
            End If

            If cbProgramYear.SelectedItem Is Nothing Or cbRptQtr.SelectedItem Is Nothing Then
                Exit Sub
            Else
                If cbState.SelectedItem Is Nothing Then
                    Exit Sub
                Else

                    intPYID = CType(cbProgramYear.SelectedItem, clsMessage).ID
                    intQTDID = CType(cbRptQtr.SelectedItem, clsMessage).ID
                    If intQTDID <> -1 Then
                        refreshData(intPYID, intQTDID)
                    End If
                End If
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.CONTROL_ERROR, _
                                            "Error on radio button click.")
        End Try
    End Sub


    Private Sub dtpPartStartDateDyn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPartStartDateDyn.ValueChanged
        Try
            ' The picker's date is copied into the text box as a short date in the current
            ' culture's format.
            txtPartStartDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error in assigning the participant start date.")
        End Try
    End Sub

    Private Sub dtpPartEndDateDyn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpPartEndDateDyn.ValueChanged

        Try
            txtPartEndDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error in assigning the participant end date.")
        End Try

    End Sub


    ''' <summary>
    ''' The program year is always validated, and the quarter is validated only while its combo is
    ''' enabled. If checkPYnRptQtr returns False, the handler exits without refreshing.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGo.Click

        Dim intProgramYearID As Integer
        Dim intQuarterID As Integer
        Dim objMessage As clsMessage

        Try

            objMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            If checkPYnRptQtr(objMessage, "Program Year is mandatory. Please select a valid Program Year") Then
                intProgramYearID = objMessage.ID
            Else
                Exit Sub
            End If

            objMessage = Nothing

            If cbRptQtr.Enabled = True Then
                objMessage = CType(cbRptQtr.SelectedItem, clsMessage)
                If checkPYnRptQtr(objMessage, "Please select a valid Quarter") Then
                    intQuarterID = objMessage.ID
                Else
                    Exit Sub
                End If
            Else
                ' With the combo disabled, the fixed quarter ID 4 is sent. For an annual report,
                ' refreshData replaces it with the selected quarter's ID when the selection is
                ' past the placeholder.
                intQuarterID = 4
            End If

            objMessage = Nothing


            refreshData(intProgramYearID, intQuarterID)

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, _
                                            "Error refreshing the data")
        End Try

    End Sub

#End Region

#Region "Refresh Data Source"

    ''' <summary>
    ''' get range type
    ''' </summary>
    Public Function getRangeType() As Boolean
        ' Both buttons are tested against both captions because either button may carry either
        ' caption, depending on row order. True means annual. If no button is checked or no
        ' caption matches, the result is the Boolean default False, and an exception also ends the
        ' function with False.
        Try
            Dim blnReturnValue As Boolean
            If rbAnnual.Checked = True AndAlso rbAnnual.Text.ToUpper = "ANNUAL" Then
                blnReturnValue = True
            ElseIf rbAnnual.Checked = True AndAlso rbAnnual.Text.ToUpper = "QUARTERLY" Then
                blnReturnValue = False
            ElseIf rbQtrly.Checked = True AndAlso rbQtrly.Text.ToUpper = "ANNUAL" Then
                blnReturnValue = True
            ElseIf rbQtrly.Checked = True AndAlso rbQtrly.Text.ToUpper = "QUARTERLY" Then
                blnReturnValue = False
            End If
            Return blnReturnValue
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error getting range type.")
        End Try
    End Function

    ''' <summary>
    ''' populate default program ranges
    ''' </summary>
    Public Sub populateDefaultProgramRanges(ByVal dt As DataTable)
        ' For each of the four cohort abbreviations, Select finds the matching rows and the first
        ' row's start and end dates become text in the current culture's format. A missing cohort
        ' makes GetValue(0) throw, and the catch logs it, which leaves that box and every later
        ' box unchanged. A Nothing or empty table leaves all boxes as they were.
        Try
            If dt IsNot Nothing Then
                If dt.Rows.Count > 0 Then
                    txtPartStartDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtPartEndDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    txtYouthStartDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtYouthEndDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    txtEmployStartDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtEmployEndDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    txtEarningStartDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtEarningEndDateDef.Text = CType(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramEndDate"), String)
                End If
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating default program ranges.")
        End Try
    End Sub

    ''' <summary>
    ''' populate dynamic program ranges
    ''' </summary>
    Public Sub populateDynamicProgramRanges(ByVal dt As DataTable)

        ' This matches the default routine, and it also copies each text value into its date
        ' picker. Setting the participant pickers' Text raises their ValueChanged handlers, which
        ' rewrite txtPartStartDateDyn and txtPartEndDateDyn in short date form.
        Try

            If dt IsNot Nothing Then
                If dt.Rows.Count > 0 Then
                    txtPartStartDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtPartEndDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'PARTIC'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    dtpPartStartDateDyn.Text = txtPartStartDateDyn.Text
                    dtpPartEndDateDyn.Text = txtPartEndDateDyn.Text
                    txtYouthStartDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtYouthEndDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'YOUTHEXIT'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    dtpYouthStartDateDyn.Text = txtYouthStartDateDyn.Text
                    dtpYouthEndDate.Text = txtYouthEndDateDyn.Text
                    txtEmployStartDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtEmployEndDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'ENTEREMPLOY'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    dtpEmployStartDateDyn.Text = txtEmployStartDateDyn.Text
                    dtpEmployEndDateDyn.Text = txtEmployEndDateDyn.Text
                    txtEarningStartDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramStartDate"), String)
                    txtEarningEndDateDyn.Text = CType(CType(dt.Select("CohortAbbrv = 'RETEARNINGS'").GetValue(0), DataRow)("ProgramEndDate"), String)
                    dtpEarningStartDateDyn.Text = txtEarningStartDateDyn.Text
                    dtpEarningEndDateDyn.Text = txtEarningEndDateDyn.Text

                Else
                    'code to set to today's date
                    dtpPartStartDateDyn.Text = Date.Today
                    dtpPartEndDateDyn.Text = Date.Today
                    dtpYouthStartDateDyn.Text = Date.Today
                    dtpYouthEndDate.Text = Date.Today
                    dtpEmployStartDateDyn.Text = Date.Today
                    dtpEmployEndDateDyn.Text = Date.Today
                    dtpEarningStartDateDyn.Text = Date.Today
                    dtpEarningEndDateDyn.Text = Date.Today
                    'code to clear the text box
                    txtPartStartDateDyn.Text = ""
                    ' The text boxes are cleared after the pickers are set, so the today's date
                    ' that the participant ValueChanged handlers write is replaced by empty text.
                    txtPartEndDateDyn.Text = ""
                    txtYouthStartDateDyn.Text = ""
                    txtYouthEndDateDyn.Text = ""
                    txtEmployStartDateDyn.Text = ""
                    txtEmployEndDateDyn.Text = ""
                    txtEarningStartDateDyn.Text = ""
                    txtEarningEndDateDyn.Text = ""
                End If
            Else
                'code to set to today's date
                dtpPartStartDateDyn.Text = Date.Today
                dtpPartEndDateDyn.Text = Date.Today
                dtpYouthStartDateDyn.Text = Date.Today
                dtpYouthEndDate.Text = Date.Today
                dtpEmployStartDateDyn.Text = Date.Today
                dtpEmployEndDateDyn.Text = Date.Today
                dtpEarningStartDateDyn.Text = Date.Today
                dtpEarningEndDateDyn.Text = Date.Today
                'code to clear the text box
                txtPartStartDateDyn.Text = ""
                ' A Nothing table gets the same reset as an empty one: pickers show today and the
                ' text boxes are blank.
                txtPartEndDateDyn.Text = ""
                txtYouthStartDateDyn.Text = ""
                txtYouthEndDateDyn.Text = ""
                txtEmployStartDateDyn.Text = ""
                txtEmployEndDateDyn.Text = ""
                txtEarningStartDateDyn.Text = ""
                txtEarningEndDateDyn.Text = ""
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error populating dynamic program ranges.")
        End Try

    End Sub

    ''' <summary>
    ''' A refresh runs only while the quarter combo is disabled, that is, for annual reports.
    ''' Quarter 0 is passed, and refreshData swaps in the selected quarter's ID when one past the
    ''' placeholder is chosen. While the combo is enabled, refreshing is left to the quarter change
    ''' handler.
    ''' </summary>
    Private Sub cbProgramYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProgramYear.SelectedIndexChanged

        Dim intProgramYearID As Integer
        Dim objMessage As clsMessage

        Try
            If cbRptQtr.Enabled = False Then
                objMessage = CType(cbProgramYear.SelectedItem, clsMessage)
                If checkPYnRptQtr(objMessage, "Program Year is mandatory. Please select a valid Program Year") Then
                    intProgramYearID = objMessage.ID
                Else
                    Exit Sub
                End If
                objMessage = Nothing

                refreshData(intProgramYearID, 0)
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error: program year changed.")
        End Try
    End Sub


    ''' <summary>
    ''' default and dynamic populate caller
    ''' </summary>
    Private Sub refreshData(ByVal intProgramYearID As Integer, ByVal intquarterid As Integer)

        ' Every range refresh goes through here. The user variables are reread, a state is
        ' required, the range type is taken from the checked button's Tag, the quarter ID may be
        ' adjusted, and the default and dynamic date fields are refilled from the result.
        Dim strSprocName As String
        Dim objUserVars As UserVariables
        Dim cmdWrapper As DBCommandWrapper
        Dim dbSystem As Database
        Dim ds As DataSet
        Dim dtDef As DataTable
        Dim dtDyn As DataTable
        Dim intRangeType As Integer


        Try
            objUserVars = clsSerialize.deSerializeUserVariables(Me.strFileDir + Me.strFileName)

            dbSystem = DatabaseFactory.CreateDatabase("WIADB Instance")

            strSprocName = "spGetWIAProgramYearRanges"
            cmdWrapper = dbSystem.GetStoredProcCommandWrapper(strSprocName)

            ' Without a real state (no selection, or the ID -1 placeholder), the message is shown
            ' and the command is disposed before returning. A successful check clears any earlier
            ' message.
            If cbState.SelectedItem Is Nothing OrElse CType(cbState.SelectedItem, clsMessage).ID = -1 Then
                lblErrMsg.Text = "State Code is required. Please select a state from the drop down."
                cmdWrapper.Dispose()
                Return
            Else
                lblErrMsg.Text = ""
            End If

            ' The checked button's Tag is the range type. For example, rbAnnual checked with Tag 1
            ' sends 1.
            intRangeType = CType(IIf(rbAnnual.Checked, rbAnnual.Tag, rbQtrly.Tag), Integer)

            ' For annual reports, a selected quarter past the placeholder overrides the caller's
            ' quarter ID, such as the 4 sent by btnGo or the 0 sent by the program year handler.
            If rbAnnual.Checked = True Then
                If cbRptQtr.SelectedIndex > 0 Then
                    intquarterid = CType((cbRptQtr.SelectedItem), clsMessage).ID
                End If
            End If

            cmdWrapper.AddInParameter("@nRangeTypeID", DbType.Int32, intRangeType)
            cmdWrapper.AddInParameter("@nProgramYearID", DbType.Int32, intProgramYearID)
            cmdWrapper.AddInParameter("@nQuarterID", DbType.Int32, intquarterid)
            ' This procedure takes the application abbreviation, unlike spGetReportingOptions,
            ' which takes the numeric application ID.
            cmdWrapper.AddInParameter("@ApplAbbrv", DbType.String, objUserVars.ApplicationAbbrv)
            cmdWrapper.CommandTimeout = intCommandTimeout

            Try
                ' A failed execution is logged and leaves ds unassigned, so the date fields keep
                ' their previous values.
                ds = dbSystem.ExecuteDataSet(cmdWrapper)
                cmdWrapper.Dispose()
            Catch tEX As Exception
                clsExceptionHandler.HandleError(tEX, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, _
                  "Error executing the stored procedure. Stored Procedure Name = " + strSprocName)
            End Try

            If Not ds Is Nothing Then
                ' Table 0 holds the default ranges and table 1 the dynamic ranges. Both go through
                ' the same cohort lookup by CohortAbbrv.
                If ds.Tables.Count > 0 Then
                    dtDef = ds.Tables(0)
                    dtDyn = ds.Tables(1)

                    populateDefaultProgramRanges(dtDef)
                    populateDynamicProgramRanges(dtDyn)

                End If
            End If

            If Not cmdWrapper.Command.Connection Is Nothing Then
                cmdWrapper.Command.Connection.Close()
            End If

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, _
                                            "Error refreshing data.")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' This runs on user changes and also when the form's own code sets SelectedItem, both during
    ''' load and in rbAnnual_Click. A program year is required, but a quarter that fails validation
    ''' falls back to ID 0 instead of stopping the refresh.
    ''' </summary>
    Private Sub cbRptQtr_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbRptQtr.SelectedIndexChanged

        Dim intProgramYearID As Integer
        Dim intQuarterID As Integer
        Dim objMessage As clsMessage

        Try
            objMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            If checkPYnRptQtr(objMessage, "Program Year is mandatory. Please select a valid Program Year") Then
                intProgramYearID = objMessage.ID
            Else
                Exit Sub
            End If
            objMessage = Nothing

            objMessage = CType(cbRptQtr.SelectedItem, clsMessage)
            If checkPYnRptQtr(objMessage, "Please select a valid Quarter") Then
                intQuarterID = objMessage.ID
            Else
                intQuarterID = 0
            End If
            objMessage = Nothing


            refreshData(intProgramYearID, intQuarterID)

        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, _
                                            "Error on report quarter change.")
        End Try
    End Sub

    Private Sub btnSaveRptOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveRptOptions.Click

        ' The report options are saved only after validateCohortDates returns True.
        If validateCohortDates() = True Then
            saveReportOptions()
        End If

    End Sub


End Class

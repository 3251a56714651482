' Saves the reporting options from this form to the WIA database and supports the controls that
' feed that save. saveReportOptions reads the user's application and user IDs from the serialized
' XML file. It checks program year, quarter and state with checkPYnRptQtr and the combo
' selections, then checks the four custom date ranges with validateDynamicDates. Only after all of
' these pass does it send everything to spUpdateReportingOptions. The populate methods put a blank
' clsMessage with ID -1 at index 0 of each list, and the save, the clear button and the filter
' reading all rely on that placeholder. lblErrMsg is the one place where validation failures and
' success messages appear.
Imports Microsoft.Practices.EnterpriseLibrary
Imports Microsoft.Practices.EnterpriseLibrary.Common
Imports Microsoft.Practices.EnterpriseLibrary.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data

Partial Public Class frmSetParams
    Inherits System.Windows.Forms.Form

#Region " Save Reporting Options"

    ''' <summary>
    ''' Each validation failure leaves its message in lblErrMsg and exits before any parameter is
    ''' added or the procedure runs. The checks run in this order: program year, quarter, state,
    ''' then the date ranges.
    ''' </summary>
    Private Sub saveReportOptions()

        Try
            'Grab what is in the XML file
            Dim objUserVariables As UserVariables
            ' The path is the two fields joined as they are. The deserialized object supplies only
            ' ApplicationID and UserID, which are sent as the last two identity parameters.
            objUserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)

            Dim db As Database
            Dim dbCommandWrapper As DBCommandWrapper
            ' "WIADB Instance" is the name of the Enterprise Library database entry. execCalc uses
            ' the same name, so both reach the same configured connection.
            db = DatabaseFactory.CreateDatabase("WIADB Instance")
            Dim strSPName As String = "spUpdateReportingOptions"
            dbCommandWrapper = db.GetStoredProcCommandWrapper(strSPName)

            Dim objMessage As clsMessage

            'CHANGE_STARTS PY Required and validate
            Dim intProgramYr As Integer
            Dim intQuarterID As Integer
            ' SelectedItem is Nothing when nothing is chosen, and the CType of Nothing stays
            ' Nothing. checkPYnRptQtr handles that case as a failure.
            objMessage = CType(cbProgramYear.SelectedItem, clsMessage)
            ' checkPYnRptQtr returns False both for the -1 placeholder and for no selection, so a
            ' True result guarantees a real ID.
            If checkPYnRptQtr(objMessage, "Program Year is mandatory. Please select a valid Program Year") = True Then
                intProgramYr = objMessage.ID
            Else
                Exit Sub
            End If

            'Release message object
            objMessage = Nothing

            ' Validated in the same way as the program year, with its own message.
            objMessage = CType(cbRptQtr.SelectedItem, clsMessage)
            If checkPYnRptQtr(objMessage, "Please select a valid Quarter") = True Then
                intQuarterID = objMessage.ID
            Else
                Exit Sub
            End If

            'Release message object
            objMessage = Nothing

            'Validate STATE
            If cbState.SelectedItem Is Nothing OrElse CType(cbState.SelectedItem, clsMessage).ID = -1 Then
                Me.lblErrMsg.Text = "State Code is required. Please select a state from the drop down."
                Exit Sub
            End If
            ' Clears any earlier message once the three required lists pass. validateDynamicDates
            ' clears it again before its own checks.
            Me.lblErrMsg.Text = ""

            Dim cCaseManager As String
            ' Index 0 is the blank placeholder and -1 means no selection, so both send an empty
            ' string. For example, if the user picks the entry at index 2, its Message text is
            ' sent. The ID is not used for these filters.
            If cbCaseManager.SelectedIndex > 0 Then
                cCaseManager = CType(cbCaseManager.SelectedItem, clsMessage).Message
            Else
                cCaseManager = ""
            End If

            Dim cWIBName As String
            ' Same rule as the case manager: a value is sent only for a real entry above the
            ' placeholder.
            If cbWIBName.SelectedIndex > 0 Then
                cWIBName = CType(cbWIBName.SelectedItem, clsMessage).Message
            Else
                cWIBName = ""
            End If

            Dim cOfficeName As String
            ' Same placeholder rule, applied to the office list.
            If cbOfficeName.SelectedIndex > 0 Then
                cOfficeName = CType(cbOfficeName.SelectedItem, clsMessage).Message
            Else
                cOfficeName = ""
            End If

            Dim cUserField1 As String
            ' Same placeholder rule, applied to the first user field list.
            If cbUserField1.SelectedIndex > 0 Then
                cUserField1 = CType(cbUserField1.SelectedItem, clsMessage).Message
            Else
                cUserField1 = ""
            End If

            Dim cUserField2 As String
            ' Same placeholder rule, applied to the second user field list.
            If cbUserField2.SelectedIndex > 0 Then
                cUserField2 = CType(cbUserField2.SelectedItem, clsMessage).Message
            Else
                cUserField2 = ""
            End If
            'CHANGE_ENDS PY Required and validate

            Dim intCheck As Integer
            ' The range type ID is the Tag of the annual radio button when it is checked, and
            ' otherwise the quarterly one's Tag. This holds even if neither is checked. IIf
            ' evaluates both Tags, and CInt converts the chosen one.
            intCheck = CInt(IIf(Me.rbAnnual.Checked, Me.rbAnnual.Tag, Me.rbQtrly.Tag))

            Dim blnSuccess As Boolean
            ' A False result covers both an out-of-order range and an unparseable date, since
            ' validateDynamicDates returns its default False after handling an exception.
            ' lblErrMsg already holds the reason.
            blnSuccess = Me.validateDynamicDates()
            If blnSuccess = False Then
                Exit Sub
            End If

            ' Parameters are added only after every check has passed, so the wrapper is never left
            ' half-filled when the method exits early.
            dbCommandWrapper.AddInParameter("@nRangeTypeID", DbType.Int32, intCheck)
            dbCommandWrapper.AddInParameter("@nProgramYearID", DbType.Int32, intProgramYr)
            dbCommandWrapper.AddInParameter("@nQuarterID", DbType.Int32, intQuarterID)
            ' Safe to cast here because the state check above already rejected Nothing and -1.
            dbCommandWrapper.AddInParameter("@nStateID", DbType.Int32, CType(cbState.SelectedItem, clsMessage).ID)
            ' Date.Parse reads the text with the current culture. This matches the pickers, which
            ' write ToShortDateString in the same culture. validateDynamicDates has already parsed
            ' each of these values successfully.
            dbCommandWrapper.AddInParameter("@dtPartStDt", DbType.DateTime, Date.Parse(Me.txtPartStartDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtPartEndDt", DbType.DateTime, Date.Parse(Me.txtPartEndDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtYouthStDt", DbType.DateTime, Date.Parse(Me.txtYouthStartDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtYouthEndDt", DbType.DateTime, Date.Parse(Me.txtYouthEndDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtEmployStDt", DbType.DateTime, Date.Parse(Me.txtEmployStartDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtEmployEndDt", DbType.DateTime, Date.Parse(Me.txtEmployEndDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtEarningStDt", DbType.DateTime, Date.Parse(Me.txtEarningStartDateDyn.Text))
            dbCommandWrapper.AddInParameter("@dtEarningEndDt", DbType.DateTime, Date.Parse(Me.txtEarningEndDateDyn.Text))
            ' ApplicationID is sent as Int32 even though the parameter name starts with c.
            dbCommandWrapper.AddInParameter("@cApplicationID", DbType.Int32, objUserVariables.ApplicationID)
            dbCommandWrapper.AddInParameter("@nUserID", DbType.Int32, objUserVariables.UserID)

            'CHANGE_STARTS PY Required and validate
            dbCommandWrapper.AddInParameter("@pcCaseManager", DbType.String, cCaseManager)
            dbCommandWrapper.AddInParameter("@pcWIBName", DbType.String, cWIBName)
            dbCommandWrapper.AddInParameter("@pcOfficeName", DbType.String, cOfficeName)
            dbCommandWrapper.AddInParameter("@pcUserField1", DbType.String, cUserField1)
            dbCommandWrapper.AddInParameter("@pcUserField2", DbType.String, cUserField2)
            'CHANGE_ENDS PY Required and validate

            dbCommandWrapper.CommandTimeout = intCommandTimeout

            Try
                ' ExecuteScalar runs the procedure, and its returned value is not used.
                db.ExecuteScalar(dbCommandWrapper)
                Me.lblErrMsg.Text = "Reporting Options saved successfully."
                'Dispose the DBCommandWrapper object
                dbCommandWrapper.Dispose()
            Catch ex As Exception
                ' On failure the message label is cleared so that no success text remains.
                ' clsExceptionHandler then reports the error with the procedure name.
                Me.lblErrMsg.Text = ""
                clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strSPName)
            End Try
            ' Runs after both the success and the failure path of the inner Try, closing the
            ' command's connection if one is attached.
            If Not dbCommandWrapper.Command.Connection Is Nothing Then
                dbCommandWrapper.Command.Connection.Close()
            End If
        Catch ex As Exception
            ' The outer handler catches anything raised before or outside the execution, such as a
            ' failed deserialization or factory lookup.
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error saving the reporting options.")
        End Try

    End Sub

    ''' <summary>
    ''' Each start date must be strictly earlier than its end date, so equal dates fail. For
    ''' example, start 7/1/2005 and end 7/1/2005 is rejected. The first failing pair, checked as
    ''' participant, youth, employment and then earnings, sets the message and ends the check.
    ''' </summary>
    Public Function validateDynamicDates() As Boolean
        Try
            ' Clears the label so that a pass leaves no stale text behind.
            Me.lblErrMsg.Text = ""
            If Date.Parse(Me.txtPartStartDateDyn.Text) >= Date.Parse(Me.txtPartEndDateDyn.Text) Then
                Me.lblErrMsg.Text = "Participant Counts Program Start Date must be less than the Program End Date."
                Return False
            End If
            If Date.Parse(Me.txtYouthStartDateDyn.Text) >= Date.Parse(Me.txtYouthEndDateDyn.Text) Then
                Me.lblErrMsg.Text = "Youth Exiters Program Start Date must be less than the Program End Date."
                Return False
            End If
            If Date.Parse(Me.txtEmployStartDateDyn.Text) >= Date.Parse(Me.txtEmployEndDateDyn.Text) Then
                Me.lblErrMsg.Text = "Entered Employment Program Start Date must be less than the Program End Date."
                Return False
            End If
            If Date.Parse(Me.txtEarningStartDateDyn.Text) >= Date.Parse(Me.txtEarningEndDateDyn.Text) Then
                Me.lblErrMsg.Text = "Retention and Earnings Rates Program Start Date must be less than the Program End Date."
                Return False
            End If
            Return True
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating the dynamic dates.")
        End Try
    End Function

    ''' <summary>
    ''' Returns True only for a non-null item whose ID is not -1. For a null item it sets the
    ''' message and falls out of the If, so the function returns the Boolean default False. The same
    ''' default is returned after an exception.
    ''' </summary>
    Public Function checkPYnRptQtr(ByVal objMessage As clsMessage, ByVal strErrMsg As String) As Boolean
        Try
            If Not objMessage Is Nothing Then
                If objMessage.ID <> -1 Then
                    Return True
                Else
                    Me.lblErrMsg.Text = strErrMsg
                    Return False
                End If
            Else
                ' There is no explicit Return here, so the caller gets False.
                Me.lblErrMsg.Text = strErrMsg
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.VALIDATION_FAILURE, "Error validating Program Year or Quarter.")
        End Try
    End Function

#End Region

#Region " Dates Reset, Drop Down Population and Value Changed"

    ''' <summary>
    ''' Copies the participant default texts into the editable boxes verbatim, without validation. A
    ''' later save still runs validateDynamicDates on them.
    ''' </summary>
    Private Sub btnPartReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPartReset.Click
        Try
            'Reset the Participant Dates
            Me.txtPartStartDateDyn.Text = Me.txtPartStartDateDef.Text
            Me.txtPartEndDateDyn.Text = Me.txtPartEndDateDef.Text
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error resetting the participant date ranges.")
        End Try
    End Sub

    ''' <summary>
    ''' Same copy for the employment pair, from the default boxes to the editable ones.
    ''' </summary>
    Private Sub btnEmployReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployReset.Click
        Try
            'Reset the Employment Entered Dates
            Me.txtEmployStartDateDyn.Text = Me.txtEmployStartDateDef.Text
            Me.txtEmployEndDateDyn.Text = Me.txtEmployEndDateDef.Text
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error resetting the Employment Entered date ranges.")
        End Try
    End Sub

    ''' <summary>
    ''' Same copy for the youth pair.
    ''' </summary>
    Private Sub btnYouthReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYouthReset.Click
        Try
            'Reset the Youth Exiter Dates
            Me.txtYouthStartDateDyn.Text = Me.txtYouthStartDateDef.Text
            Me.txtYouthEndDateDyn.Text = Me.txtYouthEndDateDef.Text
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error resetting the Youth Count date ranges.")
        End Try
    End Sub

    ''' <summary>
    ''' Same copy for the earnings pair.
    ''' </summary>
    Private Sub btnEarningReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEarningReset.Click
        Try
            'Reset the Earnings Dates
            Me.txtEarningStartDateDyn.Text = Me.txtEarningStartDateDef.Text
            Me.txtEarningEndDateDyn.Text = Me.txtEarningEndDateDef.Text
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error resetting the Earnings date ranges.")
        End Try
    End Sub

    'CHANGE_STARTS PY Required and validate
    Public Sub popultateCaseManager(ByVal dt As DataTable, ByVal dtRptSel As DataTable)

        ' An empty or null source table leaves the list untouched, without even the placeholder.
        ' The clear button allows for this by checking Items.Count.
        Try
            ' Items are appended, not replaced, so the list is expected to be empty when this
            ' runs.
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    ' Only the first row of the saved selection table is read. ToString turns a
                    ' DBNull into an empty string.
                    strSel = dtRptSel.Rows(0)("CaseManager").ToString()
                Else
                    strSel = ""
                End If
                ' The blank placeholder takes index 0 and ID -1. saveReportOptions treats an index
                ' of 0 or less as no filter.
                cbCaseManager.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    ' CStr on a DBNull value throws, which jumps to the handler and leaves the
                    ' list only partly filled.
                    Dim objMessage As New clsMessage(CInt(dr("RecordID")), CStr(dr("CaseManager")))
                    cbCaseManager.Items.Add(objMessage)
                    ' The match compares text, not IDs. If several rows share the saved text, the
                    ' last one stays selected. If nothing matches, no item is selected and
                    ' SelectedIndex stays -1.
                    If CStr(dr("CaseManager")) = strSel Then
                        cbCaseManager.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the case manager drop down.")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the case manager list, keyed on the WIBName column of both tables.
    ''' </summary>
    Public Sub popultateWIBName(ByVal dt As DataTable, ByVal dtRptSel As DataTable)

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    strSel = dtRptSel.Rows(0)("WIBName").ToString()
                Else
                    strSel = ""
                End If
                cbWIBName.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    Dim objMessage As New clsMessage(CInt(dr("RecordID")), CStr(dr("WIBName")))
                    cbWIBName.Items.Add(objMessage)
                    If CStr(dr("WIBName")) = strSel Then
                        cbWIBName.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the WIB Name drop down.")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, keyed on the OfficeName column.
    ''' </summary>
    Public Sub popultateOfficeName(ByVal dt As DataTable, ByVal dtRptSel As DataTable)

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    strSel = dtRptSel.Rows(0)("OfficeName").ToString()
                Else
                    strSel = ""
                End If
                cbOfficeName.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    Dim objMessage As New clsMessage(CInt(dr("RecordID")), CStr(dr("OfficeName")))
                    cbOfficeName.Items.Add(objMessage)
                    If CStr(dr("OfficeName")) = strSel Then
                        cbOfficeName.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the Office Name drop down.")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, keyed on the UserField1 column.
    ''' </summary>
    Public Sub popultateUserField1(ByVal dt As DataTable, ByVal dtRptSel As DataTable)

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    strSel = dtRptSel.Rows(0)("UserField1").ToString()
                Else
                    strSel = ""
                End If
                cbUserField1.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    Dim objMessage As New clsMessage(CInt(dr("RecordID")), CStr(dr("UserField1")))
                    cbUserField1.Items.Add(objMessage)
                    If CStr(dr("UserField1")) = strSel Then
                        cbUserField1.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the User Field 1 drop down.")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, keyed on the UserField2 column.
    ''' </summary>
    Public Sub popultateUserField2(ByVal dt As DataTable, ByVal dtRptSel As DataTable)

        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    strSel = dtRptSel.Rows(0)("UserField2").ToString()
                Else
                    strSel = ""
                End If
                cbUserField2.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    Dim objMessage As New clsMessage(CInt(dr("RecordID")), CStr(dr("UserField2")))
                    cbUserField2.Items.Add(objMessage)
                    If CStr(dr("UserField2")) = strSel Then
                        cbUserField2.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the User Field 2 drop down.")
        End Try

    End Sub
    'CHANGE_ENDS PY Required and validate

    ''' <summary>
    ''' Clears the selections, the custom date ranges and the filters, as frmLXRepOptions.btnClear_Click
    ''' does. A list filled from an empty table has no items and is left as it is.
    ''' </summary>
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        Try
            ' Index 0 is the blank placeholder added by the populate methods, so this returns each
            ' filled list to "nothing chosen". The program year, quarter and state lists then fail
            ' their checks until the user picks again.
            For Each cb As ComboBox In New ComboBox() {cbProgramYear, cbRptQtr, cbState, cbCaseManager, cbWIBName, cbOfficeName, cbUserField1, cbUserField2}
                If cb.Items.Count > 0 Then cb.SelectedIndex = 0
            Next
            ' Passing Nothing clears the custom date ranges.
            populateDynamicProgramRanges(Nothing)
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error clearing all fields.")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the performance outcome group calculation and then the metric calculation over the
    ''' imported data with the saved options, as frmLXRepOptions.btnRecalc_Click does.
    ''' </summary>
    Private Sub btnRecalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecalc.Click
        Try
            Me.lblErrMsg.Text = ""
            ' The calculations run only on a Yes answer. No answers leaves everything unchanged.
            If MsgBox("Are you sure you want to Re-Calculate the POG's and Metrics? Re-Calculation will overwrite the earlier calculations.", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                Cursor.Current = Cursors.WaitCursor
                ' AndAlso runs the metric calculation only if the performance outcome group
                ' calculation returned True. If the first fails, execCalc has already reported it,
                ' the label stays empty from the line above, and the metrics are not run.
                If execCalc("spWIAExecPerformanceOutcomeGroupCalc") AndAlso execCalc("spWIAExecMetricCalc") Then
                    Me.lblErrMsg.Text = "Re-Calculation Successful."
                End If
                ' execCalc catches its own errors, so this line is reached after both a success
                ' and a failure.
                Cursor.Current = Cursors.Arrow
            End If
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error re-calculating the POG's and metrics.")
        End Try
    End Sub

    ''' <summary>
    ''' Runs one calculation procedure on the WIA database; False after reporting its error.
    ''' </summary>
    Private Function execCalc(ByVal strSproc As String) As Boolean
        ' Uses the same database entry and command timeout as saveReportOptions, with no
        ' parameters added.
        Try
            Dim db As Database = DatabaseFactory.CreateDatabase("WIADB Instance")
            Dim cmd As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSproc)
            cmd.CommandTimeout = intCommandTimeout
            db.ExecuteNonQuery(cmd)
            ' Disposal happens only on the success path. In the catch, the command is left for the
            ' garbage collector.
            cmd.Dispose()
            Return True
        Catch ex As Exception
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure. Stored Procedure Name = " & strSproc)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One handler serves the five filter lists, as in frmLXRepOptions: a change the user makes
    ''' reminds to re-calculate; filling or clearing the lists shows nothing.
    ''' </summary>
    Private Sub cbFilter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCaseManager.SelectedIndexChanged, cbOfficeName.SelectedIndexChanged, cbUserField1.SelectedIndexChanged, cbUserField2.SelectedIndexChanged, cbWIBName.SelectedIndexChanged
        ' Setting SelectedIndex from code, as the clear button and the populate methods do, raises
        ' this event while another control holds focus. The Focused check is what keeps those
        ' changes silent.
        If CType(sender, ComboBox).Focused Then
            MsgBox("Please click the 'Re-Calculate' button to re-calculate the POG's and metrics after all the filters have been selected. Unless the POG's and metrics are recalculated, the data shown is based on previous filters although the new filter selection is shown on the screen.")
        End If
    End Sub

    ''' <summary>
    ''' Each picker handler writes the chosen day as a current-culture short date into its matching
    ''' text box. The save then parses that text back.
    ''' </summary>
    Private Sub dtpEmployStartDateDyn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEmployStartDateDyn.ValueChanged
        Try
            Me.txtEmployStartDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Employment Entered start date.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the employment end date text from the picker.
    ''' </summary>
    Private Sub dtpEmployEndDateDyn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEmployEndDateDyn.ValueChanged
        Try
            Me.txtEmployEndDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Employment Entered end date.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the youth start date text from the picker.
    ''' </summary>
    Private Sub dtpYouthStartDateDyn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpYouthStartDateDyn.ValueChanged
        Try
            Me.txtYouthStartDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Youth program start date.")
        End Try
    End Sub

    ''' <summary>
    ''' This handler belongs to dtpYouthEndDate and writes into txtYouthEndDateDyn.
    ''' </summary>
    Private Sub dtpYouthEndDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpYouthEndDate.ValueChanged
        Try
            Me.txtYouthEndDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Youth program end date.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the earnings start date text from the picker.
    ''' </summary>
    Private Sub dtpEarningStartDateDyn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEarningStartDateDyn.ValueChanged
        Try
            Me.txtEarningStartDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Earning and Retention program start date.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the earnings end date text from the picker.
    ''' </summary>
    Private Sub dtpEarningEndDateDyn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpEarningEndDateDyn.ValueChanged
        Try
            Me.txtEarningEndDateDyn.Text = CType(sender, DateTimePicker).Value.ToShortDateString
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error assigning Earnings and Retention program end date.")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Returns True when every date box holds some text, and False for the first empty pair,
    ''' checked as participant, employment, youth and then earnings. Only emptiness is checked;
    ''' parsing and order are left to validateDynamicDates.
    ''' </summary>
    Private Function validateCohortDates() As Boolean
        Dim bolError As Boolean = True
        ' Or evaluates both sides, which is harmless here because both are plain text comparisons.
        If Me.txtPartStartDateDyn.Text = "" Or Me.txtPartEndDateDyn.Text = "" Then
            Me.lblErrMsg.Text = "Participant Dates must not be empty. Please click the REFRESH button to display the date ranges."
            bolError = False
        ElseIf Me.txtEmployStartDateDyn.Text = "" Or Me.txtEmployEndDateDyn.Text = "" Then
            Me.lblErrMsg.Text = "Entered Employment Dates must not be empty. Please click the REFRESH button to display the date ranges."
            bolError = False
        ElseIf Me.txtYouthStartDateDyn.Text = "" Or Me.txtYouthEndDateDyn.Text = "" Then
            Me.lblErrMsg.Text = "Youth Exiters Dates must not be empty. Please click the REFRESH button to display the date ranges."
            bolError = False
        ElseIf Me.txtEarningStartDateDyn.Text = "" Or Me.txtEarningEndDateDyn.Text = "" Then
            Me.lblErrMsg.Text = "Retention & Earnings Dates must not be empty. Please click the REFRESH button to display the date ranges."
            bolError = False
        End If
        Return bolError
    End Function

    Private Sub populateStates(ByVal dt As DataTable, ByVal dtRptSel As DataTable)
        Try
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                Dim strSel As String
                If Not dtRptSel Is Nothing AndAlso dtRptSel.Rows.Count > 0 Then
                    strSel = dtRptSel.Rows(0)("StateCode").ToString()
                Else
                    strSel = ""
                End If
                ' This is the same -1 placeholder that the state check in saveReportOptions
                ' rejects.
                cbState.Items.Add(New clsMessage(-1, ""))
                Dim dr As DataRow
                For Each dr In dt.Rows()
                    Dim objMessage As New clsMessage(CInt(dr("StateID")), CStr(dr("StateName")))
                    cbState.Items.Add(objMessage)
                    If CStr(dr("StateCode")) = strSel Then
                        cbState.SelectedItem = objMessage
                    End If
                Next
            End If
        Catch ex As Exception
            Me.lblErrMsg.Text = ""
            clsExceptionHandler.HandleError(ex, clsEvent.EventImportance.Critical, clsEvent.EventID.DATA_ERROR, "Error populating the state drop down.")
        End Try
    End Sub

End Class

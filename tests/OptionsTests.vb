Imports MileVex
Imports ZalleTia

''' <summary>
''' Reporting options: WIA frmSetParams and LX frmLXRepOptions, opened from the tree.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Opens a form through the tree and gives it as T. The root is selected first and then the
    ''' named child, so the selection always changes and the child's form opens again even if that
    ''' child was already selected. Only direct children of the root are searched. The cast throws
    ''' if the active MDI child is not a T.
    ''' </summary>
    Private Shared Function Open(Of T As Form)(ByVal main As frmMain, ByVal node As String) As T
        Using d As New Dialogs()
            main.tvMain.SelectedNode = main.tvMain.Nodes(0)
            main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = node)
            ' Pumps the queued messages so the form gets shown and the Dialogs timer can catch any
            ' box that opens meanwhile. The assertion that follows fails the test on any such box.
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
        Return CType(main.ActiveMdiChild, T)
    End Function

    ''' <summary>
    ''' The combo items are clsMessage objects, so the pick matches on their Message text. First
    ''' throws if no item has that text. Setting SelectedItem runs the form's selection handlers
    ''' just as a user's pick would.
    ''' </summary>
    Private Shared Sub Pick(ByVal cb As ComboBox, ByVal text As String)
        cb.SelectedItem = cb.Items.Cast(Of clsMessage).First(Function(m) m.Message = text)
    End Sub

    ''' <summary>
    ''' Reads back what Pick set. With nothing selected, the cast gives Nothing and reading Message
    ''' throws.
    ''' </summary>
    Private Shared Function Sel(ByVal cb As ComboBox) As String
        Return CType(cb.SelectedItem, clsMessage).Message
    End Function

    ''' <summary>Removes the user's saved options, which the other developers' calculations would read.</summary>
    Private Shared Sub Forget(ByVal instance As String, ByVal userID As Integer)
        ' The LEFT JOIN lets a user's options row be deleted when it has no ranges. Range rows go
        ' only when an options row for the same UserID exists, because the join starts from
        ' ReportingOptions.
        Db.Execute(instance, "DELETE o, r FROM ReportingOptions o LEFT JOIN ReportingOptionRanges r ON r.UserID = o.UserID WHERE o.UserID = @p0", userID)
    End Sub

    <Fact>
    Public Sub WiaOptionsRefreshEditSaveAndShowAgain()
        ' The Finally removes the saved options even when an assertion fails, so the next run does
        ' not start from this run's values.
        Try
            Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
            Dim frm As frmSetParams = Open(Of frmSetParams)(main, "Set Parameters")
            Using d As New Dialogs()
                ' Quarterly is chosen before any pick, because annual mode disables the quarter
                ' combo (see the next test).
                frm.rbQtrly.PerformClick()
                Pick(frm.cbState, "Ohio")
                Pick(frm.cbProgramYear, "PY 2005")
                Pick(frm.cbRptQtr, "February 14 (Q2: Oct - Dec)")
                ' Go fills the default date boxes from the state, program year and quarter that
                ' were picked. The asserts check the calculated participation window and the
                ' employment end date.
                frm.btnGo.PerformClick()
                Assert.Equal(#1/1/2005#, Date.Parse(frm.txtPartStartDateDef.Text))
                Assert.Equal(#12/31/2005#, Date.Parse(frm.txtPartEndDateDef.Text))
                Assert.Equal(#3/31/2005#, Date.Parse(frm.txtEmployEndDateDef.Text))

                ' The participation start edit is made on a different cohort from the youth reset.
                ' Reopening later shows that the edit survived, so a reset touches only its own
                ' cohort.
                frm.dtpPartStartDateDyn.Value = #2/1/2005#
                frm.txtYouthEndDateDyn.Text = "01/01/2000"
                ' The youth tab is brought forward before its reset button is clicked, as a user
                ' would do.
                frm.tcCohorts.SelectedTab = frm.tpYouthExiters
                frm.btnYouthReset.PerformClick()
                Assert.Equal(frm.txtYouthEndDateDef.Text, frm.txtYouthEndDateDyn.Text)
                ' Save reports success in the form's label rather than in a box, so no dialog is
                ' expected.
                frm.btnSaveRptOptions.PerformClick()
                Assert.Equal("Reporting Options saved successfully.", frm.lblErrMsg.Text)
                Assert.Empty(d.Seen)
            End Using

            ' Reopening builds a fresh form that loads its values from the saved options. The
            ' dynamic start should come back as edited, while its default is still the calculated
            ' value.
            frm = Open(Of frmSetParams)(main, "Set Parameters")
            Assert.True(frm.rbQtrly.Checked)
            Assert.Equal("PY 2005", Sel(frm.cbProgramYear))
            Assert.Equal("February 14 (Q2: Oct - Dec)", Sel(frm.cbRptQtr))
            Assert.Equal("Ohio", Sel(frm.cbState))
            Assert.Equal(#2/1/2005#, Date.Parse(frm.txtPartStartDateDyn.Text))
            Assert.Equal(#1/1/2005#, Date.Parse(frm.txtPartStartDateDef.Text))
            main.Dispose()
        Finally
            Forget("WIADB Instance", 1)
        End Try
    End Sub

    <Fact>
    Public Sub WiaAnnualCoversTheProgramYearAndEndBeforeStartIsRefused()
        ' No Try/Finally is needed here, because the only save is refused and nothing is stored.
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Dim frm As frmSetParams = Open(Of frmSetParams)(main, "Set Parameters")
        Using d As New Dialogs()
            ' Annual mode fixes the quarter to Q4 and disables its combo. The defaults then span
            ' the program year: PY 2006 runs from July of 2006 to June of the following year.
            frm.rbAnnual.PerformClick()
            Pick(frm.cbState, "Ohio")
            Pick(frm.cbProgramYear, "PY 2006")
            Assert.False(frm.cbRptQtr.Enabled)
            Assert.Equal("August 14 (Q4: Apr - Jun)", Sel(frm.cbRptQtr))
            Assert.Equal(#7/1/2006#, Date.Parse(frm.txtPartStartDateDef.Text))
            Assert.Equal(#6/30/2007#, Date.Parse(frm.txtPartEndDateDef.Text))
            frm.rbQtrly.PerformClick()
            Assert.True(frm.cbRptQtr.Enabled)

            Pick(frm.cbRptQtr, "May 15 (Q3: Jan - Mar)")
            ' An end date equal to its start is refused, so the start must be strictly earlier.
            frm.txtEarningEndDateDyn.Text = frm.txtEarningStartDateDyn.Text
            frm.btnSaveRptOptions.PerformClick()
            Assert.Equal("Retention and Earnings Rates Program Start Date must be less than the Program End Date.", frm.lblErrMsg.Text)
            Assert.Empty(d.Seen)
        End Using
        main.Dispose()
    End Sub

    <Fact>
    Public Sub WiaFilterRecalculateListFiltersAndClearAll()
        ' Two participants differ only in case manager, so a filter on one case manager has an
        ' exact expected result. The shared 'Options Test' prefix drives both the check query and
        ' the cleanup.
        Db.Execute("WIADB Instance", "INSERT INTO WIAParticipant (UserID, ObsNumber, IndividualIdentifier, FundingStreamAbbrv, CaseManager, ParticipationDate, ExitDate, WagesQ1) VALUES (1, 0, '999000001', 'DW', 'Options Test A', '2004-01-01', '2004-06-01', 100), (1, 0, '999000002', 'DW', 'Options Test B', '2004-01-01', '2004-06-01', 100)")
        Try
            Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
            Dim frm As frmSetParams = Open(Of frmSetParams)(main, "Set Parameters")
            ' Every box is answered Yes, which also accepts the Re-Calculate confirmation.
            Using d As New Dialogs(Function(f)
                                       f.DialogResult = DialogResult.Yes
                                       Return True
                                   End Function)
                frm.rbQtrly.PerformClick()
                Pick(frm.cbState, "Ohio")
                Pick(frm.cbProgramYear, "PY 2004")
                Pick(frm.cbRptQtr, "August 14 (Q4: Apr - Jun)")
                frm.tcCohorts.SelectedTab = frm.tpEmplEntered
                frm.btnEmployReset.PerformClick()
                frm.tcCohorts.SelectedTab = frm.tpOther
                ' The case manager combo gets focus before the pick, so the change looks like a
                ' user's. The pick then shows the single box that prompts for Re-Calculate.
                frm.cbCaseManager.Focus()
                Pick(frm.cbCaseManager, "Options Test A")
                Assert.Contains("Please click the 'Re-Calculate' button", d.Seen.Single())
                ' The options are saved before Re-Calculate, because the calculation uses the
                ' saved filter rather than what is on screen.
                frm.btnSaveRptOptions.PerformClick()
                frm.btnRecalc.PerformClick()
                Assert.Equal("Re-Calculation Successful.", frm.lblErrMsg.Text)
                Assert.StartsWith("Confirm: Are you sure you want to Re-Calculate", d.Seen(1))
                ' Exactly two boxes appear: index 0 is the Re-Calculate prompt from the pick and
                ' index 1 is the recalculation confirmation. Saving adds none.
                Assert.Equal(2, d.Seen.Count)
            End Using
            ' The groups are calculated with the saved filter: only case manager A's exiter counts.
            Assert.Equal("Options Test A", Db.Execute("WIADB Instance", "SELECT GROUP_CONCAT(p.CaseManager) FROM WIAPerfGroup g JOIN WIAParticipant p ON p.ParticipantID = g.ParticipantID WHERE p.CaseManager LIKE 'Options Test%'"))

            ' clsFilter reads the filters back from the same settings file path that
            ' Session.Settings uses. The five columns come back in a fixed order, and the unset
            ' ones have empty values.
            Dim fltr As New clsFilter
            fltr.path = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
            fltr.getFilters()
            Dim filters As New List(Of String)
            Dim rdr As IDataReader = CType(fltr.DataReader, IDataReader)
            While rdr.Read()
                filters.Add(rdr("colName") & "=" & rdr("colValue"))
            End While
            rdr.Close()
            Assert.Equal({"Case Manager=Options Test A", "WIB Name=", "Office Name=", "User Field 1=", "User Field 2="}, filters.ToArray())

            Using d As New Dialogs()
                ' Clear All resets each combo to its first item and empties the dynamic dates
                ' without asking anything.
                frm.btnClearAll.Focus()
                frm.btnClearAll.PerformClick()
                Assert.Equal(0, frm.cbProgramYear.SelectedIndex)
                Assert.Equal(0, frm.cbCaseManager.SelectedIndex)
                Assert.Equal("", frm.txtEmployStartDateDyn.Text)
                Assert.Empty(d.Seen)
            End Using
            main.Dispose()
        Finally
            ' The participants are deleted before the group calculation runs again. This order
            ' lets WIAPerfGroup be rebuilt without them and without the saved filter that Forget
            ' removes.
            Db.Execute("WIADB Instance", "DELETE FROM WIAParticipant WHERE CaseManager LIKE 'Options Test%'")
            Forget("WIADB Instance", 1)
            Db.Execute("WIADB Instance", "CALL spWIAExecPerformanceOutcomeGroupCalc()")
        End Try
    End Sub

    <Fact>
    Public Sub LxOptionsRefreshResetSaveShowAgainAndClear()
        Try
            Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
            Dim frm As frmLXRepOptions = Open(Of frmLXRepOptions)(main, "Report Options")
            ' Yes answers both the group-change confirmations and the Re-Calculate confirmation.
            Using d As New Dialogs(Function(f)
                                       f.DialogResult = DialogResult.Yes
                                       Return True
                                   End Function)
                Pick(frm.cbGroup, "9002 A-D / VETS 200")
                Pick(frm.cbProgramYear, "PY 2005")
                Pick(frm.cbQuarter, "February 14 (Q2: Oct - Dec)")
                Pick(frm.cbState, "Ohio")
                ' Picking a group writes ImportFileType to the settings file at once, before any
                ' Save.
                Assert.Equal("9002 A-D / VETS 200", Session.Settings().ImportFileType)
                frm.dtpABEStartDt.Value = #2/1/2005#
                ' Reset puts the ABE start back to its default after the edit above.
                frm.btnReset.PerformClick()
                Assert.Equal(#1/1/2005#, Date.Parse(frm.txtABEStartDt.Text))
                Assert.Equal(#12/31/2005#, Date.Parse(frm.txtABEEndDt.Text))

                ' The start is edited again before saving, so the value saved differs from the
                ' default and the reopen can tell the two apart.
                frm.dtpABEStartDt.Value = #2/1/2005#
                frm.btnSave.PerformClick()
                Assert.Equal("Reporting Options saved successfully.", frm.lblErrMsg.Text)
                frm.btnRecalc.PerformClick()
                Assert.Equal("Re-Calculation Successful.", frm.lblErrMsg.Text)
                ' Only the set of box kinds is checked, not how many boxes appeared.
                Assert.True(d.Seen.All(Function(t) t.StartsWith("Confirm: Changing the Group") OrElse t.StartsWith("Confirm: Are you sure")))
            End Using

            frm = Open(Of frmLXRepOptions)(main, "Report Options")
            Assert.Equal("9002 A-D / VETS 200", Sel(frm.cbGroup))
            Assert.Equal("PY 2005", Sel(frm.cbProgramYear))
            Assert.Equal("Ohio", Sel(frm.cbState))
            Assert.Equal(#2/1/2005#, Date.Parse(frm.txtABEStartDt.Text))
            Using d As New Dialogs()
                ' An equal start and end is refused, and the message also covers empty dates.
                frm.txtCDRetEndDate.Text = frm.txtCDRetStartDate.Text
                frm.btnSave.PerformClick()
                Assert.Equal("Dates should not be empty or Retention and Earnings Rates Program Start Date must be less than the Program End Date.", frm.lblErrMsg.Text)
                frm.btnClear.Focus()
                ' Clear puts the group back to its first item and empties the ABE dates.
                frm.btnClear.PerformClick()
                Assert.Equal(0, frm.cbGroup.SelectedIndex)
                Assert.Equal("", frm.txtABEStartDt.Text)
            End Using
            main.Dispose()
        Finally
            Forget("LXDB Instance", 2)
        End Try
    End Sub

    ''' <summary>The user clicks the group list (it records the group in effect), then picks a group.</summary>
    Private Shared Sub PickGroup(ByVal frm As frmLXRepOptions, ByVal text As String)
        ' Control.OnClick is protected, so reflection raises the combo's Click the way a mouse
        ' click would. The focus comes first so that the click lands on a focused combo.
        frm.cbGroup.Focus()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.cbGroup, New Object() {EventArgs.Empty})
        Pick(frm.cbGroup, text)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub LxGroupSwitchAsksThenReachesImportFileTypeAndMenus()
        ' This menu item under application 2 is a marker whose Active flag the group switch turns
        ' on and off.
        Db.Execute("Metadata Instance", "INSERT INTO MenuItems (ApplicationID, NodeID, MenuItem, FormName, FormType) VALUES (2, 202, 'Options Test 9002E', 'frmLX9002SourceTable', 'FORM')")
        Try
            Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
            Dim frm As frmLXRepOptions = Open(Of frmLXRepOptions)(main, "Report Options")
            ' The answer lambda captures reply, so changing reply later changes how the next boxes
            ' are answered.
            Dim reply As DialogResult = DialogResult.Yes
            Using d As New Dialogs(Function(f)
                                       f.DialogResult = reply
                                       Return True
                                   End Function)
                PickGroup(frm, "9002 A-D / VETS 200")
                Pick(frm.cbProgramYear, "PY 2005")
                Pick(frm.cbQuarter, "February 14 (Q2: Oct - Dec)")
                Pick(frm.cbState, "Ohio")
                ' Counts the boxes already seen, so later indexes are taken relative to this
                ' count.
                Dim asked As Integer = d.Seen.Count
                reply = DialogResult.No
                PickGroup(frm, "9002 E")
                ' Answering No to the confirmation keeps the previous group selected.
                Assert.Equal("9002 A-D / VETS 200", Sel(frm.cbGroup))
                Assert.Equal("Confirm: Changing the Group invalidates the existing data in the database. A fresh import/load of data has to be done. Are you Sure?", d.Seen(asked))
                reply = DialogResult.Yes
                PickGroup(frm, "9002 E")
                Assert.Equal("9002 E", Session.Settings().ImportFileType)
                ' Switching to 9002 E sets the marker menu item Active to 1, and switching back
                ' sets it to 0.
                Assert.Equal(1, CInt(Db.Execute("Metadata Instance", "SELECT Active FROM MenuItems WHERE MenuItem = 'Options Test 9002E'")))
                frm.btnRecalc.PerformClick()
                Assert.Equal("Re-Calculation Successful.", frm.lblErrMsg.Text)
                PickGroup(frm, "9002 A-D / VETS 200")
                Assert.Equal(0, CInt(Db.Execute("Metadata Instance", "SELECT Active FROM MenuItems WHERE MenuItem = 'Options Test 9002E'")))
                ' The four boxes are the refused switch, the accepted switch, the Re-Calculate
                ' confirmation and the switch back.
                Assert.Equal(asked + 4, d.Seen.Count)
            End Using
            main.Dispose()
        Finally
            Db.Execute("Metadata Instance", "DELETE FROM MenuItems WHERE MenuItem = 'Options Test 9002E'")
        End Try
    End Sub

End Class

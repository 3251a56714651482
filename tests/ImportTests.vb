' Drives the import form end to end: each test logs on through Session, opens frmImport from the
' Import tree node or one of its menu items, adds files and presses Load File. It then checks the
' form's message list and the rows the import left in the WIA or LX database. Setup runs in a
' fixed order: ClearOptions clears the user's saved options, OpenImport opens the form, and then
' Load adds and loads the files. Dialogs answers every modal box raised meanwhile, so the list
' that Load returns is the only record of them. The expected counts are read over all of user 1's
' WIA rows or user 2's LX rows.
Imports System.IO
Imports MileVex
Imports ZalleTia

''' <summary>
''' frmImport, from the program's tree and menus, over the shipped sample files (data/samples)
''' and small files made here: extract, 9002E, Table O and counts imports, and the error paths.
''' </summary>
Public Class ImportTests

    ''' <summary>
    ''' Goes four folders up from the test output folder, then into data/samples; GetFullPath
    ''' resolves the ".." segments into one absolute folder.
    ''' </summary>
    Private Shared ReadOnly Samples As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../data/samples"))

    ''' <summary>Logs on and opens frmImport from the Import node, or from the named menu item of that node.</summary>
    Private Shared Function OpenImport(ByVal user As String, ByVal pw As String, Optional ByVal menuText As String = Nothing, Optional ByVal fileType As String = Nothing) As frmImport
        ' The settings file is rewritten after logon and before the Import node is selected. That
        ' way the form opened below sees the chosen ImportFileType, which decides the extract
        ' label that the LX tests check.
        Dim main As frmMain = Session.LogOn(user, pw)
        If fileType IsNot Nothing Then
            Dim uv As UserVariables = Session.Settings()
            uv.ImportFileType = fileType
            ' The directory and file name settings are joined with no separator, so the directory
            ' setting must end with one; Session.Settings reads the same path.
            clsSerialize.serializeUserVariables(uv, System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
        End If
        ' The Assert at the end of this block fails the test if opening the form raised any box.
        Using d As New Dialogs()
            ' Import is looked for only among the children of the first root node; First throws if
            ' no such node exists.
            main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Import")
            Application.DoEvents()
            If menuText IsNot Nothing Then
                ' The top menu is matched with its mnemonic ampersand, "&Import", while menuText
                ' must match the sub item's text exactly.
                main.mnuMain.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "&Import").MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = menuText).PerformClick()
                Application.DoEvents()
            End If
            Assert.Empty(d.Seen)
        End Using
        ' The form opened last is the active MDI child; the cast fails if the node or menu opened
        ' some other form.
        Return CType(main.ActiveMdiChild, frmImport)
    End Function

    ''' <summary>Adds the files and presses Load File, answering Yes to the reporting options question; returns the dialogs seen.</summary>
    Private Shared Function Load(ByVal frm As frmImport, ByVal counts As Boolean, ByVal ParamArray files() As String) As List(Of String)
        ' Counts mode is set before the files are added; when counts is False the radio buttons
        ' stay as the form set them.
        If counts Then frm.rbImportCounts.Checked = True
        ' Each path goes through the text box and the Add button in turn, so the form's list keeps
        ' the order given. UnmatchedCountsFileIsSkipped relies on that order for seen(1).
        For Each f As String In files
            frm.txtFileWPath.Text = f
            frm.btnAddFile.PerformClick()
        Next
        ' Every box is answered Yes, which covers the reporting options question and any message
        ' box. Returning True keeps Dialogs from replacing the result with OK.
        Using d As New Dialogs(Function(f)
                                   f.DialogResult = DialogResult.Yes
                                   Return True
                               End Function)
            frm.btnLoadFile.PerformClick()
            Application.DoEvents()
            ' The list is returned from inside Using; Dispose only stops the timer and leaves
            ' inUse, so the collected texts stay for the caller.
            Return d.Seen
        End Using
    End Function

    ''' <summary>
    ''' Writes into the temp folder under a fixed name and replaces any earlier file of that name.
    ''' The counts tests depend on the name, since the import matches files by it.
    ''' </summary>
    Private Shared Function MakeFile(ByVal name As String, ByVal ParamArray lines() As String) As String
        Dim p As String = Path.Combine(Path.GetTempPath(), name)
        File.WriteAllLines(p, lines)
        Return p
    End Function

    ''' <summary>The calculations read the user's saved reporting options; none saved means no cohort limits or filters.</summary>
    Private Shared Sub ClearOptions(ByVal instance As String, ByVal userID As Integer)
        ' One command holds both statements; @p0 is bound once and used by both.
        Db.Execute(instance, "DELETE FROM ReportingOptions WHERE UserID = @p0; DELETE FROM ReportingOptionRanges WHERE UserID = @p0", userID)
    End Sub

    <Fact>
    Public Sub WiaExtractIsLoadedCheckedAddedAndCalculated()
        ' The options are cleared first, so the 18 participants and the metric below are computed
        ' with no cohort limits or filters.
        ClearOptions("WIADB Instance", 1)
        Dim frm As frmImport = OpenImport("wiauser", "wia2026")
        Assert.Equal("WIA Extract File", frm.rbImportExtract.Text)
        Dim seen As List(Of String) = Load(frm, False, Path.Combine(Samples, "wia_extract.csv"))
        ' The confirmation is the only box a clean load shows; any error message would add a
        ' second entry.
        Assert.Equal({"Confirm: Have the Reporting Options been set?"}, seen)
        ' Items(1) is the second line of the message list, where the completion line is expected.
        Assert.StartsWith("DONE. File( wia_extract.csv) processed.", CStr(frm.lbMessages.Items(1)))
        Assert.Equal(18, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM WIAParticipant WHERE UserID = @p0", 1)))
        ' Every performance outcome group of the sample has participants, and the metrics follow.
        Assert.Equal(0, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM WIAPerfGroupDef d WHERE NOT EXISTS (SELECT 1 FROM WIAPerfGroup g WHERE g.GroupID = d.GroupID AND g.UserID = @p0)", 1)))
        ' The Result for funding stream DW and measure EER is expected to be 50 from the sample
        ' data.
        Assert.Equal(50, CInt(Db.Execute("WIADB Instance", "SELECT Result FROM WIAMetric WHERE UserID = @p0 AND FundingStreamAbbrv = @p1 AND MeasureAbbrv = @p2", 1, "DW", "EER")))
    End Sub

    <Fact>
    Public Sub WiaTableOImportFillsTableOPerLocalArea()
        ClearOptions("WIADB Instance", 1)
        Dim frm As frmImport = OpenImport("wiauser", "wia2026", "Table O Import")
        ' The counts option is hidden when the form is opened through Table O Import.
        Assert.False(frm.rbImportCounts.Visible)
        Load(frm, False, Path.Combine(Samples, "wia_tableo_extract.csv"))
        Assert.StartsWith("DONE.", CStr(frm.lbMessages.Items(1)))
        ' One row per WIB, with the participants served (O1-O4: Adult, DW, OY, YY) and actual levels (e.g. O14, adult EER).
        Assert.Equal(14, CInt(Db.Execute("WIADB Instance", "SELECT SUM(O1 + O2 + O3 + O4) FROM TableO WHERE UserID = @p0 AND LocalAreaName IN (@p1, @p2)", 1, "North WIB", "South WIB")))
        ' Both rows need O14 and the ETA number filled, so each area's actual levels and assigned
        ' number were read.
        Assert.Equal(2, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM TableO WHERE UserID = @p0 AND O14 IS NOT NULL AND ETAAssignedNumber IS NOT NULL", 1)))
    End Sub

    <Fact>
    Public Sub LxExtractIsLoadedCheckedAddedAndCalculated()
        ClearOptions("LXDB Instance", 2)
        ' With file type "9002 A-D" saved, the extract option reads "LX Extract File"; the 9002E
        ' test saves a different type and expects a different label.
        Dim frm As frmImport = OpenImport("lxuser", "lx2026", fileType:="9002 A-D")
        Assert.Equal("LX Extract File", frm.rbImportExtract.Text)
        Load(frm, False, Path.Combine(Samples, "lx_extract.csv"))
        Assert.StartsWith("DONE. File( lx_extract.csv) processed.", CStr(frm.lbMessages.Items(1)))
        ' The sample yields 6 participants in 5 distinct groups, and exactly one Vet EER metric
        ' with result 50.
        Assert.Equal(6, CInt(Db.Execute("LXDB Instance", "SELECT COUNT(*) FROM LXParticipant WHERE UserID = @p0", 2)))
        Assert.Equal(5, CInt(Db.Execute("LXDB Instance", "SELECT COUNT(DISTINCT GroupID) FROM LXPerfGroup WHERE UserID = @p0", 2)))
        Assert.Equal(1, CInt(Db.Execute("LXDB Instance", "SELECT COUNT(*) FROM LXMetric WHERE UserID = @p0 AND CategoryAbbrv = @p1 AND MeasureAbbrv = @p2 AND Result = @p3", 2, "Vet", "EER", 50)))
    End Sub

    <Fact>
    Public Sub Lx9002EImportAndItsSourceTable()
        ClearOptions("LXDB Instance", 2)
        Dim frm As frmImport = OpenImport("lxuser", "lx2026", fileType:="9002 E")
        Assert.Equal("LX 9002E Extract File", frm.rbImportExtract.Text)
        Load(frm, False, Path.Combine(Samples, "LX_9002E_extract.csv"))
        Assert.StartsWith("DONE.", CStr(frm.lbMessages.Items(1)))
        ' The EMPSRV numerator of 3 comes from the 9002E sample.
        Assert.Equal(3, CInt(Db.Execute("LXDB Instance", "SELECT Numerator FROM LXMetric WHERE UserID = @p0 AND MeasureAbbrv = @p1", 2, "EMPSRV")))

        Dim main As frmMain = CType(frm.MdiParent, frmMain)
        Using d As New Dialogs()
            ' The first child of the Import node opens the 9002E source table; the Dialogs block
            ' asserts that opening it raised no box.
            main.tvMain.SelectedNode = main.tvMain.Nodes(0).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Import").Nodes(0)
            Application.DoEvents()
            Assert.Empty(d.Seen)
        End Using
        Dim src As frmLX9002SourceTable = CType(main.ActiveMdiChild, frmLX9002SourceTable)
        ' The grid is bound to a DataSet whose first table holds the imported employer rows.
        Dim rows As DataRowCollection = CType(src.dgLX9002ESourceTable.DataSource, DataSet).Tables(0).Rows
        ' The IDs are compared in order, so the table must list E001, E002 and E003 in that
        ' sequence.
        Assert.Equal({"E001", "E002", "E003"}, rows.Cast(Of DataRow).Select(Function(r) CStr(r("EmployerID"))))
    End Sub

    <Fact>
    Public Sub CountsFilesAreMatchedByNameLoadedAndAdded()
        Dim frm As frmImport = OpenImport("wiauser", "wia2026")
        ' The file names decide the layout, so the two files land under the different layout IDs
        ' checked below. The first file has a header line; the second has none.
        Load(frm, True, MakeFile("WIA_9091_t.csv", "ItemCode,ReportedValue", "A-EER,12", "A-ERR,7"), MakeFile("WIA_9090_t.csv", "Q-EER,3"))
        ' 19 is 12 + 7, the two data rows of WIA_9091_t.csv, so its header line adds nothing.
        Assert.Equal(19, CInt(Db.Execute("WIADB Instance", "SELECT SUM(ReportedValue) FROM WIARVCounts WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1", 1, 602)))
        ' 3 is the single row of WIA_9090_t.csv.
        Assert.Equal(3, CInt(Db.Execute("WIADB Instance", "SELECT SUM(ReportedValue) FROM WIARVCounts WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1", 1, 603)))
    End Sub

    <Fact>
    Public Sub UnmatchedCountsFileIsSkipped()
        Dim frm As frmImport = OpenImport("lxuser", "lx2026", fileType:="9002 A-D")
        ' This name matches no layout. It is added first, so its skip message comes right after
        ' the confirmation.
        Dim unknown As String = MakeFile("lx_unknown_t.csv", "X,1")
        Dim seen As List(Of String) = Load(frm, True, unknown, MakeFile("LX_9002B_t.csv", "B-Vets,4"), MakeFile("lx_9002c_t.csv", "C-Vets,5"))
        ' seen(0) is the reporting options question and seen(1) is the skip box. Its caption
        ' prefix, added by Dialogs.TextOf, is cut off at the first ": ".
        Assert.Equal("Either file is named wrong or wrong type of file. Please check the file. Skipping the upload for the file (" & unknown & ")", seen(1).Substring(seen(1).IndexOf(": ") + 2))
        ' 4 comes from LX_9002B_t.csv alone, which shows that the files after the skipped one
        ' still load.
        Assert.Equal(4, CInt(Db.Execute("LXDB Instance", "SELECT SUM(ReportedValue) FROM LXRVCounts WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1", 2, 614)))
        ' A name in lower case is matched too.
        Assert.Equal(5, CInt(Db.Execute("LXDB Instance", "SELECT SUM(ReportedValue) FROM LXRVCounts WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1", 2, 615)))
    End Sub

    <Fact>
    Public Sub FileWithErrorsStopsWithItsReasonsRecordedAndNothingAdded()
        ' The count is taken before the load, so the check after it can show that the failed file
        ' added no participants.
        Dim before As Integer = CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM WIAParticipant WHERE UserID = @p0", 1))
        Dim frm As frmImport = OpenImport("wiauser", "wia2026")
        ' Row 1 is well formed. Row 2 has a bad identifier, an unknown funding stream and an exit
        ' date before its participation date. Row 3 has month 13 and no exit date.
        Load(frm, False, MakeFile("wia_bad_t.csv",
            "123456789,Adult,1970-01-01,North WIB,Office,Smith,,,2005-09-01,2006-03-01,0,1,0,0,0,0,100,0,0,0,0",
            "12AB,XX,1970-01-01,North WIB,Office,Smith,,,2005-09-01,2004-03-01,0,1,0,0,0,0,100,0,0,0,0",
            "123456788,Adult,1970-01-01,North WIB,Office,Smith,,,2005-13-02,,0,1,0,0,0,0,100,0,0,0,0"))
        ' Once the errors pass the threshold, the load stops after the error check.
        Assert.Equal("Error Check complete. The number of errors exceeded the threshold. Processing Stopped.", frm.lbMessages.Items(1))
        Assert.Equal(before, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM WIAParticipant WHERE UserID = @p0", 1)))
        ' All three errors of observation 2 are recorded as type Error under layout 601, one for
        ' each named column.
        Assert.Equal(3, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM ImportErrors WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1 AND ObsNumber = @p2 AND ErrorType = @p3 AND ColumnName IN (@p4, @p5, @p6)", 1, 601, 2, "Error", "IndividualIdentifier", "FundingStreamAbbrv", "ExitDate")))
        ' A day that does not exist is a bad date like any other.
        Assert.Equal("2005-13-02: Date missing or not a date (yyyy-mm-dd or mm/dd/yyyy)", Db.Execute("WIADB Instance", "SELECT CONCAT(ColumnValue, ': ', ErrorMessage) FROM ImportErrors WHERE UserID = @p0 AND FileRecordLayoutTypeID = @p1 AND ObsNumber = @p2 AND ColumnName = @p3", 1, 601, 3, "ParticipationDate"))

        ' The file put right and loaded again in the same form is added.
        ClearOptions("WIADB Instance", 1)
        ' The bad file is the only entry, so removing it empties the list before the sample is
        ' added and only the sample loads.
        frm.lbFiles.SelectedIndex = 0
        frm.btnRemove.PerformClick()
        ' Loading again on the same form shows that a stopped load leaves the form usable.
        Load(frm, False, Path.Combine(Samples, "wia_extract.csv"))
        Assert.StartsWith("DONE. File( wia_extract.csv) processed.", CStr(frm.lbMessages.Items(1)))
    End Sub

End Class

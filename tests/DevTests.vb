Imports System.IO
Imports System.Reflection
Imports MileVex
Imports ZalleTia

''' <summary>
''' DEV: sample draws (LX and WIA), the LX and WIA worksheets, worksheet export, sub-sample export
''' and import. Each test makes its own sampled participant (an ID no import gives out) and removes
''' it afterwards.
''' </summary>
Public Class DevTests

    ''' <summary>
    ''' seq starts from the clock ticks modulo 100000000 and is advanced only through
    ''' Interlocked.Increment, so concurrent tests get distinct ids. 2000000000 plus at most
    ''' 100000000 stays below Int32.MaxValue, which is 2147483647.
    ''' </summary>
    Private Shared seq As Integer = CInt(DateTime.Now.Ticks Mod 100000000)

    ''' <summary>A sampled participant of the user's whole elements reported as "&lt;ColumnName&gt;-&lt;id&gt;".</summary>
    Private Shared Function AddSampled(ByVal instance As String, ByVal userID As Integer, ByVal fs As String) As Integer
        ' For example, if seq holds 12345678, the increment makes it 12345679 and the id is
        ' 2012345679.
        Dim id As Integer = 2000000000 + Threading.Interlocked.Increment(seq)
        ' One batch adds the sample row and, for every DEVElement column, a DEVRow whose value is
        ' the column name, a hyphen and the id, such as "DateOfBirth-2012345679". Many assertions
        ' below look for exactly these values.
        Db.Execute(instance, "INSERT INTO DEVSample (ParticipantID, UserID, FundingStreamAbbrv) VALUES (@p0, @p1, @p2);" &
                             "INSERT INTO DEVRow (ParticipantID, colID, ReportedValue) SELECT @p0, colID, CONCAT(ColumnName, '-', @p0) FROM DEVElement", id, userID, fs)
        Return id
    End Function

    Private Shared Sub RemoveSampled(ByVal instance As String, ByVal id As Integer)
        ' DEVRow rows are deleted before the DEVSample row. An id that was never added simply
        ' deletes nothing, so cleanup in Finally cannot fail on it.
        Db.Execute(instance, "DELETE FROM DEVRow WHERE ParticipantID = @p0; DELETE FROM DEVSample WHERE ParticipantID = @p0", id)
    End Sub

    ''' <summary>Clicks the participant's row in a worksheet's sample list (brought into view first).</summary>
    Private Shared Sub ClickRow(ByVal grid As DataGrid, ByVal id As Integer)
        ' The grid's data source must be a DataSet whose first table has a ParticipantID column.
        ' First throws if the id is not in the list.
        Dim rows As DataRowCollection = CType(grid.DataSource, DataSet).Tables(0).Rows
        grid.CurrentRowIndex = rows.IndexOf(rows.Cast(Of DataRow).First(Function(r) CInt(r("ParticipantID")) = id))
        ' GetCellBounds gives the client rectangle of the current row's first cell. The mouse-up
        ' below is placed 2 pixels inside its top-left corner so it lands on that row.
        Dim cell As Rectangle = grid.GetCellBounds(grid.CurrentRowIndex, 0)
        ' OnMouseUp is protected, so it is called by reflection. This raises the grid's MouseUp at
        ' that point as a real click would, and the worksheet reacts by opening the row.
        GetType(DataGrid).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0)})
        ' DoEvents lets queued work from the handlers finish before the test reads the form.
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a check box, which turns it over and raises Click.</summary>
    Private Shared Sub Click(ByVal box As CheckBox)
        ' OnClick is protected and is invoked by reflection. With AutoCheck on, it turns Checked
        ' over and raises Click, so the form's handlers run as for a user's click.
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub LXSampleIsDrawnAfterConfirmingAndARedrawAsksFirst()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        ' A participant of user 2 is inserted so that the draw has at least one participant to
        ' choose from. LAST_INSERT_ID gives its key for cleanup.
        Dim id As Integer = CInt(Db.Execute("LXDB Instance", "INSERT INTO LXParticipant (UserID, ObsNumber, IndividualIdentifier, ParticipationDate) VALUES (@p0, @p1, @p2, @p3); SELECT LAST_INSERT_ID()", 2, 1, "999000001", "2006-01-01"))
        Try
            Session.Open(main, "DEV Worksheet")
            ' The lambda captures reply, so assigning it later changes how the same Dialogs
            ' answers: OK for the first draw and Cancel for the redraw.
            Dim reply As DialogResult = DialogResult.OK
            Using d As New Dialogs(Function(f)
                                       f.DialogResult = reply
                                       Return True
                                   End Function)
                ' FindMenu takes the menu texts as a path, top level first.
                FindMenu(main, {"DEV &Sample", "&Draw DEV Sample"}).PerformClick()
                Assert.EndsWith(": DEV Sample has been drawn.", d.Seen.Last)
                ' The drawn ids are kept as one ordered string, so the redraw check can compare
                ' the whole sample at once.
                Dim drawn As Object = Db.Execute("LXDB Instance", "SELECT GROUP_CONCAT(ParticipantID ORDER BY ParticipantID) FROM DEVSample WHERE UserID = @p0", 2)
                ' The sample holds 1 to 25 participants. The left join finds no sample row of user
                ' 2 without a matching participant of user 2, so every sampled id is one of the
                ' user's own.
                Assert.InRange(CInt(Db.Execute("LXDB Instance", "SELECT COUNT(*) FROM DEVSample WHERE UserID = @p0", 2)), 1, 25)
                Assert.Equal(0, CInt(Db.Execute("LXDB Instance", "SELECT COUNT(*) FROM DEVSample s LEFT JOIN LXParticipant p ON p.ParticipantID = s.ParticipantID AND p.UserID = @p0 WHERE s.UserID = @p0 AND p.ParticipantID IS NULL", 2)))

                reply = DialogResult.Cancel
                d.Seen.Clear()
                FindMenu(main, {"DEV &Sample", "&Draw DEV Sample"}).PerformClick()
                ' With Cancel, the confirmation is the only dialog shown, and the sample string is
                ' unchanged, so nothing was redrawn.
                Assert.Equal({"Confirm: DEV Sampling. Previous sample will be overwritten. Are you sure?"}, d.Seen.ToArray)
                Assert.Equal(drawn, Db.Execute("LXDB Instance", "SELECT GROUP_CONCAT(ParticipantID ORDER BY ParticipantID) FROM DEVSample WHERE UserID = @p0", 2))
            End Using
        Finally
            Db.Execute("LXDB Instance", "DELETE FROM LXParticipant WHERE ParticipantID = @p0", id)
            RemoveSampled("LXDB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WIASampleIsDrawnPerFundingStreamByThePSUOfTheMenu()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        ' The participant gets funding stream YY and a known office name. This lets the Office PSU
        ' draw be checked by the office value stored for it in DEVRow.
        Dim id As Integer = CInt(Db.Execute("WIADB Instance", "INSERT INTO WIAParticipant (UserID, ObsNumber, IndividualIdentifier, FundingStreamAbbrv, OfficeName, ParticipationDate) VALUES (@p0, @p1, @p2, @p3, @p4, @p5); SELECT LAST_INSERT_ID()", 1, 1, "999000002", "YY", "DevTest Office", "2006-01-01"))
        Try
            Using d As New Dialogs()
                ' Opening by this menu path starts the draw. Its dialogs are recorded in order:
                ' the confirmation first, then the summary.
                Session.Open(main, "DEV", {"DEV &Sample", "Office PSU"})
                Assert.StartsWith("Confirm: WIA DEV Basic (OFFICE PSU) Sampling", d.Seen(0))
                Dim total As Integer = CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM DEVSample WHERE UserID = @p0", 1))
                Assert.Contains("WIA DEV basic sample drawn by Office: ", d.Seen(1))
                ' The summary ends with the total drawn in parentheses, which must equal the
                ' number of DEVSample rows for user 1.
                Assert.Contains("(" & total & " in all)", d.Seen(1))
            End Using
            ' The grouped subquery counts funding streams with more than 25 sampled participants,
            ' and there must be none. The draw is capped per stream, not overall.
            Assert.Equal(0, CInt(Db.Execute("WIADB Instance", "SELECT COUNT(*) FROM (SELECT FundingStreamAbbrv FROM DEVSample WHERE UserID = @p0 GROUP BY FundingStreamAbbrv HAVING COUNT(*) > @p1) x", 1, 25)))
            Assert.Equal("Office", Db.Execute("WIADB Instance", "SELECT DISTINCT PSUType FROM DEVSample WHERE UserID = @p0", 1))
            ' The participant's DEVRow for colID 4 holds the office name given at insert.
            Assert.Equal("DevTest Office", Db.Execute("WIADB Instance", "SELECT ReportedValue FROM DEVRow WHERE colID = @p0 AND ParticipantID = @p1", 4, id))
        Finally
            Db.Execute("WIADB Instance", "DELETE FROM WIAParticipant WHERE ParticipantID = @p0", id)
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Users of their own, with nothing drawn: each worksheet opens from its node or menu with an
    ''' empty list, no record and a sample of 0, and the program raises no error.
    ''' </summary>
    <Fact>
    Public Sub WorksheetsOpenOnAnEmptySample()
        Dim errors As New List(Of Exception)
        ' Errors raised on the UI thread go to Application.ThreadException instead of escaping.
        ' Collecting them lets the test assert that none occurred.
        Dim handler As New Threading.ThreadExceptionEventHandler(Sub(s, e) errors.Add(e.Exception))
        AddHandler Application.ThreadException, handler
        Try
            ' Two new users, one per application, with ids 1150 and 1151, so neither has any
            ' sample drawn.
            Session.AddUser(1150, "emptydevLX", "LX")
            Session.AddUser(1151, "emptydevWIA", "WIA")
            For Each user As String In {"emptydevLX", "emptydevWIA"}
                Dim main As frmMain = Session.LogOn(user, "x")
                ' The main window is active, as when the user clicks the node or menu.
                main.Activate()
                ' The LX user opens the worksheet by its node name, and the WIA user by its menu
                ' path. Both must show an empty row number and a total of "0".
                Dim frm As Form = If(user = "emptydevLX", Session.Open(main, "DEV Worksheet"), Session.Open(main, "DEV", {"DEV &Worksheets", "&NEG Worksheet"}))
                Assert.True(frm.Visible)
                Assert.Equal({"", "0"}, {frm.Controls.Find("txtRowNum", True)(0).Text, frm.Controls.Find("lblTotRecords", True)(0).Text})
                Assert.Empty(errors)
                main.Dispose()
            Next
        Finally
            ' The handler is removed in Finally so that errors from later tests are not collected
            ' into this list.
            RemoveHandler Application.ThreadException, handler
        End Try
    End Sub

    <Fact>
    Public Sub LXWorksheetSavesAnswersAndShowsThemOnRevisit()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        ' An LX sample row needs no funding stream, so an empty string is passed.
        Dim id As Integer = AddSampled("LXDB Instance", 2, "")
        Try
            Using New Dialogs()
                Dim frm As frmDEVWorkSheet = CType(Session.Open(main, "DEV Worksheet"), frmDEVWorkSheet)
                ' The validated count is kept from before, so after this record is validated the
                ' count must rise by exactly one.
                Dim validated As Integer = CInt(frm.lblRowsValidated.Text)
                Assert.Equal({True, False}, {frm.Panel1.Visible, frm.pnlDetail.Visible})
                ' Clicking the row swaps the panels, so the list hides and the detail shows.
                ClickRow(frm.dgDEVParticipants, id)
                Assert.Equal({False, True}, {frm.Panel1.Visible, frm.pnlDetail.Visible})
                ' The detail fields show the values AddSampled made, such as "OBSNumber-" plus the
                ' id.
                Assert.Equal("OBSNumber-" & id, frm.txtOBS.Text)
                Assert.Equal({"DateOfBirth", "DateOfBirth-" & id}, {frm.Label1.Text, frm.TextBox1.Text})
                Assert.Equal("WagesQ3", frm.Label13.Text)
                Assert.False(frm.Label14.Visible)

                ' Only the first two boxes are answered, with index 1 and index 2, which read back
                ' as "Pass" and "Fail". With the rest empty, Save leaves the record unvalidated.
                frm.ComboBox1.SelectedIndex = 1
                frm.ComboBox2.SelectedIndex = 2
                frm.txtRecordComments.Text = "seen the case file"
                frm.btnSave.PerformClick()
                Assert.Equal("", frm.lblValidated.Text)

                ' Exit returns to the list, and clicking the row again reloads the answers from
                ' the database, so the assertion checks what was saved.
                frm.btnExit.PerformClick()
                ClickRow(frm.dgDEVParticipants, id)
                Assert.Equal({"Pass", "Fail", "", "seen the case file"}, {frm.ComboBox1.Text, frm.ComboBox2.Text, frm.ComboBox3.Text, frm.txtRecordComments.Text})

                ' Enumerable.Range(3, 11) yields 3 through 13, so every box from ComboBox3 to
                ' ComboBox13 gets index 1. With every box answered, Save validates the record.
                For Each n As Integer In Enumerable.Range(3, 11)
                    CType(frm.Controls.Find("ComboBox" & n, True)(0), ComboBox).SelectedIndex = 1
                Next
                frm.btnSave.PerformClick()
                Assert.Equal("Record Validated", frm.lblValidated.Text)
                frm.btnExit.PerformClick()
                Assert.Equal(validated + 1, CInt(frm.lblRowsValidated.Text))
                ' The stored indicator is compared through ToString, so the check holds whatever
                ' numeric type the column comes back as.
                Assert.Equal("0", Db.Execute("LXDB Instance", "SELECT DEVIndicator FROM DEVRow WHERE colID = @p0 AND ParticipantID = @p1", 12, id).ToString)
            End Using
        Finally
            RemoveSampled("LXDB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WorksheetNavigationStopsAtTheEnds()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Dim id As Integer = AddSampled("LXDB Instance", 2, "")
        ' Two records at least, so that Prev from the last one moves.
        Dim other As Integer = AddSampled("LXDB Instance", 2, "")
        Try
            Using New Dialogs()
                Dim frm As frmDEVWorkSheet = CType(Session.Open(main, "DEV Worksheet"), frmDEVWorkSheet)
                ' total is kept as text, such as "5". The position box then reads "1 of 5" at the
                ' first record and "5 of 5" at the last.
                Dim total As String = frm.lblTotRecords.Text
                ClickRow(frm.dgDEVParticipants, id)
                ' Prev at the first record leaves the position at 1, and Next at the last leaves
                ' it at the total. Prev from the last then moves by one, for example to "4 of 5".
                frm.btnFirst.PerformClick()
                frm.btnPrev.PerformClick()
                Assert.Equal("1 of " & total, frm.txtRowNum.Text)
                frm.btnLast.PerformClick()
                frm.btnNext.PerformClick()
                Assert.Equal(total & " of " & total, frm.txtRowNum.Text)
                frm.btnPrev.PerformClick()
                Assert.Equal(CInt(total) - 1 & " of " & total, frm.txtRowNum.Text)
            End Using
        Finally
            RemoveSampled("LXDB Instance", other)
            RemoveSampled("LXDB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub PrintShowsTheParticipantsWorksheet()
        Dim main As frmMain = Session.LogOn("lxuser", "lx2026")
        Dim id As Integer = AddSampled("LXDB Instance", 2, "")
        Dim shown As DataTable = Nothing
        Try
            Dim frm As frmDEVWorkSheet = CType(Session.Open(main, "DEV Worksheet"), frmDEVWorkSheet)
            Using New Dialogs(Function(f)
                                  Dim print As frmPrintDEV = TryCast(f, frmPrintDEV)
                                  ' Only the print form is acted on: the table behind the first
                                  ' DataGridView in its viewer is captured. False is returned for
                                  ' every form.
                                  If print IsNot Nothing Then shown = CType(print.crvDEV.Controls.OfType(Of DataGridView).First.DataSource, DataTable)
                                  Return False
                              End Function)
                ClickRow(frm.dgDEVParticipants, id)
                frm.btnPrint.PerformClick()
            End Using
            ' The captured table is named for the participant. Its DateOfBirth row holds the
            ' element name, the AddSampled value and an empty third column.
            Assert.Equal("DEV Worksheet - Participant " & id, shown.TableName)
            Assert.Equal({"DateOfBirth", "DateOfBirth-" & id, ""}, shown.Select("[Data Element] = 'DateOfBirth'")(0).ItemArray)
        Finally
            RemoveSampled("LXDB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WIAWorksheetExceptionLocksTheElementsAndIsStoredWithTheRecord()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        ' Funding stream NEG puts the participant in the NEG worksheet's list.
        Dim id As Integer = AddSampled("WIADB Instance", 1, "NEG")
        Try
            Using New Dialogs()
                Dim frm As frmWIADEVWorkSheet = CType(Session.Open(main, "DEV", {"DEV &Worksheets", "&NEG Worksheet"}), frmWIADEVWorkSheet)
                Assert.Equal("NEG DEV Worksheet", frm.lblHeading.Text)
                ClickRow(frm.dgDEVParticipants, id)
                ' The SSN box shows the IndividualIdentifier value from AddSampled.
                Assert.Equal("IndividualIdentifier-" & id, frm.txtSSN.Text)
                Assert.True(frm.TabPage1.Enabled)

                ' Checking the locate exception disables the element tab and leaves TabPage8
                ' enabled. Save then validates the record without any element answers.
                Click(frm.chkBxLocate)
                Assert.False(frm.TabPage1.Enabled)
                Assert.True(frm.TabPage8.Enabled)
                frm.btnSave.PerformClick()
                Assert.Equal("Record Validated", frm.lblValidated.Text)

                ' Exit and a fresh click reload the record. Only the locate box is stored as
                ' checked, the elements stay locked, and unchecking the box unlocks them.
                frm.btnExit.PerformClick()
                ClickRow(frm.dgDEVParticipants, id)
                Assert.Equal({True, False, False, False}, {frm.chkBxLocate.Checked, frm.chkBxSSN.Checked, frm.ChkBxInvRec.Checked, frm.ChkBxMsngRec.Checked})
                Assert.False(frm.TabPage2.Enabled)
                Click(frm.chkBxLocate)
                Assert.False(frm.chkBxLocate.Checked)
                Assert.True(frm.TabPage2.Enabled)
            End Using
        Finally
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WIAWriteXMLWritesTheWorksheetToTheXMLFolder()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Dim id As Integer = AddSampled("WIADB Instance", 1, "OY")
        ' The path is the user configuration's XML folder plus the stream's file name. It is
        ' deleted first, so loading it afterwards proves this run wrote it.
        Dim file As String = New clsUserConfig().XMLFilePath & "OYDEVWorksheet.xml"
        Try
            IO.File.Delete(file)
            Using d As New Dialogs()
                Dim frm As frmWIADEVWorkSheet = CType(Session.Open(main, "DEV", {"DEV &Worksheets", "&Older Youth Worksheet"}), frmWIADEVWorkSheet)
                ClickRow(frm.dgDEVParticipants, id)
                frm.btnWriteXML.PerformClick()
                ' The last message names the file that was written.
                Assert.Contains(file, d.Seen.Last)
            End Using
            Dim xml As New Xml.XmlDocument
            xml.Load(file)
            ' The XPath selects this participant by ParticipantID, so other participants in the
            ' same file do not affect the check.
            Assert.Equal("WIBName-" & id, xml.SelectSingleNode("/DEVWorksheet/Participant[ParticipantID='" & id & "']/WIBName_Value").InnerText)
        Finally
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExportWorksheetWritesTheStreamsRowsWithTheirAnswers()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Dim id As Integer = AddSampled("WIADB Instance", 1, "DW")
        Try
            ' This participant's indicator becomes 1 for colID 11 and 0 for colID 12, since IF
            ' picks @p2 for 11 and @p3 otherwise. The export shows these as P and F and leaves
            ' unset indicators empty.
            Db.Execute("WIADB Instance", "UPDATE DEVRow SET DEVIndicator = IF(colID = @p0, @p2, @p3) WHERE colID IN (@p0, @p1) AND ParticipantID = @p4", 11, 12, 1, 0, id)
            ' The WIBName value holds a comma and double quotes, so reading it back checks that
            ' the export quotes such fields.
            Db.Execute("WIADB Instance", "UPDATE DEVRow r JOIN DEVElement e ON e.colID = r.colID SET r.ReportedValue = @p1 WHERE e.ColumnName = 'WIBName' AND r.ParticipantID = @p0", id, "North, ""East""")
            Dim dir As String = New clsUserConfig().DestinationDir & "DEVWorksheetExport/"
            Dim before As Integer = If(Directory.Exists(dir), Directory.GetFiles(dir, "DW*.txt").Length, 0)
            Using New Dialogs()
                Dim frm As frmExportWorksheet = CType(Session.Open(main, "Export Worksheet"), frmExportWorksheet)
                frm.rbDW.Checked = True
                frm.btnExport.PerformClick()
                Assert.Equal("Data exported", frm.lblMessage.Text)
            End Using
            Dim lines As New List(Of String())
            ' The newest DW file by write time is parsed with comma delimiters and quoted fields,
            ' so the value with a comma and doubled quotes comes back whole.
            Using csv As New FileIO.TextFieldParser(Directory.GetFiles(dir, "DW*.txt").OrderBy(Function(f) IO.File.GetLastWriteTime(f)).Last) With {.HasFieldsEnclosedInQuotes = True}
                csv.SetDelimiters(",")
                While Not csv.EndOfData
                    lines.Add(csv.ReadFields())
                End While
            End Using
            Dim header As List(Of String) = lines(0).ToList
            ' The participant's line is found by its id in the first field and must have as many
            ' fields as the header, so no value was split apart.
            Dim row() As String = lines.First(Function(l) l(0) = id.ToString)
            Assert.Equal(header.Count, row.Length)
            Assert.Equal("North, ""East""", row(header.IndexOf("WIBName_Value")))
            Assert.Equal({"P", "F", ""}, {row(header.IndexOf("DateOfBirth_DEVIndicator")), row(header.IndexOf("ParticipationDate_DEVIndicator")), row(header.IndexOf("ExitDate_DEVIndicator"))})
            Assert.Equal("WagesQ1-" & id, row(header.IndexOf("WagesQ1_Value")))
        Finally
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExportSubSampleWritesTheChosenSubSampleOrSaysThereIsNone()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        Dim id As Integer = AddSampled("WIADB Instance", 1, "NEG")
        ' GetTempFileName makes an empty file, which the export overwrites. Finally deletes it.
        Dim file As String = Path.GetTempFileName
        Try
            Using d As New Dialogs()
                Dim frm As frmExportSubSample = CType(Session.Open(main, "Export Sub-Sample"), frmExportSubSample)
                ' The combo boxes hold clsMessage items, picked by their Message text. The WIB
                ' list offers the participant's WIBName value from AddSampled.
                frm.cbFundingStream.SelectedItem = frm.cbFundingStream.Items.Cast(Of clsMessage).First(Function(m) m.Message = "National Emergency Grant")
                frm.cbWIB.SelectedItem = frm.cbWIB.Items.Cast(Of clsMessage).First(Function(m) m.Message = "WIBName-" & id)
                frm.txtFileName.Text = file
                frm.btnExport.PerformClick()
                Assert.EndsWith(": Export Completed.", d.Seen.Last)
                Dim xml As New Xml.XmlDocument
                xml.Load(file)
                ' Exactly one participant is written, with its DateOfBirth element and no WagesQ1
                ' element.
                Assert.Equal(1, xml.SelectNodes("/SubSample/Participant").Count)
                Assert.Equal("DateOfBirth-" & id, xml.SelectSingleNode("//Element[@ColumnName='DateOfBirth']/@ReportedValue").Value)
                Assert.Null(xml.SelectSingleNode("//Element[@ColumnName='WagesQ1']"))

                ' An office with id 99 that has no sample is added and chosen. The same export
                ' then finds nothing and says so.
                frm.cbOffice.Items.Add(New clsMessage(99, "No Such Office"))
                frm.cbOffice.SelectedIndex = frm.cbOffice.Items.Count - 1
                frm.btnExport.PerformClick()
                Assert.EndsWith(": No records to export as no Sub-Sample was drawn.", d.Seen.Last)
            End Using
        Finally
            IO.File.Delete(file)
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ImportSubSampleStoresAValidFileAndRefusesAMalformedOne()
        Dim main As frmMain = Session.LogOn("wiauser", "wia2026")
        ' The id is built like seq's ids but without advancing seq. id + 1, used below, also stays
        ' within Int32.
        Dim id As Integer = 2000000000 + CInt(DateTime.Now.Ticks Mod 100000000)
        Dim file As String = Path.GetTempFileName
        Try
            ' The file gives one participant with two elements. &amp; in the comment must come
            ' back as "&", and WrongSSN and the DateOfBirth indicator must be stored as 1.
            IO.File.WriteAllText(file, "<SubSample UserID=""1""><Participant ParticipantID=""" & id & """ FundingStreamAbbrv=""Adult"" PSUType=""WIB"" PSUName=""North"" IsValidated=""0"" WrongSSN=""1"" UnableToLocate=""0"" InvalidRecord=""0"" MissingRecord=""0"" Comment=""from &amp; back"">" &
                                   "<Element colID=""3"" ColumnName=""WIBName"" ReportedValue=""North"" DEVIndicator=""-1""/><Element colID=""11"" ColumnName=""DateOfBirth"" ReportedValue=""1970-01-02"" DEVIndicator=""1""/></Participant></SubSample>")
            Using d As New Dialogs()
                Dim frm As frmImportSubSample = CType(Session.Open(main, "Import Sub-Sample"), frmImportSubSample)
                frm.txtFileName.Text = file
                ' The button is enabled directly, because PerformClick does nothing on a disabled
                ' button.
                frm.btnImport.Enabled = True
                frm.btnImport.PerformClick()
                Assert.Equal("Sub-Sample XML.: Import Completed.", d.Seen.Last)
                Assert.Equal("from & back|1", Db.Execute("WIADB Instance", "SELECT CONCAT(Comment, '|', WrongSSN) FROM DEVSample WHERE ParticipantID = @p0", id))
                Assert.Equal("1970-01-02|1", Db.Execute("WIADB Instance", "SELECT CONCAT(ReportedValue, '|', DEVIndicator) FROM DEVRow WHERE colID = @p0 AND ParticipantID = @p1", 11, id))

                ' The second file ends inside an unclosed Participant element, so it is not
                ' well-formed. Its id + 1 is refused, and cleanup needs only id.
                IO.File.WriteAllText(file, "<SubSample UserID=""1""><Participant ParticipantID=""" & id + 1 & """>")
                frm.btnImport.PerformClick()
                Assert.Equal("Sub-Sample XML.: Import failed: the file is not a well-formed sub-sample XML file.", d.Seen.Last)
            End Using
        Finally
            IO.File.Delete(file)
            RemoveSampled("WIADB Instance", id)
            main.Dispose()
        End Try
    End Sub

End Class

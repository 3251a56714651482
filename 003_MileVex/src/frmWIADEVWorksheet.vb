' Runs the worksheet for one funding stream's DEV sample. On load it picks the stream from the
' saved menu item name, fills the participant grid and shows the validation counts. The navigation
' buttons and grid clicks all go through displayRow, which loads one participant's record by its
' 1-based grid position. intCurrRow holds that position, is 0 while no record is shown, and guards
' Save and Print, while intTotalRows bounds it. The exception check boxes call setExceptions to
' lock the element tabs, and Write XML exports the stream's rows through clsXMLToDT to a file.
Partial Public Class frmWIADEVWorkSheet
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox51 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox52 As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtOfficeName As System.Windows.Forms.TextBox
    Friend WithEvents tcElements As System.Windows.Forms.TabControl
    Friend WithEvents ComboBox61 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox62 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox63 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox64 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDetail As System.Windows.Forms.Panel
    Friend WithEvents ComboBox65 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox66 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox67 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox68 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox69 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox70 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox71 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox72 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox73 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox74 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox75 As System.Windows.Forms.ComboBox
    Friend WithEvents txtWIBName As System.Windows.Forms.TextBox
    Friend WithEvents lblRepVal1 As System.Windows.Forms.Label
    Friend WithEvents lblValInd1 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem1 As System.Windows.Forms.Label
    Friend WithEvents lblValInd4 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal4 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem4 As System.Windows.Forms.Label
    Friend WithEvents lblValInd3 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal3 As System.Windows.Forms.Label
    Friend WithEvents lblOfficeName As System.Windows.Forms.Label
    Friend WithEvents lblDataElem3 As System.Windows.Forms.Label
    Friend WithEvents lblRepVal5 As System.Windows.Forms.Label
    Friend WithEvents lblDataElem5 As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents txtRowNum As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents lblWIBName As System.Windows.Forms.Label
    Friend WithEvents Label1_ID As System.Windows.Forms.Label
    Friend WithEvents Label2_ID As System.Windows.Forms.Label
    Friend WithEvents Label3_ID As System.Windows.Forms.Label
    Friend WithEvents Label4_ID As System.Windows.Forms.Label
    Friend WithEvents Label8_ID As System.Windows.Forms.Label
    Friend WithEvents Label7_ID As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents Label6_ID As System.Windows.Forms.Label
    Friend WithEvents Label5_ID As System.Windows.Forms.Label
    Friend WithEvents Label15_ID As System.Windows.Forms.Label
    Friend WithEvents Label14_ID As System.Windows.Forms.Label
    Friend WithEvents Label13_ID As System.Windows.Forms.Label
    Friend WithEvents Label12_ID As System.Windows.Forms.Label
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents Label11_ID As System.Windows.Forms.Label
    Friend WithEvents Label10_ID As System.Windows.Forms.Label
    Friend WithEvents Label9_ID As System.Windows.Forms.Label
    Friend WithEvents txtOBS As System.Windows.Forms.TextBox
    Friend WithEvents lblOBS As System.Windows.Forms.Label
    Friend WithEvents dgDEVParticipants As System.Windows.Forms.DataGrid
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label51_ID As System.Windows.Forms.Label
    Friend WithEvents Label52_ID As System.Windows.Forms.Label
    Friend WithEvents Label75_ID As System.Windows.Forms.Label
    Friend WithEvents Label74_ID As System.Windows.Forms.Label
    Friend WithEvents Label73_ID As System.Windows.Forms.Label
    Friend WithEvents Label72_ID As System.Windows.Forms.Label
    Friend WithEvents Label71_ID As System.Windows.Forms.Label
    Friend WithEvents Label70_ID As System.Windows.Forms.Label
    Friend WithEvents Label69_ID As System.Windows.Forms.Label
    Friend WithEvents Label68_ID As System.Windows.Forms.Label
    Friend WithEvents Label67_ID As System.Windows.Forms.Label
    Friend WithEvents Label66_ID As System.Windows.Forms.Label
    Friend WithEvents Label65_ID As System.Windows.Forms.Label
    Friend WithEvents Label64_ID As System.Windows.Forms.Label
    Friend WithEvents Label63_ID As System.Windows.Forms.Label
    Friend WithEvents Label62_ID As System.Windows.Forms.Label
    Friend WithEvents Label61_ID As System.Windows.Forms.Label
    Friend WithEvents lblParticipantID As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblIsValidated As System.Windows.Forms.Label
    Friend WithEvents btnRefCounts As System.Windows.Forms.Button
    Friend WithEvents dgFailCounts As System.Windows.Forms.DataGrid
    Friend WithEvents lblValidated As System.Windows.Forms.Label
    Friend WithEvents lblNumSample As System.Windows.Forms.Label
    Friend WithEvents lbl25Rows As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSave As System.Windows.Forms.Button

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The settings folder and file name are joined as strFileDir &amp; strFileName, with no
    ''' separator added, every time the user variables are deserialized, so the folder setting must
    ''' carry its own trailing separator.
    ''' </summary>
    Private strFileDir As String
    Private strFileName As String
    ''' <summary>
    ''' The three per-page counts sum to this total: 30 + 30 + 15 = 75.
    ''' </summary>
    Private Const TOTAL_ELEMENTS As Integer = 75
    Private Const NUM_OF_ELEMENTS_PAGE1 As Integer = 30
    Private Const NUM_OF_ELEMENTS_PAGE2 As Integer = 30
    Private Const NUM_OF_ELEMENTS_PAGE3 As Integer = 15
    ''' <summary>
    ''' The 1-based grid row of the record on show. 0 means no record has been opened since the
    ''' sample was loaded, and Save and Print then do nothing.
    ''' </summary>
    Private intCurrRow As Integer
    ''' <summary>
    ''' The row count of the sample as last loaded. displayRow rejects any row above it, so it must
    ''' be reset whenever the grid is rebound.
    ''' </summary>
    Private intTotalRows As Integer
    ''' <summary>
    ''' Read from the CommandTimeout app setting on load; CInt throws if that setting is missing or
    ''' not numeric, and the load's handler then reports it.
    ''' </summary>
    Private intCommandTimeout As Integer
    Private strFSAbbrv As String
    Private IsValidate As Boolean
    Private strXMLFileName As String
    ''' <summary>
    ''' Passed unchanged to clsXMLToDT.Summary when the XML is written.
    ''' </summary>
    Private isSummary As Boolean
    Private currTP As System.Windows.Forms.TabPage
    Private blnExit As Boolean
    Private buttonPress As Boolean
    Private sortColName As String

    ''' <summary>
    ''' The funding streams a worksheet menu item can name (compared upper-cased, without its
    ''' mnemonic) and their abbreviations.
    ''' </summary>
    Private Shared ReadOnly FSNames() As String = {"Adult", "Dislocated Worker", "NEG", "Older Youth", "Younger Youth"}
    ''' <summary>
    ''' Paired with FSNames by index, so both arrays must keep the same length and order; entry i of
    ''' one is the abbreviation of entry i of the other.
    ''' </summary>
    Private Shared ReadOnly FSAbbrvs() As String = {"Adult", "DW", "NEG", "OY", "YY"}

    ''' <summary>
    ''' Lists the user's DEV sample of the funding stream in the grid and shows the counts. The
    ''' stream comes from the worksheet menu item that opened the form (saved as MIName; Adult when
    ''' it names none), read once. Refresh Sample runs it again.
    ''' </summary>
    Private Sub frmWIADEVWorkSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            strFileDir = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir")
            strFileName = System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName")
            intCommandTimeout = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
            ' The user variables are deserialized afresh from the settings file in each method
            ' that needs them rather than kept in a field.
            Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            ' strFSAbbrv is Nothing only on the first load, so a later Refresh Sample keeps the
            ' stream already chosen.
            If strFSAbbrv Is Nothing Then
                strFSAbbrv = "Adult"
                lblHeading.Text = "Adult DEV Worksheet"
                For i As Integer = 0 To FSNames.Length - 1
                    ' Convert.ToString turns a Nothing MIName into an empty string, which matches
                    ' no name and leaves Adult. The loop has no Exit For, so when several names
                    ' match, the last one wins. For example, "&Dislocated Worker" becomes
                    ' "DISLOCATED WORKER" and selects DW.
                    If Convert.ToString(objUV.MIName).Replace("&", "").ToUpper.IndexOf(FSNames(i).ToUpper) >= 0 Then
                        strFSAbbrv = FSAbbrvs(i)
                        lblHeading.Text = FSNames(i) & " DEV Worksheet"
                    End If
                Next
            End If

            ' Stored procedure parameters are passed as alternating name and value arguments after
            ' the procedure name.
            Dim objDS As DataSet = clsDEVWorksheet.getDEVDataSet("spWIAGetDEVParticipants", "@psFundingStreamAbbrv", strFSAbbrv, "@pnUserID", objUV.UserID)
            intTotalRows = objDS.Tables(0).Rows.Count
            ' No row is current after a (re)load, which disables Save and Print until a
            ' participant is opened.
            intCurrRow = 0
            clsDEVWorksheet.bindGrid(dgDEVParticipants, objDS, 0)
            populateValidationCounts()
            clsDEVWorksheet.showRecord(Me, Nothing)
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error loading the DEV sample.")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the participant at grid row rowNum (1-based) with its elements, answers, comment and
    ''' exceptions (spWIAGetDEVRows); a row outside the sample leaves the current one shown.
    ''' </summary>
    Private Sub displayRow(ByVal rowNum As Integer)
        Try
            If rowNum < 1 OrElse rowNum > intTotalRows Then Exit Sub
            Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            ' The grid's table is indexed 0-based, so row 5 in the grid is Rows(4). This relies on
            ' the grid being bound to a DataSet, as the load does.
            Dim intPartID As Integer = CInt(CType(dgDEVParticipants.DataSource, DataSet).Tables(0).Rows(rowNum - 1)("ParticipantID"))
            Dim objDS As DataSet = clsDEVWorksheet.getDEVDataSet("spWIAGetDEVRows", "@psFundingStreamAbbrv", strFSAbbrv, _
                                                                 "@pnParticipantID", intPartID, "@pnUserID", objUV.UserID)
            ' Leaving before the selection or intCurrRow changes keeps the previous record and its
            ' highlight on show when no data comes back.
            If objDS Is Nothing Then Exit Sub
            ' Clears the old highlight first so that only the newly shown row stays selected in
            ' the grid.
            dgDEVParticipants.UnSelect(dgDEVParticipants.CurrentRowIndex)
            dgDEVParticipants.Select(rowNum - 1)
            intCurrRow = rowNum
            ' Shows the position as, for example, "3 of 12" for the third of twelve sampled
            ' participants.
            txtRowNum.Text = rowNum & " of " & intTotalRows
            clsDEVWorksheet.showRecord(Me, clsDEVWorksheet.getNewDS(objDS))
            ' Re-run after the record is shown so that the tabs' enabled state follows the
            ' exception boxes as loaded for this participant.
            setExceptions()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error getting selected row.")
        End Try
    End Sub

    Private Sub populateValidationCounts()
        Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
        clsDEVWorksheet.showCounts(Me, clsDEVWorksheet.getDEVDataSet("spWIAGetDEVValidationCounts", "@psFundingStreamAbbrv", strFSAbbrv, "@pnUserID", objUV.UserID))
    End Sub

    ''' <summary>
    ''' A record with an exception (wrong SSN, unable to locate, invalid or missing record) is
    ''' settled by it: its elements cannot be passed or failed until every exception is cleared.
    ''' The comments stay open.
    ''' </summary>
    Private Sub setExceptions()
        ' blnOpen is True only when none of the four exception boxes is checked. With Wrong SSN
        ' checked alone it is False, and the element tabs are disabled.
        Dim blnOpen As Boolean = Not (chkBxSSN.Checked OrElse chkBxLocate.Checked OrElse ChkBxInvRec.Checked OrElse ChkBxMsngRec.Checked)
        For Each tp As TabPage In tcElements.TabPages
            ' Contains also finds controls nested deeper in the page, so the page holding the
            ' comments box is never touched and keeps whatever Enabled state it already has.
            If Not tp.Contains(txtRecordComments) Then tp.Enabled = blnOpen
        Next
    End Sub

    ''' <summary>
    ''' Each of the four exception boxes re-runs setExceptions so that the tabs lock or unlock as
    ''' soon as the box changes.
    ''' </summary>
    Private Sub chkBxSSN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBxSSN.CheckedChanged
        setExceptions()
    End Sub

    Private Sub chkBxLocate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBxLocate.Click
        setExceptions()
    End Sub

    Private Sub ChkBxInvRec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxInvRec.Click
        setExceptions()
    End Sub

    Private Sub ChkBxMsngRec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkBxMsngRec.Click
        setExceptions()
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        displayRow(1)
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' At row 1 this asks for row 0, which displayRow rejects, so Previous does nothing on the
        ' first record or before any record is open.
        displayRow(intCurrRow - 1)
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' With no record open (intCurrRow 0) this opens row 1. On the last row it asks for
        ' intTotalRows + 1, which is rejected.
        displayRow(intCurrRow + 1)
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' With an empty sample this passes 0, which displayRow rejects.
        displayRow(intTotalRows)
    End Sub

    ''' <summary>A click on a participant's row in the sample list shows the participant's record.</summary>
    Private Sub dgDEVParticipants_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgDEVParticipants.MouseUp
        Dim hti As DataGrid.HitTestInfo = dgDEVParticipants.HitTest(e.X, e.Y)
        ' HitTest rows are 0-based, so a click on the top row opens row 1. Clicks on column
        ' headers or empty grid space are ignored.
        If hti.Type = DataGrid.HitTestType.Cell OrElse hti.Type = DataGrid.HitTestType.RowHeader Then displayRow(hti.Row + 1)
    End Sub

    ''' <summary>Leaves the record for the sample list, with its counts brought up to date.</summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' intCurrRow is left unchanged here, so Next or Save after Exit still act on the last
            ' participant opened.
            clsDEVWorksheet.showRecord(Me, Nothing)
            populateValidationCounts()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error refreshing the counts.")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the shown participant's answers, comment and exceptions, then shows the record and
    ''' counts again as stored, and its validated state in the grid.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Without an opened record there is nothing to save.
            If intCurrRow = 0 Then Exit Sub
            clsDEVWorksheet.saveRecord(Me, clsSerialize.deSerializeUserVariables(strFileDir & strFileName))
            ' Reloads the participant from the database so that the form shows what was stored,
            ' not what was typed.
            displayRow(intCurrRow)
            ' Copies the validated state, as the label reads after the reload, into the grid's own
            ' row so the grid shows it without a requery of the sample.
            CType(dgDEVParticipants.DataSource, DataSet).Tables(0).Rows(intCurrRow - 1)("IsValidated") = lblIsValidated.Text
            populateValidationCounts()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error saving the record.")
        End Try
    End Sub

    Private Sub btnRefCounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefCounts.Click
        Try
            ' Only the counts are requeried; the grid and the shown record stay as they are.
            populateValidationCounts()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error refreshing the counts.")
        End Try
    End Sub

    Private Sub btnRefreshSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshSample.Click
        ' Re-running the load rebinds the grid and sets intCurrRow back to 0, so the open record
        ' has to be chosen again. The stream stays the same because strFSAbbrv is already set.
        frmWIADEVWorkSheet_Load(Nothing, Nothing)
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Try
            ' Printing needs a participant on show, since its ID comes from the form's label.
            If intCurrRow = 0 Then Exit Sub
            Dim objPrintDEV As New frmPrintDEV
            ' CType throws if the label text is not a whole number; that error is caught and
            ' reported below.
            objPrintDEV.intPartID = CType(lblParticipantID.Text, Integer)
            objPrintDEV.strFSAbbrv = strFSAbbrv
            objPrintDEV.ShowDialog()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error printing the record.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the funding stream's worksheet, one row per participant as clsXMLToDT reshapes
    ''' it, to &lt;stream&gt;DEVWorksheet.xml in the settings' XML folder.
    ''' </summary>
    Private Sub btnWriteXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWriteXML.Click
        Try
            Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(strFileDir & strFileName)
            ' Passes 0 as the participant ID to the same procedure that displayRow calls for one
            ' participant. The rows returned are what clsXMLToDT reshapes.
            Dim objDS As DataSet = clsDEVWorksheet.getDEVDataSet("spWIAGetDEVRows", "@psFundingStreamAbbrv", strFSAbbrv, _
                                                                 "@pnParticipantID", 0, "@pnUserID", objUV.UserID)
            Dim objXMLToDT As New clsXMLToDT
            objXMLToDT.DevDT = objDS.Tables(0)
            objXMLToDT.Summary = isSummary
            ' setDataTable must run after DevDT and Summary are set and before DT is read.
            objXMLToDT.setDataTable()
            Dim dtXML As DataTable = CType(objXMLToDT.DT, DataTable)
            ' DataSet.GetXml writes the dataset name as the root element and each table row as an
            ' element named after its table. Here that gives a DEVWorksheet root with one
            ' Participant element per row.
            dtXML.TableName = "Participant"
            Dim dsXML As New DataSet("DEVWorksheet")
            dsXML.Tables.Add(dtXML)

            Dim objUserConfig As New clsUserConfig
            ' For the Dislocated Worker stream this gives "DWDEVWorksheet.xml".
            strXMLFileName = strFSAbbrv & "DEVWorksheet.xml"
            ' CreateDirectory does nothing if the folder already exists, so the write works on
            ' first use and after.
            IO.Directory.CreateDirectory(objUserConfig.XMLFilePath)
            ' The XML text, folder and file name must all be set before writeXMLFile is called.
            objXMLToDT.XMLString = dsXML.GetXml
            objXMLToDT.FilePath = objUserConfig.XMLFilePath
            objXMLToDT.FileName = strXMLFileName
            objXMLToDT.writeXMLFile()
            ' The shown path joins folder and file name directly, matching how FilePath and
            ' FileName are passed separately above.
            MsgBox("The " & lblHeading.Text & " has been written to " & objUserConfig.XMLFilePath & strXMLFileName & ".", MsgBoxStyle.Information, "Write XML")
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.GENERAL_ERROR, "Error writing the worksheet XML.")
        End Try
    End Sub

End Class

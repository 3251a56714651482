Imports Microsoft.Practices.EnterpriseLibrary.Data

''' <summary>
''' What the two DEV worksheets (frmDEVWorkSheet for LX, frmWIADEVWorkSheet for WIA) share: the
''' worksheet rows of a participant (the columns clsXMLToDT reshapes), shown in the forms'
''' numbered controls (LabelN the element, TextBoxN its reported value, ComboBoxN the answer,
''' LabelN_ID its colID, LabelN_seq its sequence number) and saved from them. Controls are found by
''' name, so a form without one (LX has no exception boxes) just skips it.
''' </summary>
Public Class clsDEVWorksheet

    ''' <summary>
    ''' Elements shown at the worksheet's head, each in its text box, and not passed or failed
    ''' (clsXMLToDT keeps their indicators out of the XML).
    ''' </summary>
    Private Shared ReadOnly HeaderFields() As String = {"OBSNumber", "IndividualIdentifier", "WIBName", "OfficeName", "CaseManager", "UserField1", "UserField2"}
    Private Shared ReadOnly HeaderBoxes() As String = {"txtOBS", "txtSSN", "txtWIBName", "txtOfficeName", "txtCaseManager", "txtUserField1", "txtUserField2"}
    ''' <summary>The exception flags, in the order the save procedures take them, and their check boxes (WIA only).</summary>
    Private Shared ReadOnly ExceptionFields() As String = {"WrongSSN", "UnableToLocate", "InvalidRecord", "MissingRecord"}
    Private Shared ReadOnly ExceptionBoxes() As String = {"chkBxSSN", "chkBxLocate", "ChkBxInvRec", "ChkBxMsngRec"}
    ''' <summary>ComboBoxN's items; DEVIndicator -1 (not answered) shows the blank one.</summary>
    Private Shared ReadOnly Answers() As String = {"", "Pass", "Fail"}

    ''' <summary>
    ''' Runs a procedure of the user's database ("&lt;ApplicationAbbrv&gt;DB Instance") with the
    ''' given parameter names and values, in pairs, and returns its result sets. On an error the
    ''' handler's message shows and Nothing is returned.
    ''' </summary>
    Public Shared Function getDEVDataSet(ByVal strSP As String, ByVal ParamArray nameValues() As Object) As DataSet
        Dim objDS As DataSet
        Dim objUV As UserVariables = clsSerialize.deSerializeUserVariables(System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileDir") & System.Configuration.ConfigurationSettings.AppSettings("UserSettingsFileName"))
        Dim db As Database = DatabaseFactory.CreateDatabase(objUV.ApplicationAbbrv & "DB Instance")
        Dim cmdWrapper As DBCommandWrapper = db.GetStoredProcCommandWrapper(strSP)
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            If TypeOf nameValues(i + 1) Is String Then
                cmdWrapper.AddInParameter(CStr(nameValues(i)), DbType.String, nameValues(i + 1))
            Else
                cmdWrapper.AddInParameter(CStr(nameValues(i)), DbType.Int32, nameValues(i + 1))
            End If
        Next
        cmdWrapper.CommandTimeout = CInt(System.Configuration.ConfigurationSettings.AppSettings("CommandTimeout"))
        Try
            objDS = db.ExecuteDataSet(cmdWrapper)
            cmdWrapper.Dispose()
        Catch exp As Exception
            clsExceptionHandler.HandleError(exp, clsEvent.EventImportance.Critical, clsEvent.EventID.STOREDPROCEDURE_EXECUTION_ERROR, "Error executing the stored procedure: " & strSP)
        End Try
        If Not cmdWrapper.Command.Connection Is Nothing Then
            cmdWrapper.Command.Connection.Close()
        End If
        Return objDS
    End Function

    ''' <summary>
    ''' Splits a participant's worksheet rows: table 0 is the participant's one row as clsXMLToDT
    ''' reshapes it (ParticipantID, IsValidated, Comment, the exception flags, &lt;element&gt;_Value
    ''' ...), table 1 the rows of the elements to validate, in sequence order.
    ''' </summary>
    Public Shared Function getNewDS(ByVal objDS As DataSet) As DataSet
        Dim objXMLToDT As New clsXMLToDT
        Dim objNewDS As New DataSet
        objXMLToDT.DevDT = objDS.Tables(0)
        objXMLToDT.setDataTable()
        objNewDS.Tables.Add(CType(objXMLToDT.DT, DataTable))
        Dim dtElements As DataTable = objDS.Tables(0).Clone
        For Each objRow As DataRow In objDS.Tables(0).Select("", "SequenceNumber")
            If Array.IndexOf(HeaderFields, CStr(objRow("ColumnName"))) < 0 Then dtElements.ImportRow(objRow)
        Next
        objNewDS.Tables.Add(dtElements)
        Return objNewDS
    End Function

    ''' <summary>
    ''' Shows a record from getNewDS on the worksheet: the head fields, comment, exception boxes,
    ''' validated state and the elements; slots past the last element are hidden. The record
    ''' (pnlDetail) and the sample list (Panel1) lie on each other: a record hides the list, and
    ''' Nothing clears the record and shows the list.
    ''' </summary>
    Public Shared Sub showRecord(ByVal frm As Form, ByVal objNewDS As DataSet)
        findControl(frm, "pnlDetail").Visible = Not objNewDS Is Nothing
        findControl(frm, "Panel1").Visible = objNewDS Is Nothing
        Dim objRow As DataRow
        If Not objNewDS Is Nothing AndAlso objNewDS.Tables(0).Rows.Count > 0 Then objRow = objNewDS.Tables(0).Rows(0)
        For i As Integer = 0 To HeaderFields.Length - 1
            setText(frm, HeaderBoxes(i), getValue(objRow, HeaderFields(i) & "_Value"))
        Next
        For i As Integer = 0 To ExceptionFields.Length - 1
            Dim chk As CheckBox = CType(findControl(frm, ExceptionBoxes(i)), CheckBox)
            If Not chk Is Nothing Then chk.Checked = getValue(objRow, ExceptionFields(i)) = "1"
        Next
        setText(frm, "txtRecordComments", getValue(objRow, "Comment"))
        setText(frm, "lblParticipantID", getValue(objRow, "ParticipantID"))
        setText(frm, "lblIsValidated", getValue(objRow, "IsValidated"))
        setText(frm, "lblValidated", IIf(getValue(objRow, "IsValidated") = "1", "Record Validated", ""))

        Dim dtElements As DataTable
        If objRow Is Nothing Then dtElements = New DataTable Else dtElements = objNewDS.Tables(1)
        Dim n As Integer = 1
        Dim cbo As ComboBox = CType(findControl(frm, "ComboBox1"), ComboBox)
        Do While Not cbo Is Nothing
            If cbo.Items.Count = 0 Then cbo.Items.AddRange(Answers)
            Dim blnShow As Boolean = n <= dtElements.Rows.Count
            findControl(frm, "Label" & n).Visible = blnShow
            findControl(frm, "TextBox" & n).Visible = blnShow
            cbo.Visible = blnShow
            findControl(frm, "Label" & n & "_seq").Visible = False
            If blnShow Then
                Dim objElem As DataRow = dtElements.Rows(n - 1)
                setText(frm, "Label" & n, CStr(objElem("ColumnName")))
                setText(frm, "TextBox" & n, getValue(objElem, "ReportedValue"))
                setText(frm, "Label" & n & "_ID", getValue(objElem, "colID"))
                setText(frm, "Label" & n & "_seq", getValue(objElem, "SequenceNumber"))
                cbo.SelectedIndex = Array.IndexOf(New String() {"-1", "1", "0"}, getValue(objElem, "DEVIndicator"))
            Else
                setText(frm, "Label" & n & "_ID", "")
            End If
            n += 1
            cbo = CType(findControl(frm, "ComboBox" & n), ComboBox)
        Loop
    End Sub

    ''' <summary>
    ''' Saves the shown record: each element's answer, then the comment and exception flags
    ''' (sp&lt;ApplicationAbbrv&gt;SaveDEVIndicator, sp&lt;ApplicationAbbrv&gt;SaveDEVParticipant).
    ''' </summary>
    Public Shared Sub saveRecord(ByVal frm As Form, ByVal objUV As UserVariables)
        Dim intPartID As Integer = CInt(findControl(frm, "lblParticipantID").Text)
        Dim n As Integer = 1
        Dim lblID As Control = findControl(frm, "Label1_ID")
        Do While Not lblID Is Nothing AndAlso lblID.Text <> ""
            ' No choice or the blank item (-1, 0) saves -1, Pass (1) saves 1, Fail (2) saves 0.
            Dim intAnswer As Integer = CType(findControl(frm, "ComboBox" & n), ComboBox).SelectedIndex
            getDEVDataSet("sp" & objUV.ApplicationAbbrv & "SaveDEVIndicator", "@pnParticipantID", intPartID, _
                          "@pncolID", CInt(lblID.Text), "@pnDEVIndicator", New Integer() {-1, -1, 1, 0}(intAnswer + 1))
            n += 1
            lblID = findControl(frm, "Label" & n & "_ID")
        Loop
        Dim flags(ExceptionBoxes.Length - 1) As Integer
        For i As Integer = 0 To ExceptionBoxes.Length - 1
            Dim chk As CheckBox = CType(findControl(frm, ExceptionBoxes(i)), CheckBox)
            If Not chk Is Nothing AndAlso chk.Checked Then flags(i) = 1
        Next
        Dim txtComment As Control = findControl(frm, "txtRecordComments")
        getDEVDataSet("sp" & objUV.ApplicationAbbrv & "SaveDEVParticipant", "@pnParticipantID", intPartID, _
                      "@pnUserID", objUV.UserID, "@psComment", IIf(txtComment Is Nothing, "", txtComment.Text), _
                      "@pbWrongSSN", flags(0), "@pbUnableToLocate", flags(1), "@pbInvalidRecord", flags(2), _
                      "@pbMissingRecord", flags(3))
    End Sub

    ''' <summary>
    ''' Shows sp...GetDEVValidationCounts' results: the sample size, the records validated, and each
    ''' element's passes and fails in dgFailCounts.
    ''' </summary>
    Public Shared Sub showCounts(ByVal frm As Form, ByVal objDS As DataSet)
        Dim objRow As DataRow = objDS.Tables(0).Rows(0)
        setText(frm, "lblTotRecords", getValue(objRow, "SampleCount"))
        setText(frm, "lblRowsValidated", getValue(objRow, "ValidatedCount"))
        setText(frm, "lbl25Rows", "of " & getValue(objRow, "SampleCount") & " Records Validated")
        bindGrid(CType(findControl(frm, "dgFailCounts"), DataGrid), objDS, 1)
    End Sub

    ''' <summary>
    ''' Binds a worksheet grid to table intTable of objDS. An empty grid has no row to select, so it
    ''' cannot be selected until its table has rows.
    ''' </summary>
    Public Shared Sub bindGrid(ByVal grid As DataGrid, ByVal objDS As DataSet, ByVal intTable As Integer)
        grid.SetDataBinding(objDS, objDS.Tables(intTable).TableName)
        grid.Enabled = objDS.Tables(intTable).Rows.Count > 0
    End Sub

    Private Shared Function findControl(ByVal frm As Form, ByVal strName As String) As Control
        Dim found() As Control = frm.Controls.Find(strName, True)
        If found.Length = 0 Then Return Nothing
        Return found(0)
    End Function

    Private Shared Sub setText(ByVal frm As Form, ByVal strName As String, ByVal strText As String)
        Dim ctl As Control = findControl(frm, strName)
        If Not ctl Is Nothing Then ctl.Text = strText
    End Sub

    ''' <summary>A column's value as text; "" for DBNull, a missing column or no row.</summary>
    Private Shared Function getValue(ByVal objRow As DataRow, ByVal strColumn As String) As String
        If objRow Is Nothing OrElse Not objRow.Table.Columns.Contains(strColumn) OrElse objRow.IsNull(strColumn) Then Return ""
        Return Convert.ToString(objRow(strColumn))
    End Function

End Class

''' <summary>
''' Pivots a long-format table, with one row per participant per column name, into a wide DataTable
''' holding one row per participant, and writes a supplied XML string to a file. Callers set DevDT
''' first, plus Summary for setDataTable. They then call setDataTable or setExportSummaryDataTable,
''' which rebuild DT from scratch, and read DT afterwards. Both builders make two passes over the
''' input: the first adds a set of columns for every distinct ColumnName, and the second fills rows,
''' starting a new one whenever ParticipantID changes. setDataTable keeps ID, correctability,
''' sequence and indicator columns, many of them Hidden. The export variant keeps only the values
''' and, for some names, a P/F indicator. XMLString, FilePath and FileName feed writeXMLFile
''' separately.
''' </summary>
Public Class clsXMLToDT


#Region " Class Member Declarations "
       Private strFileName As String
       Private strFilePath As String
       ''' <summary>
       ''' Replaced by a new table on each builder call, so a DT reference taken earlier still
       ''' points at the previous result.
       ''' </summary>
       Private pvtDT As DataTable
       Private pvtXMLStr As String
       ''' <summary>
       ''' Rows need ColumnName, ParticipantID, ReportedValue, DEVIndicator, IsValidated, WrongSSN,
       ''' UnableToLocate, InvalidRecord and MissingRecord. setDataTable also reads Comment, colID,
       ''' IsCorrectable and SequenceNumber. A missing column throws inside the builder.
       ''' </summary>
       Private pvtDEVDT As DataTable
       ''' <summary>
       ''' Read only by setDataTable. True maps DEVIndicator 1/0 to P/F there, and False copies the
       ''' raw value.
       ''' </summary>
       Private pvtIsSummary As Boolean
#End Region

#Region " Public Properties "
       Public Property FileName() As String
           Get
               Return strFileName
           End Get
           Set(ByVal Value As String)
               strFileName = Value
           End Set
       End Property

       Public Property FilePath() As String
           Get
               Return strFilePath
           End Get
           Set(ByVal Value As String)
               strFilePath = Value
           End Set
       End Property

       Public ReadOnly Property DT()
           Get
               Return pvtDT
           End Get
       End Property

       Public WriteOnly Property XMLString()
           Set(ByVal Value)
               pvtXMLStr = Value
           End Set
       End Property

       Public WriteOnly Property DevDT() As DataTable
           Set(ByVal Value As DataTable)
               pvtDEVDT = Value
           End Set
       End Property

       Public WriteOnly Property Summary() As Boolean
           Set(ByVal Value As Boolean)
               pvtIsSummary = Value
           End Set
       End Property

#End Region
#Region " Public Methods "
       'public method to set the Data Table
       Public Sub setDataTable()
           Dim dtcol As DataColumn
           Dim intPartID As Integer
           Dim dsData As DataSet
           Dim dtData As DataTable
           Dim blnFirst As Boolean
           Dim dtrow, drdata As DataRow
           Dim intParticipantID As Integer
           Dim strColumnName As String

           Try

               dsData = New DataSet
               dtData = New DataTable
               pvtDT = New DataTable


               ' With no input rows, DT stays a new table with no columns and no rows.
               If Not pvtDEVDT Is Nothing AndAlso pvtDEVDT.Rows.Count > 0 Then
                   ' 5. Add a ParticipantID and the columns to the datatable.
                   pvtDT.Columns.Add("ParticipantID", Type.GetType("System.Int32"))
                   pvtDT.Columns.Add("IsValidated")

                   ' 6. Loop through each DataRow and add the following fields:
                   If Not pvtDT.Columns.Contains("Comment") Then
                       dtcol = New DataColumn("Comment")
                       ' Hidden columns remain usable in code but are left out when the DataTable
                       ' is written as XML, for example by GetXml or WriteXml.
                       dtcol.ColumnMapping = MappingType.Hidden
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("WrongSSN") Then
                       dtcol = New DataColumn("WrongSSN")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("UnableToLocate") Then
                       dtcol = New DataColumn("UnableToLocate")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("InvalidRecord") Then
                       dtcol = New DataColumn("InvalidRecord")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("MissingRecord") Then
                       dtcol = New DataColumn("MissingRecord")
                       pvtDT.Columns.Add(dtcol)
                   End If

                   For Each drdata In pvtDEVDT.Rows
                       strColumnName = drdata("ColumnName")
                       ' Each ColumnName repeats once per participant, so these Contains checks
                       ' stop a second Add of the same name, which would throw
                       ' DuplicateNameException. For example, 3 participants with 4 names each
                       ' give 4 groups of five columns, not 12.
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_Value") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_Value")
                           pvtDT.Columns.Add(dtcol)
                       End If
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_ID") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_ID")
                           dtcol.ColumnMapping = MappingType.Hidden
                           pvtDT.Columns.Add(dtcol)
                       End If
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_IsCorrectable") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_IsCorrectable")
                           dtcol.ColumnMapping = MappingType.Hidden
                           pvtDT.Columns.Add(dtcol)
                       End If
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_DEVIndicator") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_DEVIndicator")
                           ' The Not around the chain hides the indicator when the name contains
                           ' any of the listed texts. "CaseManagerName" contains "CaseManager" and
                           ' is hidden, while a name containing none of them stays visible.
                           ' IndexOf matches substrings and is case-sensitive.
                           If Not ((strColumnName.IndexOf("OBSNumber") = -1) And _
                           (strColumnName.IndexOf("WIBName") = -1) And _
                           (strColumnName.IndexOf("OfficeName") = -1) And _
                           (strColumnName.IndexOf("CaseManager") = -1) And _
                           (strColumnName.IndexOf("UserField1") = -1) And _
                           (strColumnName.IndexOf("UserField2") = -1) And _
                           (strColumnName.IndexOf("Comment") = -1) And _
                           (strColumnName.IndexOf("IndividualIdentifier") = -1)) Then
                               dtcol.ColumnMapping = MappingType.Hidden
                           End If
                           pvtDT.Columns.Add(dtcol)
                       End If
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_SequenceNumber") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_SequenceNumber")
                           dtcol.ColumnMapping = MappingType.Hidden
                           pvtDT.Columns.Add(dtcol)
                       End If
                   Next

                   ' blnFirst lets the first group start a row without adding one, because no
                   ' finished row exists yet.
                   blnFirst = True

                   For Each drdata In pvtDEVDT.Rows
                       strColumnName = drdata("ColumnName")
                       intParticipantID = drdata("ParticipantID")

                       ' Input rows must be grouped by ParticipantID, because any change closes
                       ' the current row. Input ordered 5, 7, 5 gives three output rows, two of
                       ' them for participant 5. intPartID starts at 0, so the first row needs a
                       ' nonzero ParticipantID for a row to be started.
                       If intParticipantID <> intPartID Then
                           intPartID = intParticipantID
                           If blnFirst Then
                               dtrow = pvtDT.NewRow
                               blnFirst = False
                           Else
                               ' The previous participant's row is added only now, once all of its
                               ' column values have been filled.
                               pvtDT.Rows.Add(dtrow)
                               dtrow = pvtDT.NewRow
                           End If

                           ' These participant-level fields come from the first input row of each
                           ' group, and later rows in the group do not overwrite them.
                           dtrow("ParticipantID") = intParticipantID
                           dtrow("IsValidated") = drdata("IsValidated")
                           dtrow("Comment") = drdata("Comment")
                           dtrow("WrongSSN") = drdata("WrongSSN")
                           dtrow("UnableToLocate") = drdata("UnableToLocate")
                           dtrow("InvalidRecord") = drdata("InvalidRecord")
                           dtrow("MissingRecord") = drdata("MissingRecord")

                       End If

                       'Receiving SSA code has changed
                       dtrow(drdata("ColumnName") + "_Value") = drdata("ReportedValue")
                       dtrow(drdata("ColumnName") + "_ID") = drdata("colID")
                       dtrow(drdata("ColumnName") + "_IsCorrectable") = drdata("IsCorrectable")
                       ' With Summary set, DEVIndicator 1 gives "P", 0 gives "F" and any other
                       ' number gives DBNull. Without it, the stored value is copied unchanged.
                       If pvtIsSummary Then
                           dtrow(drdata("ColumnName") + "_DEVIndicator") = IIf(drdata("DEVIndicator") = 1, "P", IIf(drdata("DEVIndicator") = 0, "F", DBNull.Value))
                       Else
                           dtrow(drdata("ColumnName") + "_DEVIndicator") = drdata("DEVIndicator")
                       End If

                       dtrow(drdata("ColumnName") + "_SequenceNumber") = drdata("SequenceNumber")

                   Next

                   ' The loop ends with the last participant's row still pending, so it is added
                   ' here. dtrow is Nothing only if no group was started.
                   If Not dtrow Is Nothing Then
                       pvtDT.Rows.Add(dtrow)
                   End If
               End If
           Catch excError As Exception
               ' Errors are shown in a message box and not rethrown, so DT may hold only the
               ' columns and rows built before the failure.
               MsgBox(excError.Message)
           End Try
       End Sub

       'public method to set the Data Table
       Public Sub setExportSummaryDataTable()
           Dim dtcol As DataColumn
           Dim intPartID As Integer
           Dim dsData As DataSet
           Dim dtData As DataTable
           Dim blnFirst As Boolean
           Dim dtrow, drdata As DataRow
           Dim intParticipantID As Integer
           Dim strColumnName As String

           Try
               dsData = New DataSet
               dtData = New DataTable
               ' Same two-pass pivot as setDataTable, but without the Comment, ID, correctability
               ' and sequence columns. The Summary flag is ignored, and indicators are always
               ' mapped to P/F.
               pvtDT = New DataTable

               If Not pvtDEVDT Is Nothing AndAlso pvtDEVDT.Rows.Count > 0 Then
                   ' 5. Add a ParticipantID and the columns to the datatable.
                   pvtDT.Columns.Add("ParticipantID")
                   pvtDT.Columns.Add("IsValidated")

                   ' 6. Loop through each DataRow and add the following fields:
                   If Not pvtDT.Columns.Contains("WrongSSN") Then
                       dtcol = New DataColumn("WrongSSN")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("UnableToLocate") Then
                       dtcol = New DataColumn("UnableToLocate")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("InvalidRecord") Then
                       dtcol = New DataColumn("InvalidRecord")
                       pvtDT.Columns.Add(dtcol)
                   End If
                   If Not pvtDT.Columns.Contains("MissingRecord") Then
                       dtcol = New DataColumn("MissingRecord")
                       pvtDT.Columns.Add(dtcol)
                   End If

                   For Each drdata In pvtDEVDT.Rows
                       strColumnName = drdata("ColumnName")
                       If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_Value") Then
                           dtcol = New DataColumn(drdata("ColumnName") + "_Value")
                           pvtDT.Columns.Add(dtcol)
                       End If
                       ' The indicator column is created only when the name contains none of the
                       ' listed texts, rather than being created and hidden as in setDataTable.
                       If (strColumnName.IndexOf("OBSNumber") = -1) And _
                                   (strColumnName.IndexOf("WIBName") = -1) And _
                                   (strColumnName.IndexOf("OfficeName") = -1) And _
                                   (strColumnName.IndexOf("CaseManager") = -1) And _
                                   (strColumnName.IndexOf("UserField1") = -1) And _
                                   (strColumnName.IndexOf("UserField2") = -1) And _
                                   (strColumnName.IndexOf("Comment") = -1) And _
                                   (strColumnName.IndexOf("IndividualIdentifier") = -1) Then
                           If Not pvtDT.Columns.Contains(drdata("ColumnName") + "_DEVIndicator") Then
                               dtcol = New DataColumn(drdata("ColumnName") + "_DEVIndicator")
                               pvtDT.Columns.Add(dtcol)
                           End If
                       End If
                   Next

                   blnFirst = True

                   For Each drdata In pvtDEVDT.Rows
                       strColumnName = drdata("ColumnName")
                       intParticipantID = drdata("ParticipantID")

                       ' Same grouping rule as setDataTable: rows for one participant must be
                       ' contiguous, and the first ParticipantID must differ from 0.
                       If intParticipantID <> intPartID Then
                           intPartID = intParticipantID
                           If blnFirst Then
                               dtrow = pvtDT.NewRow
                               blnFirst = False
                           Else
                               pvtDT.Rows.Add(dtrow)
                               dtrow = pvtDT.NewRow
                           End If

                           dtrow("ParticipantID") = intParticipantID
                           dtrow("IsValidated") = drdata("IsValidated")
                           dtrow("WrongSSN") = drdata("WrongSSN")
                           dtrow("UnableToLocate") = drdata("UnableToLocate")
                           dtrow("InvalidRecord") = drdata("InvalidRecord")
                           dtrow("MissingRecord") = drdata("MissingRecord")

                       End If

                       'Receiving SSA code has changed
                       dtrow(drdata("ColumnName") + "_Value") = drdata("ReportedValue")

                       ' Repeats the test used when building columns, so an indicator is written
                       ' only where its column exists. Writing to a column that was skipped would
                       ' throw.
                       If drdata("ColumnName").IndexOf("OBSNumber") = -1 And _
                                   drdata("ColumnName").IndexOf("WIBName") = -1 And _
                                   drdata("ColumnName").IndexOf("OfficeName") = -1 And _
                                   drdata("ColumnName").IndexOf("CaseManager") = -1 And _
                                   drdata("ColumnName").IndexOf("UserField1") = -1 And _
                                   drdata("ColumnName").IndexOf("UserField2") = -1 And _
                                   drdata("ColumnName").IndexOf("Comment") = -1 And _
                                   drdata("ColumnName").IndexOf("IndividualIdentifier") = -1 Then

                           ' IIf evaluates both branches before choosing: 1 gives "P", 0 gives
                           ' "F", and other values give DBNull.
                           dtrow(drdata("ColumnName") + "_DEVIndicator") = IIf(drdata("DEVIndicator") = 1, "P", IIf(drdata("DEVIndicator") = 0, "F", DBNull.Value))

                       End If
                   Next

                   ' Adds the final pending row, as in setDataTable.
                   If Not dtrow Is Nothing Then
                       pvtDT.Rows.Add(dtrow)
                   End If
               End If
           Catch excError As Exception
               ' As in setDataTable, the message is shown and DT keeps whatever was built before
               ' the error.
               MsgBox(excError.Message)
           End Try
       End Sub
       ''' <summary>
       ''' Writes XMLString unchanged to FilePath concatenated with FileName, so FilePath needs its
       ''' trailing separator, as in "C:\Out\" &amp; "a.xml". FileMode.Create replaces an existing
       ''' file, and exceptions are not caught here.
       ''' </summary>
       Public Sub writeXMLFile()
           Dim myFs As New System.IO.FileStream(strFilePath & strFileName, IO.FileMode.Create)
           ' A Nothing encoding makes XmlTextWriter write UTF-8.
           Dim xtwWriter As New Xml.XmlTextWriter(myFs, Nothing)
           ' The string is XML (the worksheet's DataSet.GetXml), so it is written as markup.
           xtwWriter.WriteRaw(pvtXMLStr)
           ' Closing the writer flushes the text and also closes the FileStream.
           xtwWriter.Close()
       End Sub

#End Region


End Class

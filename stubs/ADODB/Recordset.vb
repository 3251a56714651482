' Stand-in for the ADO (ADODB) Recordset: it opens a recordset that was saved as ADO XML
' (the rowset schema format: s:AttributeType columns, z:row rows), holds its rows in memory and
' saves them the same way.
Imports System.Xml

Namespace ADODB

    Public Enum LockTypeEnum
        adLockUnspecified = -1
    End Enum

    Public Enum PersistFormatEnum
        adPersistXML = 1
    End Enum

    Public Class Recordset
        Private Const SchemaNs As String = "uuid:BDC6E3F0-6DA3-11d1-A2A3-00AA00C14882"
        Private Const RowNs As String = "#RowsetSchema"
        Private Const DataNs As String = "urn:schemas-microsoft-com:rowset"
        Private Const TypeNs As String = "uuid:C2F41010-65B3-11d1-A29F-00AA00C14882"

        Friend Rows As DataTable

        ''' <summary>Reads the columns and rows of an ADO XML file.</summary>
        Public Sub Open(ByVal source As String)
            ' Here only a file path is read and every column is typed as String. ADO's Open also
            ' takes a connection, cursor and lock type and keeps field types.
            Dim doc As New XmlDocument
            doc.Load(source)
            Dim table As New DataTable
            For Each col As XmlElement In doc.GetElementsByTagName("AttributeType", SchemaNs)
                table.Columns.Add(col.GetAttribute("name"), GetType(String))
            Next
            For Each row As XmlElement In doc.GetElementsByTagName("row", RowNs)
                Dim dataRow As DataRow = table.NewRow()
                For Each attr As XmlAttribute In row.Attributes
                    If attr.Prefix = "xmlns" OrElse attr.Name = "xmlns" Then Continue For
                    If Not table.Columns.Contains(attr.LocalName) Then table.Columns.Add(attr.LocalName, GetType(String))
                    dataRow(attr.LocalName) = attr.Value
                Next
                table.Rows.Add(dataRow)
            Next
            Rows = table
        End Sub

        ''' <summary>A separate recordset holding a copy of the rows.</summary>
        Public Function Clone(ByVal lockType As LockTypeEnum) As Recordset
            ' The copy is independent and lockType is ignored. An ADO Clone shares the original's
            ' data, so a change shows in both.
            Dim copy As New Recordset
            If Rows IsNot Nothing Then copy.Rows = Rows.Copy()
            Return copy
        End Function

        ''' <summary>Writes the columns and rows as ADO XML, the format that Open reads.</summary>
        Public Sub Save(ByVal destination As String, ByVal persistFormat As PersistFormatEnum)
            ' persistFormat is ignored and XML is always written, whereas ADO writes binary ADTG
            ' when given adPersistADTG.
            Using w As XmlWriter = XmlWriter.Create(destination, New XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("xml")
                w.WriteAttributeString("xmlns", "s", Nothing, SchemaNs)
                w.WriteAttributeString("xmlns", "dt", Nothing, TypeNs)
                w.WriteAttributeString("xmlns", "rs", Nothing, DataNs)
                w.WriteAttributeString("xmlns", "z", Nothing, RowNs)
                w.WriteStartElement("Schema", SchemaNs)
                w.WriteAttributeString("id", "RowsetSchema")
                w.WriteStartElement("ElementType", SchemaNs)
                w.WriteAttributeString("name", "row")
                w.WriteAttributeString("content", "eltOnly")
                For Each col As DataColumn In Rows.Columns
                    w.WriteStartElement("AttributeType", SchemaNs)
                    w.WriteAttributeString("name", col.ColumnName)
                    w.WriteAttributeString("number", DataNs, CStr(col.Ordinal + 1))
                    w.WriteStartElement("datatype", SchemaNs)
                    w.WriteAttributeString("type", TypeNs, "string")
                    w.WriteEndElement()
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteEndElement()
                w.WriteStartElement("data", DataNs)
                For Each dataRow As DataRow In Rows.Rows
                    w.WriteStartElement("row", RowNs)
                    For Each col As DataColumn In Rows.Columns
                        If Not dataRow.IsNull(col) Then w.WriteAttributeString(col.ColumnName, CStr(dataRow(col)))
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
        End Sub

        Public Sub Close()
            Rows = Nothing
        End Sub
    End Class

End Namespace

' Stand-in for the ADO (ADODB) Recordset: it opens a recordset that was saved as ADO XML
' (the rowset schema format: s:AttributeType columns, z:row rows) and holds its rows in memory.
Imports System.Xml

Namespace ADODB

    Public Enum LockTypeEnum
        adLockUnspecified = -1
    End Enum

    Public Class Recordset
        Private Const SchemaNs As String = "uuid:BDC6E3F0-6DA3-11d1-A2A3-00AA00C14882"
        Private Const RowNs As String = "#RowsetSchema"

        Friend Rows As DataTable

        ''' <summary>Reads the columns and rows of an ADO XML file.</summary>
        Public Sub Open(ByVal source As String)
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
            Dim copy As New Recordset
            If Rows IsNot Nothing Then copy.Rows = Rows.Copy()
            Return copy
        End Function

        Public Sub Close()
            Rows = Nothing
        End Sub
    End Class

End Namespace

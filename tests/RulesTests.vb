Imports MileVex

''' <summary>
''' Rules that logon and the DEV worksheets rest on, checked without a database.
''' </summary>
Public Class RulesTests

    <Fact>
    Public Sub EncryptGivesTheStoredPasswordForm()
        ' Logon sends Security.Encrypt(password): the MD5 of its UTF-16 bytes, as dashed hex.
        Assert.Equal("3F-67-9D-72-DD-BE-7D-19-11-D3-D8-AE-09-86-1E-DA", Security.Encrypt("wia2026"))
        Assert.NotEqual(Security.Encrypt("wia2026"), Security.Encrypt("WIA2026"))
    End Sub

    <Fact>
    Public Sub DevRowsArePivotedOneRowPerParticipant()
        Dim dev As New DataTable
        For Each c As String In New String() {"ParticipantID", "ColumnName", "ReportedValue", "colID", "IsCorrectable", "DEVIndicator", "SequenceNumber", "IsValidated", "Comment", "WrongSSN", "UnableToLocate", "InvalidRecord", "MissingRecord"}
            dev.Columns.Add(c)
        Next
        dev.Rows.Add(7, "Wage", "1200", 1, 0, 1, 1, 1, "ok", 0, 0, 0, 0)
        dev.Rows.Add(7, "OfficeName", "North", 2, 0, 0, 2, 1, "ok", 0, 0, 0, 0)
        dev.Rows.Add(9, "Wage", "800", 1, 0, 0, 1, 0, "", 1, 0, 0, 0)

        Dim pivot As New clsXMLToDT
        pivot.DevDT = dev
        pivot.Summary = True
        pivot.setDataTable()
        Dim dt As DataTable = CType(pivot.DT, DataTable)

        Assert.Equal(2, dt.Rows.Count)
        Assert.Equal("1200", dt.Rows(0)("Wage_Value"))
        Assert.Equal("P", dt.Rows(0)("Wage_DEVIndicator"))
        Assert.Equal("F", dt.Rows(1)("Wage_DEVIndicator"))
        Assert.Equal("1", dt.Rows(1)("WrongSSN"))
        ' A field the participant lacks stays empty, and office indicators are kept out of the XML.
        Assert.True(dt.Rows(1).IsNull("OfficeName_Value"))
        Assert.Equal(MappingType.Hidden, dt.Columns("OfficeName_DEVIndicator").ColumnMapping)
    End Sub

End Class

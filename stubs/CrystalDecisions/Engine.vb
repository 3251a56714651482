' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine): the report
' classes that the generated rpt*.Designer.vb files inherit, holding the data a report is given
' through SetDataSource. No .rpt layouts are read.
Imports System.ComponentModel

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>A report: its sections and the tables it was given to show.</summary>
    Public Class ReportDocument
        Inherits Component

        Private ReadOnly pvtDefinition As New ReportDefinition
        Friend ReadOnly Tables As New List(Of DataTable)

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                Return pvtDefinition
            End Get
        End Property

        ''' <summary>The report shows every table of the DataSet.</summary>
        Public Sub SetDataSource(ByVal dataSet As DataSet)
            Tables.Clear()
            For Each table As DataTable In dataSet.Tables
                Tables.Add(table)
            Next
        End Sub

        Public Sub SetDataSource(ByVal dataTable As DataTable)
            Tables.Clear()
            Tables.Add(dataTable)
        End Sub
    End Class

    ''' <summary>Base of the strongly typed reports; ResourceName names the embedded layout.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private pvtResourceName As String

        Public Overridable Property ResourceName() As String
            Get
                Return pvtResourceName
            End Get
            Set(ByVal value As String)
                pvtResourceName = value
            End Set
        End Property
    End Class

    Public Class ReportDefinition
        Private ReadOnly pvtSections As New SectionCollection

        Public ReadOnly Property Sections() As SectionCollection
            Get
                Return pvtSections
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The report's sections by position. With no layout to read them from, a section comes
    ''' into being the first time its position is asked for, and the same object is returned
    ''' after that.
    ''' </summary>
    Public Class SectionCollection
        Private ReadOnly pvtItems As New List(Of Section)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException("index")
                While pvtItems.Count <= index
                    pvtItems.Add(New Section)
                End While
                Return pvtItems(index)
            End Get
        End Property
    End Class

    ''' <summary>One band of a report layout. The code uses no members of it.</summary>
    Public Class Section
    End Class

End Namespace

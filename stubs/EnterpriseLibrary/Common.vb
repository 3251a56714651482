' Stand-in for the Microsoft.Practices.EnterpriseLibrary.Common and .Common.Configuration
' namespaces of Enterprise Library 1.x: the by-name collection used by the configuration
' classes, and where a configuration section's file lives.
Imports System.IO

Namespace Microsoft.Practices.EnterpriseLibrary.Common

    ''' <summary>An item that a NamedCollection finds by name.</summary>
    Public Interface INamed
        ReadOnly Property Name As String
    End Interface

    ''' <summary>Items kept in order and found by name, ignoring case.</summary>
    Public Class NamedCollection(Of T As INamed)
        Implements IEnumerable(Of T)

        Private ReadOnly items As New List(Of T)

        Default Public ReadOnly Property Item(ByVal name As String) As T
            Get
                For Each entry As T In items
                    If String.Equals(entry.Name, name, StringComparison.OrdinalIgnoreCase) Then Return entry
                Next
                Throw New KeyNotFoundException("No entry named '" & name & "'.")
            End Get
        End Property

        Public Sub Add(ByVal entry As T)
            items.Add(entry)
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

End Namespace

Namespace Microsoft.Practices.EnterpriseLibrary.Common.Configuration

    ''' <summary>A configuration section is kept in "[section].config" in the program's directory.</summary>
    Public NotInheritable Class ConfigurationFile
        Private Sub New()
        End Sub

        Public Shared Function PathOf(ByVal sectionName As String) As String
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, sectionName & ".config")
        End Function
    End Class

End Namespace

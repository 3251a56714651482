' Stand-in for Microsoft.Practices.EnterpriseLibrary.Data.Configuration of Enterprise Library 1.x:
' the database instances and connection strings of the "dataConfiguration" section.
' File format:
'   <dataConfiguration>
'     <instances><instance name="..." connectionString="..." /></instances>
'     <connectionStrings>
'       <connectionString name="..."><parameter name="server" value="..." />...</connectionString>
'     </connectionStrings>
'   </dataConfiguration>
Imports System.Xml
Imports Microsoft.Practices.EnterpriseLibrary.Common

Namespace Microsoft.Practices.EnterpriseLibrary.Data.Configuration

    Public Class DatabaseSettings
        Public ReadOnly Property Instances As New NamedCollection(Of InstanceData)
        Public ReadOnly Property ConnectionStrings As New NamedCollection(Of ConnectionStringData)

        Friend Shared Function Load(ByVal path As String) As DatabaseSettings
            Dim doc As New XmlDocument With {.XmlResolver = Nothing}
            doc.Load(path)
            Dim settings As New DatabaseSettings
            For Each node As XmlElement In doc.SelectNodes("/dataConfiguration/instances/instance")
                ' Only name and connectionString are read, and only they are written back. The
                ' type attribute that Enterprise Library gives each instance to pick its database
                ' class is not kept in this stub.
                settings.Instances.Add(New InstanceData(node.GetAttribute("name"), node.GetAttribute("connectionString")))
            Next
            For Each node As XmlElement In doc.SelectNodes("/dataConfiguration/connectionStrings/connectionString")
                Dim cs As New ConnectionStringData(node.GetAttribute("name"))
                For Each p As XmlElement In node.SelectNodes("parameter")
                    cs.Parameters.Add(New ParameterData(p.GetAttribute("name"), p.GetAttribute("value")))
                Next
                settings.ConnectionStrings.Add(cs)
            Next
            Return settings
        End Function

        Friend Sub Save(ByVal path As String)
            Using w As XmlWriter = XmlWriter.Create(path, New XmlWriterSettings With {.Indent = True})
                w.WriteStartElement("dataConfiguration")
                w.WriteStartElement("instances")
                For Each inst As InstanceData In Instances
                    w.WriteStartElement("instance")
                    w.WriteAttributeString("name", inst.Name)
                    w.WriteAttributeString("connectionString", inst.ConnectionString)
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteStartElement("connectionStrings")
                For Each cs As ConnectionStringData In ConnectionStrings
                    w.WriteStartElement("connectionString")
                    w.WriteAttributeString("name", cs.Name)
                    For Each p As ParameterData In cs.Parameters
                        w.WriteStartElement("parameter")
                        w.WriteAttributeString("name", p.Name)
                        w.WriteAttributeString("value", p.Value)
                        w.WriteEndElement()
                    Next
                    w.WriteEndElement()
                Next
                w.WriteEndElement()
                w.WriteEndElement()
            End Using
        End Sub
    End Class

    ''' <summary>A named database instance and the name of its connection string.</summary>
    Public Class InstanceData
        Implements INamed

        Public Sub New(ByVal name As String, ByVal connectionString As String)
            Me.Name = name
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property Name As String Implements INamed.Name
        Public Property ConnectionString As String
    End Class

    ''' <summary>A named connection string made of name=value parameters.</summary>
    Public Class ConnectionStringData
        Implements INamed

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements INamed.Name
        Public ReadOnly Property Parameters As New NamedCollection(Of ParameterData)
    End Class

    Public Class ParameterData
        Implements INamed

        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub

        Public ReadOnly Property Name As String Implements INamed.Name
        Public Property Value As String
    End Class

End Namespace

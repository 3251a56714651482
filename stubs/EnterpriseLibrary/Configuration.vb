' Stand-in for Microsoft.Practices.EnterpriseLibrary.Configuration.ConfigurationManager of
' Enterprise Library 1.x: reads and rewrites the "dataConfiguration" section, a plain XML file
' beside the program.
Imports Microsoft.Practices.EnterpriseLibrary.Common.Configuration
Imports Microsoft.Practices.EnterpriseLibrary.Data.Configuration

Namespace Microsoft.Practices.EnterpriseLibrary.Configuration

    Public NotInheritable Class ConfigurationManager
        Private Const DataSection As String = "dataConfiguration"

        Private Sub New()
        End Sub

        ''' <summary>Reads the section's file afresh; "dataConfiguration" gives a DatabaseSettings.</summary>
        Public Shared Function GetConfiguration(ByVal sectionName As String) As Object
            CheckSection(sectionName)
            Return DatabaseSettings.Load(ConfigurationFile.PathOf(sectionName))
        End Function

        ''' <summary>Rewrites the section's file with the given settings.</summary>
        Public Shared Sub WriteConfiguration(ByVal sectionName As String, ByVal configValue As Object)
            CheckSection(sectionName)
            DirectCast(configValue, DatabaseSettings).Save(ConfigurationFile.PathOf(sectionName))
        End Sub

        Private Shared Sub CheckSection(ByVal sectionName As String)
            If Not String.Equals(sectionName, DataSection, StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("Unknown configuration section '" & sectionName & "'.", "sectionName")
            End If
        End Sub
    End Class

End Namespace

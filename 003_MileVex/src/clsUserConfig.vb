' Loads application settings from an XML file under the application base directory into private
' fields when an instance is constructed, and exposes them as properties. Each setting is found by
' element name anywhere in the document and trimmed. It is stored only if its element exists, so a
' missing element leaves Nothing or False. Setting FormatFilePath stores the value, reopens the
' file from disk, replaces only that element's text and saves it. The other settings stay in
' memory as they were first read. Load and parse failures are passed to
' clsExceptionHandler.HandleError.
Imports System
Imports System.Security.Cryptography
Imports System.Xml
Imports Microsoft.Practices.EnterpriseLibrary.Data
Imports Microsoft.Practices.EnterpriseLibrary.Data.Sql
Imports MileVex.clsEvent

''' <summary>
''' Reads settings once from Config\ZalleTiaApplication.config under the application base
''' directory. Only FormatFilePath can be changed, and changing it rewrites that file.
''' </summary>
Public Class clsUserConfig

    ' private variables
    Private pvtDefaultSourceDir As String
    Private pvtDestinationDir As String
    Private pvtFileUploadPath As String
    Private pvtFormatFilePath As String

    ''' <summary>
    ''' Stays False unless the EnableLogging element holds text that converts to Boolean.
    ''' </summary>
    Private pvtEnableLogging As Boolean
    Private pvtLogFilePath As String

    Private pvtSRDFilePath As String
    Private pvtXMLFilePath As String

    ' public properties
    Public ReadOnly Property DefaultSourceDir() As String
        Get
            Return pvtDefaultSourceDir
        End Get

    End Property

    Public ReadOnly Property DestinationDir() As String
        Get
            Return pvtDestinationDir
        End Get

    End Property

    Public ReadOnly Property FileUploadPath() As String
        Get
            Return pvtFileUploadPath
        End Get

    End Property


    Public Property FormatFilePath() As String
        Get
            Return pvtFormatFilePath
        End Get
        Set(ByVal value As String)
            ' The field is updated before the file is written, so the getter returns the new value
            ' even if saving fails or the file has no FormatFilePath element. The value is written
            ' as given, without the Trim applied when reading.
            pvtFormatFilePath = value
            setConfigurationParams()
        End Set
    End Property

    Public ReadOnly Property EnableLogging() As Boolean
        Get
            Return pvtEnableLogging
        End Get
    End Property

    Public ReadOnly Property LogFilePath() As String
        Get
            Return pvtLogFilePath
        End Get
    End Property

    Public ReadOnly Property SRDFilePath() As String
        Get
            Return pvtSRDFilePath
        End Get

    End Property

    Public ReadOnly Property XMLFilePath() As String
        Get
            Return pvtXMLFilePath
        End Get

    End Property

    'constructor
    Public Sub New()
        ' Settings are read once here, so later edits to the file are not seen by this instance.
        getConfigurationParams()
    End Sub


    ''' <summary>
    ''' Each lookup stands alone, so a missing element affects only its own field.
    ''' </summary>
    Private Sub getConfigurationParams()
        Dim oConfig As XmlDocument
        Dim strPath As String
        Dim nodeCurrent As XmlNode

        Try
            oConfig = New XmlDocument
            ' With no resolver, external DTDs and entities referenced by the file are not fetched.
            oConfig.XmlResolver = Nothing

            strPath = System.AppDomain.CurrentDomain.BaseDirectory
            ' BaseDirectory normally ends with a separator, so "C:\App\" gives
            ' "C:\App\Config\ZalleTiaApplication.config".
            strPath = strPath & "Config\ZalleTiaApplication.config"

            nodeCurrent = Nothing

            Try
                ' If loading fails and HandleError returns, the queries below run on an empty
                ' document and find no nodes. Every field then keeps its default.
                oConfig.Load(strPath)
            Catch excError As Exception
                ' Raise an event for admin and developers.
                clsExceptionHandler.HandleError(excError, clsEvent.EventImportance.Critical, clsEvent.EventID.CONFIGURATION_PARAMETER_ERROR, "Error loading the Configuration file.")
            End Try

            ' The // query returns the first element with this name at any depth, so a duplicated
            ' name resolves to the earlier one in document order.
            nodeCurrent = oConfig.SelectSingleNode("//DefaultSourceDir")
            If (nodeCurrent IsNot Nothing) Then
                pvtDefaultSourceDir = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//DestinationDir")
            If (nodeCurrent IsNot Nothing) Then
                pvtDestinationDir = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//FileUploadPath")
            If (nodeCurrent IsNot Nothing) Then
                pvtFileUploadPath = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//FormatFilePath")
            If (nodeCurrent IsNot Nothing) Then
                pvtFormatFilePath = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//EnableLogging")
            If (nodeCurrent IsNot Nothing) Then
                ' CType accepts True or False in any case, and numeric text ("0" is False, other
                ' numbers True). Any other text throws and the outer Catch handles it, which
                ' leaves LogFilePath, SRDFilePath and XMLFilePath unread.
                pvtEnableLogging = CType(nodeCurrent.InnerText.Trim, Boolean)
            End If

            nodeCurrent = oConfig.SelectSingleNode("//LogFilePath")
            If (nodeCurrent IsNot Nothing) Then
                pvtLogFilePath = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//SRDFilePath")
            If (nodeCurrent IsNot Nothing) Then
                pvtSRDFilePath = nodeCurrent.InnerText.Trim
            End If

            nodeCurrent = oConfig.SelectSingleNode("//XMLFilePath")
            If (nodeCurrent IsNot Nothing) Then
                pvtXMLFilePath = nodeCurrent.InnerText.Trim
            End If

        Catch excError As Exception
            ' Raise an event for admin and developers.
            clsExceptionHandler.HandleError(excError, clsEvent.EventImportance.Critical, clsEvent.EventID.CONFIGURATION_PARAMETER_ERROR, "Error getting configuration parameters.")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the file instead of reusing the values read at construction, so changes made to the
    ''' file since then are kept and only FormatFilePath changes.
    ''' </summary>
    Private Sub setConfigurationParams()
        Dim oConfig As XmlDocument
        Dim strPath As String
        Dim nodeCurrent As XmlNode

        Try
            oConfig = New XmlDocument
            oConfig.XmlResolver = Nothing

            strPath = System.AppDomain.CurrentDomain.BaseDirectory
            strPath = strPath & "Config\ZalleTiaApplication.config"

            nodeCurrent = Nothing

            Try
                ' A failed load leaves the document empty, so the lookup below finds nothing and
                ' the file is not overwritten.
                oConfig.Load(strPath)
            Catch excError As Exception
                ' Raise an event for admin and developers.
                clsExceptionHandler.HandleError(excError, clsEvent.EventImportance.Critical, clsEvent.EventID.CONFIGURATION_PARAMETER_ERROR, "Error loading the Configuration file.")
            End Try

            nodeCurrent = oConfig.SelectSingleNode("//FormatFilePath")
            If (nodeCurrent IsNot Nothing) Then
                nodeCurrent.InnerText = pvtFormatFilePath
                ' Saving happens only in this branch, so a file without a FormatFilePath element
                ' is never written and the new value then lives only in this instance.
                oConfig.Save(strPath)
            End If

        Catch excError As Exception
            ' Raise an event for admin and developers.
            clsExceptionHandler.HandleError(excError, clsEvent.EventImportance.Critical, clsEvent.EventID.CONFIGURATION_PARAMETER_ERROR, "Error setting configuration parameter.")
        End Try

    End Sub

End Class

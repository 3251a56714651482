''' <summary>
''' Holds the signed-in user's session settings as plain properties, and each one reads and writes a
''' single private field with no checks. The Serializable attribute lets a formatter save and
''' restore all ten private fields, and UpgradeDatabases gets its copy through
''' clsSerialize.deSerializeUserVariables. There, UserID and ApplicationAbbrv choose the user's
''' database, and the abbreviation also picks the upgrade script. Numbers start at 0 and
''' Authenticated at False. Strings start at Nothing, except ImportFileType and MIName, which start
''' empty.
''' </summary>
<Serializable()> Public Class UserVariables
    'Constructors---------------------------------------------------------------------
#Region "Variables"
    Private intUserID As Integer
    Private intApplicationID As Integer
    Private intRoleID As Integer
    Private isAuthenticated As Boolean
    Private strApplicationAbbrv As String
    Private strApplicationName As String
    Private strRoleName As String
    Private strImportFileType As String = ""
    Private strDBName As String
    Private strMIName As String = ""
#End Region

#Region "Properties"
    ''' <summary>
    ''' The parameterless constructor lets code build an instance and fill it through the setters.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Property UserID() As Integer
        Get
            Return intUserID
        End Get
        Set(ByVal Value As Integer)
            intUserID = Value
        End Set
    End Property
    Public Property ApplicationID() As Integer
        Get
            Return intApplicationID
        End Get
        Set(ByVal Value As Integer)
            intApplicationID = Value
        End Set
    End Property
    Public Property RoleID() As Integer
        Get
            Return intRoleID
        End Get
        Set(ByVal Value As Integer)
            intRoleID = Value
        End Set
    End Property
    Public Property Authenticated() As Boolean
        Get
            Return isAuthenticated
        End Get
        Set(ByVal Value As Boolean)
            isAuthenticated = Value
        End Set
    End Property
    ''' <summary>
    ''' Compared with WIA and LX and passed to stored procedures as an application tag, so its exact
    ''' text matters.
    ''' </summary>
    Public Property ApplicationAbbrv() As String
        Get
            Return strApplicationAbbrv
        End Get
        Set(ByVal Value As String)
            strApplicationAbbrv = Value
        End Set
    End Property
    Public Property ApplicationName() As String
        Get
            Return strApplicationName
        End Get
        Set(ByVal Value As String)
            strApplicationName = Value
        End Set
    End Property
    Public Property RoleName() As String
        Get
            Return strRoleName
        End Get
        Set(ByVal Value As String)
            strRoleName = Value
        End Set
    End Property
    Public Property ImportFileType() As String
        Get
            Return strImportFileType
        End Get
        Set(ByVal Value As String)
            strImportFileType = Value
        End Set
    End Property
    Public Property DBName() As String
        Get
            Return strDBName
        End Get
        Set(ByVal Value As String)
            strDBName = Value
        End Set
    End Property
    Public Property MIName() As String
        Get
            Return strMIName
        End Get
        Set(ByVal Value As String)
            strMIName = Value
        End Set
    End Property
#End Region

End Class

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

''' <summary>
'''Summary description for rptVet200ADvop.
'''</summary>
Public Class rptVet200ADvop
    Inherits ReportClass
  
    Public Sub New()
        MyBase.New
    End Sub
  
    Public Overrides Property ResourceName() As String
        Get
            Return "rptVet200ADvop.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property ReportHeaderSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property PageHeaderSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupHeaderSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property DetailSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property GroupFooterSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property ReportFooterSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property PageFooterSection1 As Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property
End Class

'''<summary>
'''Represents the Cached version of the report object "rptVet200ADvop"
'''provides a cached copy to improve report performance
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedrptVet200ADvop
  Inherits ComponentModel.Component
  Implements ICachedReport
  
  '''<summary>
  '''Gets a value indicating if the cache is refreshed on expiration.
  '''</summary>
  '''<returns>A Boolean value indicating if the cache is refreshed on expiration.  Always True for this report class.</returns>
  Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
    Get
      Return true
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  '''<summary>
  '''Gets or sets a value indicating if Database Logon Information is to be Shared across all users.
  '''Set IsSharedDBLogonInfo to true to explicitly share DBLogonInformation across all users.
  '''Set IsSharedDBLogonInfo to false to share DbLogonInformation only for the same user.
  '''</summary>
  '''<returns>A Boolean value indicating the DatabaseLogonInfoScope</returns>
  Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
    Get
      Return false
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  '''<summary>
  '''Gets or sets the expiration timeout for the cached report. 
  '''Cached Report will be re-created on first view request after expiration timeout.
  '''</summary>
  '''<returns>A TimeSpan value indicating the cache timeout</returns>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
    Get
      Return CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set
      'Do nothing
    End Set
  End Property
  
  Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
    Dim rpt As rptVet200ADvop = New rptVet200ADvop
    rpt.Site = Site
    Return rpt
  End Function
  
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String = nothing
    
    Return key
  End Function
End Class

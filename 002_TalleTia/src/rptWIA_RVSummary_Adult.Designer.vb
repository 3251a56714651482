Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System
Imports System.ComponentModel

''' <summary>
'''Summary description for rptWIA_RVSummary_Adult.
'''</summary>
Public Class rptWIA_RVSummary_Adult
    Inherits ReportClass
  
    Public Sub New()
        MyBase.New
    End Sub
  
    Public Overrides Property ResourceName() As String
        Get
            Return "rptWIA_RVSummary_Adult.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1 As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2 As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3 As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4 As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section7 As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
  
    <Browsable(false)>  _
    <DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5 As Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
End Class

'''<summary>
'''Represents the Cached version of the report object "rptWIA_RVSummary_Adult"
'''provides a cached copy to improve report performance
'''</summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(ExportOptions), "report.bmp")>  _
Public Class CachedrptWIA_RVSummary_Adult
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
    Dim rpt As rptWIA_RVSummary_Adult = New rptWIA_RVSummary_Adult
    rpt.Site = Site
    Return rpt
  End Function
  
  Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
    Dim key As String = nothing
    
    Return key
  End Function
End Class

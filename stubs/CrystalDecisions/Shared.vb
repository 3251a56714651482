' Stand-in for CrystalDecisions.ReportSource (the cached-report interface that the generated
' Cached* report factories implement) and the CrystalDecisions.Shared types they name.
Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        ''' <summary>How long a cached report may be kept. The stand-in caches nothing.</summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)

        Private Sub New()
        End Sub
    End Class

End Namespace

Namespace CrystalDecisions.Shared

    ''' <summary>Named only as the owner of the report toolbox bitmap; no members are used.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>The request a cached report is made for; no members are used.</summary>
    Public Class RequestContext
    End Class

End Namespace

' Stand-in for the report engine's shared types and its report cache interface; like the rest of
' this library it renders no report data.

Namespace CrystalDecisions.[Shared]

    ''' <summary>A report parameter, known by its name.</summary>
    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    ''' <summary>Named by the report cache classes' toolbox attribute only.</summary>
    Public Class ExportOptions
    End Class

    ''' <summary>Passed to ICachedReport.GetCustomizedCacheKey; carries nothing here.</summary>
    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    ''' <summary>A component that creates a report and says how it may be cached.</summary>
    Public Interface ICachedReport
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
    End Interface

    Public NotInheritable Class CachedReportConstants
        ''' <summary>This stand-in's default cache lifetime; nothing is cached here.</summary>
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(48)

        Private Sub New()
        End Sub
    End Class

End Namespace

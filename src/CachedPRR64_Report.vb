' Acts as the cache-facing factory for its report: CreateReport makes a new report each time and
' attaches this component's Site to it. Cache behaviour is fixed: cacheable, logon info not
' shared, default timeout and no custom key. Each setter has an empty body, so writes are lost.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPRR64_Report
    Inherits Component
    Implements ICachedReport


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As PRR64_Report = New PRR64_Report()
        report.Site = Site
        Return report
    End Function


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            ' This is always False, whatever was assigned, so logon info is reported as not
            ' shared.
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overridable Property CacheTimeOut() As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing

        ' Nothing is returned for every request.
        Return key
    End Function
End Class

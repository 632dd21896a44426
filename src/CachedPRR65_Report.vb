' Provides report instances and fixed cache settings to a Crystal report cache. The cache calls
' CreateReport to get a new report, which takes this component's Site. It reads the cacheable
' flag, the logon-sharing flag, the timeout and the custom key from the members below.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPRR65_Report
    Inherits Component
    Implements ICachedReport


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As PRR65_Report = New PRR65_Report()
        report.Site = Site
        Return report
    End Function


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The value is hard-coded; because the setter body is empty, setting this to False
            ' does not turn caching off.
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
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
        ' No key is computed from the request; Nothing is returned as is.
        Dim key As String = Nothing

        Return key
    End Function
End Class

' Creates report objects for a Crystal report cache and answers its cache questions with
' constants. Each CreateReport call returns a new report that shares this component's Site. The
' getters return cacheable, no shared logon info and the shared default timeout. The setters are
' empty, so none of these values can be changed on an instance.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedPRR63_Report
    Inherits Component
    Implements ICachedReport


    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim report As PRR63_Report = New PRR63_Report()
        ' Passing Site on places the report in the same container as this component.
        report.Site = Site
        Return report
    End Function


    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get
            ' The value is hard-coded; setting it to False has no effect.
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
        ' The request is never read.
        Dim key As String = Nothing

        Return key
    End Function
End Class

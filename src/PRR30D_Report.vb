''' <summary>
''' Wrapper over the embedded PRR30D layout, opened from the PRR30D window and created by
''' CachedPRR30D_Report. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR30D_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR30D_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

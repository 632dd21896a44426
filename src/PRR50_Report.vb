''' <summary>
''' Wrapper over the embedded PRR50 layout, opened from the PRR50 window and created by
''' CachedPRR50_Report. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR50_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR50_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

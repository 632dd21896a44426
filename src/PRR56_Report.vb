''' <summary>
''' Wrapper over the embedded PRR56 layout, opened by the menu's NavPRR56 link in a
''' ReportViewerForm. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR56_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR56_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

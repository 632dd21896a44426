''' <summary>
''' Wrapper over the embedded PRR59 layout, opened by the menu's NavPRR59 link in a
''' ReportViewerForm. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR59_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR59_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

''' <summary>
''' Wrapper over the embedded PRR57 layout, opened by the menu's NavPRR57 link in a
''' ReportViewerForm. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR57_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR57_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

''' <summary>
''' Wrapper over the embedded PRR46A layout, opened by the menu's NavPRR46A link in a
''' ReportViewerForm. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class PRR46A_Report
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "PRR46A_Report.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

''' <summary>
''' Wrapper over the embedded SWR03_EDIT layout, opened by the menu's NavSWR03_EDIT link in a
''' ReportViewerForm. Its layout names no sections or parameters, so this class gives none.
''' </summary>
Public Class SWR03_EDIT
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "SWR03_EDIT.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class

' Opens report viewers from the main menu's navigation-bar links. Each handler builds a new report
' object and an empty parameter table, then passes them with a report code and the link's caption
' to a new ReportViewerForm and shows it.
Imports DevExpress.XtraNavBar
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

#Region "USER CONTROL"

    Private Sub NavPRR64_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPRR64.LinkClicked
        ' Nothing is added to this table, so the viewer gets no parameters for this report.
        Dim parameterCollection As New Hashtable
        Dim report As New PRR64_Report
        Dim viewer As New ReportViewerForm("PRR64", report, parameterCollection, NavPRR64.Caption)
        ' Show is modeless, so each click opens another independent viewer window.
        viewer.Show()
    End Sub

    Private Sub NavPND91_Edit2_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavPND91_Edit2.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim report As New PND91_EDIT2
        Dim viewer As New ReportViewerForm("PND91_EDIT2", report, parameterCollection, NavPND91_Edit2.Caption)
        viewer.Show()
    End Sub

    Private Sub NavSWR03_EDIT_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles NavSWR03_EDIT.LinkClicked
        Dim parameterCollection As New Hashtable
        Dim report As New SWR03_EDIT
        Dim viewer As New ReportViewerForm("SWR03_EDIT", report, parameterCollection, NavSWR03_EDIT.Caption)
        viewer.Show()
    End Sub

#End Region

End Class

''' <summary>
''' PRR51 window: takes PRR51_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR51
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR51", Function() New PRR51_Report)
    End Sub

    Private Sub PRR51_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR51.Enabled = True
    End Sub

End Class

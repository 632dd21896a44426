''' <summary>
''' PRR38 window: takes PRR38_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR38
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR38", Function() New PRR38_Report)
    End Sub

    Private Sub PRR38_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR38.Enabled = True
    End Sub

End Class

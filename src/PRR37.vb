''' <summary>
''' PRR37 window: takes PRR37_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR37
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR37", Function() New PRR37_Report)
    End Sub

    Private Sub PRR37_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR37.Enabled = True
    End Sub

End Class

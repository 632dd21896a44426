''' <summary>
''' PRR37B window: takes PRR37B_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR37B
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR37B", Function() New PRR37B_Report)
    End Sub

    Private Sub PRR37B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR37B.Enabled = True
    End Sub

End Class

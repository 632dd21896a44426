''' <summary>
''' PRR32 window: takes PRR32_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR32
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR32", Function() New PRR32_Report)
    End Sub

    Private Sub PRR32_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR32.Enabled = True
    End Sub

End Class

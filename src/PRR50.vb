''' <summary>
''' PRR50 window: takes PRR50_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR50
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR50", Function() New PRR50_Report)
    End Sub

    Private Sub PRR50_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR50.Enabled = True
    End Sub

End Class

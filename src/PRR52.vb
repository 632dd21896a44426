''' <summary>
''' PRR52 window: takes PRR52_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR52
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR52", Function() New PRR52_Report)
    End Sub

    Private Sub PRR52_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR52.Enabled = True
    End Sub

End Class

''' <summary>
''' PRR30D window: takes PRR30D_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR30D
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR30D", Function() New PRR30D_Report)
    End Sub

    Private Sub PRR30D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR30D.Enabled = True
    End Sub

End Class

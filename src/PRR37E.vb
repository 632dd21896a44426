''' <summary>
''' PRR37E window: takes PRR37E_Report's parameters and opens it in a viewer; closing it enables its
''' menu link again.
''' </summary>
Public Class PRR37E
    Inherits ReportParameterForm

    Public Sub New()
        MyBase.New("PRR37E", Function() New PRR37E_Report)
    End Sub

    Private Sub PRR37E_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR37E.Enabled = True
    End Sub

End Class

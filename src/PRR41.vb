''' <summary>
''' Window titled PRR41 whose constructor adds no controls; closing it enables the menu's NavPRR41
''' link.
''' </summary>
Public Class PRR41
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR41"
    End Sub

    Private Sub PRR41_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR41.Enabled = True
    End Sub

End Class

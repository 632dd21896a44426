''' <summary>
''' Window titled PRR39 whose constructor adds no controls; closing it enables the menu's NavPRR39
''' link.
''' </summary>
Public Class PRR39
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR39"
    End Sub

    Private Sub PRR39_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR39.Enabled = True
    End Sub

End Class

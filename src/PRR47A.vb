''' <summary>
''' Window titled PRR47A whose constructor adds no controls; closing it enables the menu's NavPRR47A
''' link.
''' </summary>
Public Class PRR47A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR47A"
    End Sub

    Private Sub PRR47A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR47A.Enabled = True
    End Sub

End Class

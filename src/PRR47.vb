''' <summary>
''' Window titled PRR47 whose constructor adds no controls; closing it enables the menu's NavPRR47
''' link.
''' </summary>
Public Class PRR47
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR47"
    End Sub

    Private Sub PRR47_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR47.Enabled = True
    End Sub

End Class

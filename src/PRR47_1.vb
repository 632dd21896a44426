''' <summary>
''' Window titled PRR47_1 whose constructor adds no controls; closing it enables the menu's
''' NavPRR47_1 link.
''' </summary>
Public Class PRR47_1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR47_1"
    End Sub

    Private Sub PRR47_1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR47_1.Enabled = True
    End Sub

End Class

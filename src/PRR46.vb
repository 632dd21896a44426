''' <summary>
''' Window titled PRR46 whose constructor adds no controls; closing it enables the menu's NavPRR46
''' link.
''' </summary>
Public Class PRR46
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR46"
    End Sub

    Private Sub PRR46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR46.Enabled = True
    End Sub

End Class

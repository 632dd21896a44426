''' <summary>
''' Window titled PRR40 whose constructor adds no controls; closing it enables the menu's NavPRR40
''' link.
''' </summary>
Public Class PRR40
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR40"
    End Sub

    Private Sub PRR40_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR40.Enabled = True
    End Sub

End Class

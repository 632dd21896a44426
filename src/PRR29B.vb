''' <summary>
''' Window titled PRR29B whose constructor adds no controls; closing it enables the menu's NavPRR29B
''' link.
''' </summary>
Public Class PRR29B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR29B"
    End Sub

    Private Sub PRR29B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR29B.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR10; closing it sets MainMenu.NavPRR10 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR10
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR10"
    End Sub

    Private Sub PRR10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR10.Enabled = True
    End Sub

End Class

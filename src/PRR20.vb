''' <summary>
''' Form captioned PRR20; closing it sets MainMenu.NavPRR20 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR20
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR20"
    End Sub

    Private Sub PRR20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR20.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR24; closing it sets MainMenu.NavPRR24 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR24
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR24"
    End Sub

    Private Sub PRR24_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR24.Enabled = True
    End Sub

End Class

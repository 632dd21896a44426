''' <summary>
''' Form captioned PRR23; closing it sets MainMenu.NavPRR23 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR23
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR23"
    End Sub

    Private Sub PRR23_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR23.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR21; closing it sets MainMenu.NavPRR21 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR21
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR21"
    End Sub

    Private Sub PRR21_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR21.Enabled = True
    End Sub

End Class

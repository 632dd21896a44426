''' <summary>
''' Form captioned PRR11; closing it sets MainMenu.NavPRR11 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR11
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR11"
    End Sub

    Private Sub PRR11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR11.Enabled = True
    End Sub

End Class

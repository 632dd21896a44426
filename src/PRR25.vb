''' <summary>
''' Form captioned PRR25; closing it sets MainMenu.NavPRR25 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR25
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR25"
    End Sub

    Private Sub PRR25_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR25.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR17; closing it sets MainMenu.NavPRR17 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR17
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR17"
    End Sub

    Private Sub PRR17_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR17.Enabled = True
    End Sub

End Class

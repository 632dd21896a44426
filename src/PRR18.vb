''' <summary>
''' Form captioned PRR18; closing it sets MainMenu.NavPRR18 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR18
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR18"
    End Sub

    Private Sub PRR18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR18.Enabled = True
    End Sub

End Class

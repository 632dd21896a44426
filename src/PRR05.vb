''' <summary>
''' Form captioned PRR05; closing it sets MainMenu.NavPRR05 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR05"
    End Sub

    Private Sub PRR05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR05.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR22; closing it sets MainMenu.NavPRR22 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR22
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR22"
    End Sub

    Private Sub PRR22_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR22.Enabled = True
    End Sub

End Class

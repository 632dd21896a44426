''' <summary>
''' Form captioned PRR11D; closing it sets MainMenu.NavPRR11D back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR11D
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR11D"
    End Sub

    Private Sub PRR11D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR11D.Enabled = True
    End Sub

End Class

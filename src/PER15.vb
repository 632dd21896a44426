''' <summary>
''' PER15 window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PER15
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER15"
    End Sub

    Private Sub PER15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER15.Enabled = True
    End Sub

End Class

''' <summary>
''' LEK04 window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class LEK04
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "LEK04"
    End Sub

    Private Sub LEK04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavLEK04.Enabled = True
    End Sub

End Class

''' <summary>
''' PRP06_LOCK window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRP06_LOCK
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP06_LOCK"
    End Sub

    Private Sub PRP06_LOCK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP06_LOCK.Enabled = True
    End Sub

End Class

''' <summary>
''' PRP15B window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRP15B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP15B"
    End Sub

    Private Sub PRP15B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP15B.Enabled = True
    End Sub

End Class

''' <summary>
''' PRR11D window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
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

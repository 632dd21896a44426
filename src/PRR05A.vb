''' <summary>
''' PRR05A window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRR05A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR05A"
    End Sub

    Private Sub PRR05A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR05A.Enabled = True
    End Sub

End Class

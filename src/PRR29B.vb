''' <summary>
''' PRR29B window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRR29B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR29B"
    End Sub

    Private Sub PRR29B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR29B.Enabled = True
    End Sub

End Class

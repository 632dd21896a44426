''' <summary>
''' PRR04A window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRR04A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR04A"
    End Sub

    Private Sub PRR04A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR04A.Enabled = True
    End Sub

End Class

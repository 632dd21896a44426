''' <summary>
''' TAX92 window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class TAX92
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "TAX92"
    End Sub

    Private Sub TAX92_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavTAX92.Enabled = True
    End Sub

End Class

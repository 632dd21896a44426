''' <summary>
''' PRP03C window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PRP03C
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP03C"
    End Sub

    Private Sub PRP03C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP03C.Enabled = True
    End Sub

End Class

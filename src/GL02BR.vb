''' <summary>
''' GL02BR window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class GL02BR
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "GL02BR"
    End Sub

    Private Sub GL02BR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavGL02BR.Enabled = True
    End Sub

End Class

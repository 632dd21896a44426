''' <summary>
''' PERIOD window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class PERIOD
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PERIOD"
    End Sub

    Private Sub PERIOD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPERIOD.Enabled = True
    End Sub

End Class

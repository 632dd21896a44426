''' <summary>
''' SWR05 window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class SWR05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "SWR05"
    End Sub

    Private Sub SWR05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavSWR05.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned LEK04 whose closing re-enables the main menu's NavLEK04 link for another click.
''' </summary>
Public Class LEK04
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "LEK04"
    End Sub

    Private Sub LEK04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavLEK04.Enabled = True
    End Sub

End Class

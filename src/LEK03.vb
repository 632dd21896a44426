''' <summary>
''' Window titled LEK03; its FormClosed handler turns the menu's NavLEK03 link back on.
''' </summary>
Public Class LEK03
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "LEK03"
    End Sub

    Private Sub LEK03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavLEK03.Enabled = True
    End Sub

End Class

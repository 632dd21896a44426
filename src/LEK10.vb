''' <summary>
''' Window titled LEK10; on close it restores the menu's NavLEK10 link to enabled.
''' </summary>
Public Class LEK10
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "LEK10"
    End Sub

    Private Sub LEK10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavLEK10.Enabled = True
    End Sub

End Class

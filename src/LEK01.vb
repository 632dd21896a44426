''' <summary>
''' Form titled LEK01 that sets the menu's NavLEK01 link enabled again when it closes.
''' </summary>
Public Class LEK01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "LEK01"
    End Sub

    Private Sub LEK01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavLEK01.Enabled = True
    End Sub

End Class

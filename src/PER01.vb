''' <summary>
''' Form captioned PER01; closing it sets MainMenu.NavPER01 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER01"
    End Sub

    Private Sub PER01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER01.Enabled = True
    End Sub

End Class

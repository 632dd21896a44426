''' <summary>
''' Form captioned PER15; closing it sets MainMenu.NavPER15 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER15
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER15"
    End Sub

    Private Sub PER15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER15.Enabled = True
    End Sub

End Class

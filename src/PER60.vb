''' <summary>
''' Form captioned PER60; closing it sets MainMenu.NavPER60 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER60
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER60"
    End Sub

    Private Sub PER60_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER60.Enabled = True
    End Sub

End Class

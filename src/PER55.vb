''' <summary>
''' Form captioned PER55; closing it sets MainMenu.NavPER55 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER55
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER55"
    End Sub

    Private Sub PER55_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER55.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRP18; closing it sets MainMenu.NavPRP18 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP18
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP18"
    End Sub

    Private Sub PRP18_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP18.Enabled = True
    End Sub

End Class

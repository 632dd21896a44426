''' <summary>
''' Form captioned PRP03D; closing it sets MainMenu.NavPRP03D back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP03D
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP03D"
    End Sub

    Private Sub PRP03D_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP03D.Enabled = True
    End Sub

End Class

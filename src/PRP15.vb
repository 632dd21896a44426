''' <summary>
''' Form captioned PRP15; closing it sets MainMenu.NavPRP15 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP15
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP15"
    End Sub

    Private Sub PRP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP15.Enabled = True
    End Sub

End Class

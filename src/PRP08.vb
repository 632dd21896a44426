''' <summary>
''' Form captioned PRP08; closing it sets MainMenu.NavPRP08 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP08
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP08"
    End Sub

    Private Sub PRP08_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP08.Enabled = True
    End Sub

End Class

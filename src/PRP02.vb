''' <summary>
''' Form captioned PRP02; closing it sets MainMenu.NavPRP02 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP02
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP02"
    End Sub

    Private Sub PRP02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP02.Enabled = True
    End Sub

End Class

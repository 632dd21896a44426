''' <summary>
''' Form captioned PRP04; closing it sets MainMenu.NavPRP04 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP04
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP04"
    End Sub

    Private Sub PRP04_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP04.Enabled = True
    End Sub

End Class

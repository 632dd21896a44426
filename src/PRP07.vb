''' <summary>
''' Form captioned PRP07; closing it sets MainMenu.NavPRP07 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP07
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP07"
    End Sub

    Private Sub PRP07_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP07.Enabled = True
    End Sub

End Class

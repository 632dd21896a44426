''' <summary>
''' Form captioned PRP06; closing it sets MainMenu.NavPRP06 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP06
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP06"
    End Sub

    Private Sub PRP06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP06.Enabled = True
    End Sub

End Class

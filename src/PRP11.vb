''' <summary>
''' Form captioned PRP11; closing it sets MainMenu.NavPRP11 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP11
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP11"
    End Sub

    Private Sub PRP11_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP11.Enabled = True
    End Sub

End Class

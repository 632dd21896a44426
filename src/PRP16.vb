''' <summary>
''' Form captioned PRP16; closing it sets MainMenu.NavPRP16 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP16
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP16"
    End Sub

    Private Sub PRP16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP16.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRP47; closing it sets MainMenu.NavPRP47 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP47
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP47"
    End Sub

    Private Sub PRP47_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP47.Enabled = True
    End Sub

End Class

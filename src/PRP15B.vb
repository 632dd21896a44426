''' <summary>
''' Form captioned PRP15B; closing it sets MainMenu.NavPRP15B back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP15B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP15B"
    End Sub

    Private Sub PRP15B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP15B.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRP03B; closing it sets MainMenu.NavPRP03B back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP03B
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP03B"
    End Sub

    Private Sub PRP03B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP03B.Enabled = True
    End Sub

End Class

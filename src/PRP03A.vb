''' <summary>
''' Form captioned PRP03A; closing it sets MainMenu.NavPRP03A back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP03A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP03A"
    End Sub

    Private Sub PRP03A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP03A.Enabled = True
    End Sub

End Class

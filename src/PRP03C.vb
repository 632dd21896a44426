''' <summary>
''' Form captioned PRP03C; closing it sets MainMenu.NavPRP03C back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP03C
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP03C"
    End Sub

    Private Sub PRP03C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP03C.Enabled = True
    End Sub

End Class

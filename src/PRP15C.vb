''' <summary>
''' Form captioned PRP15C; closing it sets MainMenu.NavPRP15C back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP15C
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP15C"
    End Sub

    Private Sub PRP15C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP15C.Enabled = True
    End Sub

End Class

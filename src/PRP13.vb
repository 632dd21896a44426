''' <summary>
''' Form captioned PRP13; closing it sets MainMenu.NavPRP13 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP13
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP13"
    End Sub

    Private Sub PRP13_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP13.Enabled = True
    End Sub

End Class

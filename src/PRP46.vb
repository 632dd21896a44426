''' <summary>
''' Form captioned PRP46; closing it sets MainMenu.NavPRP46 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP46
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP46"
    End Sub

    Private Sub PRP46_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP46.Enabled = True
    End Sub

End Class

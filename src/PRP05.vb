''' <summary>
''' Form captioned PRP05; closing it sets MainMenu.NavPRP05 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP05"
    End Sub

    Private Sub PRP05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP05.Enabled = True
    End Sub

End Class

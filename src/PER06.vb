''' <summary>
''' Form captioned PER06; closing it sets MainMenu.NavPER06 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER06
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER06"
    End Sub

    Private Sub PER06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER06.Enabled = True
    End Sub

End Class

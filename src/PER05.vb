''' <summary>
''' Form captioned PER05; closing it sets MainMenu.NavPER05 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PER05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PER05"
    End Sub

    Private Sub PER05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPER05.Enabled = True
    End Sub

End Class

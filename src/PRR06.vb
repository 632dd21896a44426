''' <summary>
''' Form captioned PRR06; closing it sets MainMenu.NavPRR06 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR06
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR06"
    End Sub

    Private Sub PRR06_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR06.Enabled = True
    End Sub

End Class

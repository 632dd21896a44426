''' <summary>
''' Form captioned PRR02; closing it sets MainMenu.NavPRR02 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR02
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR02"
    End Sub

    Private Sub PRR02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR02.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR07; closing it sets MainMenu.NavPRR07 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR07
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR07"
    End Sub

    Private Sub PRR07_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR07.Enabled = True
    End Sub

End Class

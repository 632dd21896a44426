''' <summary>
''' Form captioned PRR17A; closing it sets MainMenu.NavPRR17A back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR17A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR17A"
    End Sub

    Private Sub PRR17A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR17A.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR05A; closing it sets MainMenu.NavPRR05A back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR05A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR05A"
    End Sub

    Private Sub PRR05A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR05A.Enabled = True
    End Sub

End Class

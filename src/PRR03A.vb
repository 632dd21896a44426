''' <summary>
''' Form captioned PRR03A; closing it sets MainMenu.NavPRR03A back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR03A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR03A"
    End Sub

    Private Sub PRR03A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR03A.Enabled = True
    End Sub

End Class

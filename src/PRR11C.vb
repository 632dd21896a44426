''' <summary>
''' Form captioned PRR11C; closing it sets MainMenu.NavPRR11C back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR11C
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR11C"
    End Sub

    Private Sub PRR11C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR11C.Enabled = True
    End Sub

End Class

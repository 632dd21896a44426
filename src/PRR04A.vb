''' <summary>
''' Form captioned PRR04A; closing it sets MainMenu.NavPRR04A back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRR04A
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR04A"
    End Sub

    Private Sub PRR04A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR04A.Enabled = True
    End Sub

End Class

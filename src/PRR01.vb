''' <summary>
''' Form captioned PRR01; closing it sets MainMenu.NavPRR01 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR01"
    End Sub

    Private Sub PRR01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR01.Enabled = True
    End Sub

End Class

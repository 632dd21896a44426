''' <summary>
''' Form captioned PRR29; closing it sets MainMenu.NavPRR29 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR29
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR29"
    End Sub

    Private Sub PRR29_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR29.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRR03; closing it sets MainMenu.NavPRR03 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR03
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR03"
    End Sub

    Private Sub PRR03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR03.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRD05; closing it sets MainMenu.NavPRD05 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRD05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRD05"
    End Sub

    Private Sub PRD05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRD05.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned PRD09; closing it sets MainMenu.NavPRD09 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRD09
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRD09"
    End Sub

    Private Sub PRD09_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRD09.Enabled = True
    End Sub

End Class

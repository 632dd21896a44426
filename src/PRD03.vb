''' <summary>
''' Form captioned PRD03; closing it sets MainMenu.NavPRD03 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRD03
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRD03"
    End Sub

    Private Sub PRD03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRD03.Enabled = True
    End Sub

End Class

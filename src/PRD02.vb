''' <summary>
''' Form captioned PRD02; closing it sets MainMenu.NavPRD02 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRD02
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRD02"
    End Sub

    Private Sub PRD02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRD02.Enabled = True
    End Sub

End Class

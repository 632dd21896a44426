''' <summary>
''' Form captioned PRR19; closing it sets MainMenu.NavPRR19 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRR19
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRR19"
    End Sub

    Private Sub PRR19_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRR19.Enabled = True
    End Sub

End Class

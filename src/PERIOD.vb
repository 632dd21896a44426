''' <summary>
''' Form captioned PERIOD; closing it sets MainMenu.NavPERIOD back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PERIOD
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PERIOD"
    End Sub

    Private Sub PERIOD_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPERIOD.Enabled = True
    End Sub

End Class

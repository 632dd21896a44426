''' <summary>
''' Form captioned PED01; closing it sets MainMenu.NavPED01 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PED01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PED01"
    End Sub

    Private Sub PED01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPED01.Enabled = True
    End Sub

End Class

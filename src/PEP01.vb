''' <summary>
''' Form captioned PEP01; closing it sets MainMenu.NavPEP01 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PEP01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PEP01"
    End Sub

    Private Sub PEP01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPEP01.Enabled = True
    End Sub

End Class

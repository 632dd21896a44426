''' <summary>
''' Form captioned PRP01; closing it sets MainMenu.NavPRP01 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP01
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP01"
    End Sub

    Private Sub PRP01_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP01.Enabled = True
    End Sub

End Class

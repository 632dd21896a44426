''' <summary>
''' Form captioned PEP15; closing it sets MainMenu.NavPEP15 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PEP15
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PEP15"
    End Sub

    Private Sub PEP15_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPEP15.Enabled = True
    End Sub

End Class

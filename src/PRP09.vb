''' <summary>
''' Form captioned PRP09; closing it sets MainMenu.NavPRP09 back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PRP09
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP09"
    End Sub

    Private Sub PRP09_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP09.Enabled = True
    End Sub

End Class

''' <summary>
''' Form titled GL01HO; when it closes, it sets the main menu's NavGL01HO link back to enabled.
''' </summary>
Public Class GL01HO
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "GL01HO"
    End Sub

    Private Sub GL01HO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavGL01HO.Enabled = True
    End Sub

End Class

''' <summary>
''' GL03NN window, opened from the main menu. Its content is not part of this program; it holds only
''' its title and gives its menu link back when it closes.
''' </summary>
Public Class GL03NN
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "GL03NN"
    End Sub

    Private Sub GL03NN_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavGL03NN.Enabled = True
    End Sub

End Class

''' <summary>
''' Form captioned GL03NN; closing it re-enables the menu's NavGL03NN link that was disabled when it
''' opened.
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

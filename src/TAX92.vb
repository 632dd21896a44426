''' <summary>
''' Window titled TAX92 whose constructor adds no controls; closing it enables the menu's NavTAX92
''' link.
''' </summary>
Public Class TAX92
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "TAX92"
    End Sub

    Private Sub TAX92_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavTAX92.Enabled = True
    End Sub

End Class

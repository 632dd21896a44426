''' <summary>
''' Window titled TAX91 whose constructor adds no controls; closing it enables the menu's NavTAX91
''' link.
''' </summary>
Public Class TAX91
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "TAX91"
    End Sub

    Private Sub TAX91_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavTAX91.Enabled = True
    End Sub

End Class

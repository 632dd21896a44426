''' <summary>
''' Window titled SWR02 whose constructor adds no controls; closing it enables the menu's NavSWR02
''' link.
''' </summary>
Public Class SWR02
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "SWR02"
    End Sub

    Private Sub SWR02_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavSWR02.Enabled = True
    End Sub

End Class

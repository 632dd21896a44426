''' <summary>
''' Window titled SWR05 whose constructor adds no controls; closing it enables the menu's NavSWR05
''' link.
''' </summary>
Public Class SWR05
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "SWR05"
    End Sub

    Private Sub SWR05_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavSWR05.Enabled = True
    End Sub

End Class

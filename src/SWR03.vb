''' <summary>
''' Window titled SWR03 whose constructor adds no controls; closing it enables the menu's NavSWR03
''' link.
''' </summary>
Public Class SWR03
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "SWR03"
    End Sub

    Private Sub SWR03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavSWR03.Enabled = True
    End Sub

End Class

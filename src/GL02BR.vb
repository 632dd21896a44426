''' <summary>
''' Window titled GL02BR whose closing turns the main menu's NavGL02BR link back on, so it can
''' reopen.
''' </summary>
Public Class GL02BR
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "GL02BR"
    End Sub

    Private Sub GL02BR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavGL02BR.Enabled = True
    End Sub

End Class

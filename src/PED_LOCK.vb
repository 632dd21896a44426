''' <summary>
''' Form captioned PED_LOCK; closing it sets MainMenu.NavPED_LOCK back to enabled, with no other
''' behaviour.
''' </summary>
Public Class PED_LOCK
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PED_LOCK"
    End Sub

    Private Sub PED_LOCK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPED_LOCK.Enabled = True
    End Sub

End Class

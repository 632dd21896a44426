''' <summary>
''' Form captioned PRP06_LOCK; closing it sets MainMenu.NavPRP06_LOCK back to enabled, with no other
''' behaviour at all.
''' </summary>
Public Class PRP06_LOCK
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Me.Text = "PRP06_LOCK"
    End Sub

    Private Sub PRP06_LOCK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavPRP06_LOCK.Enabled = True
    End Sub

End Class

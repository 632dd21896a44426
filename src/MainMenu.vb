Imports DevExpress.XtraEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose runs even if disposing the component container
        ' throws, so the form's own handle and resources are still released.
        Try
            ' When disposing is False, the call came from the finalizer, and other managed objects
            ' may already be finalized, so the container is left alone. The container can also be
            ' Nothing if the designer never needed to create it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose must run after this class's cleanup, never before, because it tears
            ' down the controls that the components may still reference.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This field initializer runs each time a MainMenu is constructed, after the base Form
    ''' constructor and before InitializeComponent in Sub New. A LoginForm instance therefore exists
    ''' before any control on this form does, whether or not it is ever shown. It is not added to
    ''' the components container, so the Dispose override below does not reach it.
    ''' </summary>
    Private FormLogin As New LoginForm

    ''' <summary>
    ''' InitializeComponent creates every control field above. Until it returns, all of them are
    ''' Nothing, so any code that reads a label or nav item must come after this call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class

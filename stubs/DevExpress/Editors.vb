' Stand-in for the DevExpress XtraEditors and XtraTab controls, built on Windows Forms:
' PanelControl, GroupControl, LabelControl, SimpleButton and XtraTabControl/XtraTabPage are their
' Windows Forms kin; TextEdit is a TextBox with MaxLength, a digits-only Numeric mask, a RegEx mask
' checked on leaving the field, and EnterMoveNextControl.
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        Flat
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        Numeric
        RegEx
    End Enum

    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Repository
    ''' <summary>The settings of a TextEdit; MaxLength and BorderStyle go to its TextBox.</summary>
    Public Class RepositoryItemTextEdit
        Implements ISupportInitialize
        Private ReadOnly owner As TextBox
        Private border As BorderStyles

        Public Sub New(owner As TextBox)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Mask As New MaskProperties

        Public Property MaxLength As Integer
            Get
                Return owner.MaxLength
            End Get
            Set(value As Integer)
                ' A length of zero or less is stored as 32767, so the getter then returns 32767
                ' instead of the 0 that was set; in DevExpress 0 is kept and means no limit.
                owner.MaxLength = If(value <= 0, 32767, value)
            End Set
        End Property

        Public Property BorderStyle As BorderStyles
            Get
                Return border
            End Get
            Set(value As BorderStyles)
                border = value
                ' Every value gives the TextBox a FixedSingle border and is otherwise only kept,
                ' whereas DevExpress draws the border style that was chosen.
                owner.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors

    Public Class TextEdit
        Inherits TextBox

        Public Sub New()
            Properties = New Repository.RepositoryItemTextEdit(Me)
            AllowClosing(Me, Function() Not MaskMatched())
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemTextEdit
        Public Property EnterMoveNextControl As Boolean

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            ' The Numeric mask here admits only the keys 0 to 9 and control keys, and it ignores
            ' EditMask; the DevExpress numeric mask follows EditMask, which can allow a sign or a
            ' decimal separator.
            If Properties.Mask.MaskType = MaskType.Numeric AndAlso Not Char.IsControl(e.KeyChar) AndAlso (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter AndAlso EnterMoveNextControl Then
                MoveNext()
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Private Sub MoveNext()
            Dim top As Control = If(CType(FindForm(), Control), Parent)
            If top IsNot Nothing Then top.SelectNextControl(Me, True, True, True, True)
        End Sub

        ''' <summary>A RegEx mask refuses a non-empty text that the expression does not match in full.</summary>
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If Not MaskMatched() Then e.Cancel = True
            MyBase.OnValidating(e)
        End Sub

        Private Function MaskMatched() As Boolean
            With Properties.Mask
                ' The RegEx mask is checked here only against the whole text when the field is
                ' left; DevExpress applies it while typing and keeps out characters that cannot
                ' lead to a match.
                Return .MaskType <> MaskType.RegEx OrElse Text = "" OrElse Regex.IsMatch(Text, "^(?:" & .EditMask & ")\z")
            End With
        End Function
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public Sub New()
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>Kept only: a GroupBox caption has no font of its own.</summary>
        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label

        Public Sub New()
            Appearance = New AppearanceObject(Me)
            AutoSize = True
            UseMnemonic = False
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
        Public Property ButtonStyle As BorderStyles

        ''' <summary>
        ''' Mono draws a button's caption only inside the face less 4 pixels on each side; a caption
        ''' taller than that is drawn here, centred on the whole face.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If TextRenderer.MeasureText(Text, Font).Height > ClientSize.Height - 8 Then
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraTab

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>Kept only: a TabControl has no header font apart from its pages' font.</summary>
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public Property HeaderAutoFill As DefaultBoolean

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class

End Namespace

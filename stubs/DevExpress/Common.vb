' Stand-in for the shared DevExpress WinForms types (appearance, formats, enums, look and feel),
' built on Windows Forms: plain properties that the controls of this stand-in apply where Windows
' Forms has the same property.
Imports System.ComponentModel

Namespace DevExpress.Utils

    Public Enum HorzAlignment
        [Default]
        Center
        Far
    End Enum

    Public Enum FormatType
        None
        Numeric
    End Enum

    Public Enum DefaultBoolean
        [True]
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    ''' <summary>Font, colour and text options; with an owner control, font and colour go to it.</summary>
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Private fnt As Font
        Private fore As Color

        Public Sub New(Optional owner As Control = Nothing)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Property Font As Font
            Get
                Return fnt
            End Get
            Set(value As Font)
                fnt = value
                If owner IsNot Nothing Then owner.Font = value
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return fore
            End Get
            Set(value As Color)
                fore = value
                If owner IsNot Nothing Then owner.ForeColor = value
            End Set
        End Property

        ''' <summary>The font to use: this one's when set to be used, else the fallback.</summary>
        Friend Function FontOr(fallback As Font) As Font
            Return If(Options.UseFont AndAlso fnt IsNot Nothing, fnt, fallback)
        End Function

        Friend Function Alignment() As DataGridViewContentAlignment
            Select Case TextOptions.HAlignment
                Case HorzAlignment.Center : Return DataGridViewContentAlignment.MiddleCenter
                Case HorzAlignment.Far : Return DataGridViewContentAlignment.MiddleRight
            End Select
            Return DataGridViewContentAlignment.NotSet
        End Function
    End Class

    Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class

    Friend Module Closing
        ''' <summary>
        ''' Lets the control's form close even though the control refuses to be left (a form's
        ''' closing validates its controls first): a cancel is undone while refused() is True.
        ''' </summary>
        Friend Sub AllowClosing(c As Control, refused As Func(Of Boolean))
            AddHandler c.HandleCreated, Sub()
                                            Dim f = c.FindForm()
                                            If f IsNot Nothing Then AddHandler f.FormClosing, Sub(s, e) If e.Cancel AndAlso refused() Then e.Cancel = False
                                        End Sub
        End Sub
    End Module

    ''' <summary>A collection with AddRange that tells its owner of each item added.</summary>
    Public Class OwnedCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Friend Added As Action(Of T)

        Public Sub AddRange(items As T())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, value As T)
            MyBase.InsertItem(index, value)
            If Added IsNot Nothing Then Added(value)
        End Sub
    End Class

End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
    End Enum
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
    End Class

    ''' <summary>Keeps the skin name; Windows Forms draws with its own look.</summary>
    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class
End Namespace

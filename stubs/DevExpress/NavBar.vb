' Stand-in for the DevExpress XtraNavBar control (NavBarControl, groups, items and item links),
' built on Windows Forms: a FlowLayoutPanel showing a caption Label per group and a LinkLabel per
' item link. Clicking an enabled item's link raises the item's LinkClicked; a disabled item's
' links are greyed and raise nothing; Visible hides.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar

    Public Enum NavBarDragDrop
        None
    End Enum

    Public Class NavBarAppearances
        Public ReadOnly Property GroupHeader As New AppearanceObject
        Public ReadOnly Property Item As New AppearanceObject
        ''' <summary>
        ''' The hot-tracked, pressed and navigation-pane-header appearances are only kept; links
        ''' here look the same when hovered or pressed, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property ItemHotTracked As New AppearanceObject
        Public ReadOnly Property ItemPressed As New AppearanceObject
        Public ReadOnly Property NavigationPaneHeader As New AppearanceObject
    End Class

    Public Class NavBarControl
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Private initializing As Boolean

        Public Sub New()
            FlowDirection = FlowDirection.TopDown
            WrapContents = False
            AutoScroll = True
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            BackColor = SystemColors.Window
            Groups.Added = Sub(g)
                               g.NavBar = Me
                               Rebuild()
                           End Sub
        End Sub

        Public ReadOnly Property Groups As New OwnedCollection(Of NavBarGroup)
        Public ReadOnly Property Items As New OwnedCollection(Of NavBarItem)
        Public ReadOnly Property Appearance As New NavBarAppearances
        Public Property ActiveGroup As NavBarGroup
        Public Property DragDropFlags As NavBarDragDrop

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Rebuild()
        End Sub

        ''' <summary>Lays out one caption label per group, then a link label per item link.</summary>
        Friend Sub Rebuild()
            If initializing Then Return
            SuspendLayout()
            Controls.Clear()
            For Each g In Groups
                ' The header width is taken from the bar's width only when Rebuild runs, so a
                ' later resize leaves headers at their old width, unlike DevExpress, whose group
                ' headers follow the bar's width.
                g.Header = New Label With {.AutoSize = False, .UseMnemonic = False, .Height = 22,
                    .Width = Math.Max(ClientSize.Width - 8, 60), .TextAlign = ContentAlignment.MiddleLeft,
                    .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText,
                    .Font = Appearance.GroupHeader.FontOr(New Font(Font, FontStyle.Bold))}
                Dim grp = g
                AddHandler g.Header.Click, Sub() grp.Expanded = Not grp.Expanded
                Controls.Add(g.Header)
                For Each l In g.ItemLinks
                    Dim link = l
                    l.Label = New LinkLabel With {.AutoSize = True, .UseMnemonic = False, .Margin = New Padding(12, 2, 3, 2),
                        .Font = l.Item.Appearance.FontOr(Appearance.Item.FontOr(Font))}
                    AddHandler l.Label.LinkClicked, Sub() link.Item.RaiseLinkClicked()
                    Controls.Add(l.Label)
                Next
                g.Sync()
            Next
            ResumeLayout()
        End Sub
    End Class

    Public Class NavBarGroup
        Private cap As String = ""
        Private vis As Boolean = True
        Private exp As Boolean = True
        Friend NavBar As NavBarControl
        Friend Header As Label

        Public Sub New()
            ItemLinks.Added = Sub(l)
                                  l.Group = Me
                                  If NavBar IsNot Nothing Then NavBar.Rebuild()
                              End Sub
        End Sub

        Public ReadOnly Property ItemLinks As New OwnedCollection(Of NavBarItemLink)
        Public Property Name As String

        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(value As String)
                cap = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value
                Sync()
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return exp
            End Get
            Set(value As Boolean)
                exp = value
                Sync()
            End Set
        End Property

        Friend Sub Sync()
            If Header IsNot Nothing Then
                Header.Text = cap
                Header.Visible = vis
            End If
            For Each l In ItemLinks
                l.Sync()
            Next
        End Sub
    End Class

    Public Class NavBarItemLink
        Friend Group As NavBarGroup
        Friend Label As LinkLabel

        Public Sub New(item As NavBarItem)
            Me.Item = item
            item.Links.Add(Me)
        End Sub

        Public ReadOnly Property Item As NavBarItem

        ''' <summary>Makes the shown link follow its item's caption, Enabled and Visible.</summary>
        Friend Sub Sync()
            If Label Is Nothing Then Return
            Label.Text = Item.Caption
            Label.Enabled = Item.Enabled
            Label.Visible = Item.Visible AndAlso (Group Is Nothing OrElse (Group.Visible AndAlso Group.Expanded))
        End Sub
    End Class

    ''' <summary>
    ''' These arguments carry nothing here, while the DevExpress arguments also give the link that
    ''' was clicked.
    ''' </summary>
    Public Class NavBarLinkEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Private cap As String = ""
        Private en As Boolean = True
        Private vis As Boolean = True
        Friend ReadOnly Links As New List(Of NavBarItemLink)

        Public Event LinkClicked As NavBarLinkEventHandler
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Name As String

        Public Property Caption As String
            Get
                Return cap
            End Get
            Set(value As String)
                cap = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return en
            End Get
            Set(value As Boolean)
                en = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return vis
            End Get
            Set(value As Boolean)
                vis = value
                Sync()
            End Set
        End Property

        Private Sub Sync()
            For Each l In Links
                l.Sync()
            Next
        End Sub

        ''' <summary>What a click on one of the item's links does: raises LinkClicked if enabled.</summary>
        Friend Sub RaiseLinkClicked()
            If en Then RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs)
        End Sub
    End Class

End Namespace

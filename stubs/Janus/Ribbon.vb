' Stands in for the Janus WinForms controls: Janus.Windows.Ribbon.
' The ribbon is a panel docked at the top holding a tool strip with the application menu
' (ControlBoxMenu.LeftCommands) and a tab control with one page per RibbonTab; each RibbonGroup is
' a captioned box with a tool strip of its commands. A ButtonCommand is a tool strip button, a
' DropDownCommand a menu item whose Commands are its sub-items; activating either raises Click
' with a CommandEventArgs. Keys are stored only and need not be unique.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Janus.Windows.Common

Namespace Janus.Windows.Ribbon

    Public Class Ribbon
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly tabControl As New TabControl
        Private ReadOnly menuStrip As New ToolStrip

        Public Sub New()
            Tabs = New RibbonItemCollection(Of RibbonTab)(Sub(t) tabControl.TabPages.Add(t.Page))
            Dock = DockStyle.Top
            tabControl.Dock = DockStyle.Fill
            menuStrip.GripStyle = ToolStripGripStyle.Hidden
            menuStrip.Items.Add(ControlBoxMenu.MenuButton)
            Controls.Add(tabControl)
            Controls.Add(menuStrip)
        End Sub

        Public ReadOnly Property ControlBoxMenu As New RibbonControlBoxMenu
        Public ReadOnly Property Tabs As RibbonItemCollection(Of RibbonTab)
        Public ReadOnly Property SuperTipComponent As New RibbonSuperTipComponent

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' AddRange hands each item to the owner, which puts its control or tool strip item in place.
    ''' </summary>
    Public Class RibbonItemCollection(Of T)
        Private ReadOnly addItem As Action(Of T)

        Friend Sub New(ByVal addItem As Action(Of T))
            Me.addItem = addItem
        End Sub

        Public Sub AddRange(ByVal items() As T)
            For Each item As T In items
                addItem(item)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The application menu: a drop-down button at the left of the ribbon.
    ''' </summary>
    Public Class RibbonControlBoxMenu
        Friend ReadOnly MenuButton As New ToolStripDropDownButton("Menu")

        Friend Sub New()
            LeftCommands = New RibbonItemCollection(Of CommandBase)(Sub(c) MenuButton.DropDownItems.Add(c.Item))
        End Sub

        Public ReadOnly Property LeftCommands As RibbonItemCollection(Of CommandBase)
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
    End Class

    Public Class SuperTipSettings
        ''' <summary>
        ''' Stored only; no image is looked up through this provider.
        ''' </summary>
        Public Property ImageListProvider As Object
    End Class

    ''' <summary>
    ''' Nothing reads AutoPopDelay, Font or ImageList, and no super tip is ever shown over a
    ''' command; the Janus component uses them to show super tips.
    ''' </summary>
    Public Class RibbonSuperTipComponent
        Public Property AutoPopDelay As Integer
        Public Property Font As Font
        Public Property ImageList As ImageList
    End Class

    Public Class RibbonTab
        Friend ReadOnly Page As New TabPage
        Private ReadOnly groupPanel As New FlowLayoutPanel

        Public Sub New()
            Groups = New RibbonItemCollection(Of RibbonGroup)(Sub(g) groupPanel.Controls.Add(g.Box))
            groupPanel.Dock = DockStyle.Fill
            Page.Controls.Add(groupPanel)
        End Sub

        Public ReadOnly Property Groups As RibbonItemCollection(Of RibbonGroup)

        Public Property Text() As String
            Get
                Return Page.Text
            End Get
            Set(ByVal value As String)
                Page.Text = value
            End Set
        End Property

        Public Property Key As String
        Public Property Name As String
        Public ReadOnly Property ForegroundStyle As New FormatStyle
    End Class

    Public Class RibbonGroup
        Friend ReadOnly Box As New GroupBox
        Private ReadOnly strip As New ToolStrip

        Public Sub New()
            Commands = New RibbonItemCollection(Of CommandBase)(Sub(c) strip.Items.Add(c.Item))
            strip.GripStyle = ToolStripGripStyle.Hidden
            strip.Dock = DockStyle.None
            strip.Location = New Point(3, 16)
            Box.AutoSize = True
            Box.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Box.Controls.Add(strip)
        End Sub

        Public ReadOnly Property Commands As RibbonItemCollection(Of CommandBase)

        Public Property Text() As String
            Get
                Return Box.Text
            End Get
            Set(ByVal value As String)
                Box.Text = value
            End Set
        End Property

        Public Property Key As String
        Public Property Name As String
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
        Public ReadOnly Property DialogButtonSuperTipSettings As New SuperTipSettings
    End Class

    Public Class CommandEventArgs
        Inherits EventArgs
    End Class

    Public MustInherit Class CommandBase
        Friend ReadOnly Item As ToolStripItem

        Public Event Click(ByVal sender As Object, ByVal e As CommandEventArgs)

        Friend Sub New(ByVal item As ToolStripItem)
            Me.Item = item
            AddHandler item.Click, AddressOf Item_Click
        End Sub

        Private Sub Item_Click(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(Me, New CommandEventArgs)
        End Sub

        Public Property Text() As String
            Get
                Return Item.Text
            End Get
            Set(ByVal value As String)
                Item.Text = value
            End Set
        End Property

        ''' <summary>
        ''' Image and LargeImage are both shown as the item's image.
        ''' </summary>
        Public Property Image() As Image
            Get
                Return Item.Image
            End Get
            Set(ByVal value As Image)
                Item.Image = value
            End Set
        End Property

        Public Property LargeImage() As Image
            Get
                Return Image
            End Get
            Set(ByVal value As Image)
                Image = value
            End Set
        End Property

        Public Property Key As String
        Public Property Name As String
        ''' <summary>
        ''' Stored only; a command here shows no super tip.
        ''' </summary>
        Public ReadOnly Property SuperTipSettings As New SuperTipSettings
    End Class

    Public Class ButtonCommand
        Inherits CommandBase

        Private _icon As Icon

        Public Sub New()
            MyBase.New(New ToolStripButton With {.TextImageRelation = TextImageRelation.ImageAboveText})
        End Sub

        Public Property Icon() As Icon
            Get
                Return _icon
            End Get
            Set(ByVal value As Icon)
                _icon = value
                If value IsNot Nothing Then Image = value.ToBitmap()
            End Set
        End Property
    End Class

    Public Class DropDownCommand
        Inherits CommandBase

        Public Sub New()
            MyBase.New(New ToolStripMenuItem)
            Commands = New RibbonItemCollection(Of CommandBase)(Sub(c) CType(Item, ToolStripMenuItem).DropDownItems.Add(c.Item))
        End Sub

        Public ReadOnly Property Commands As RibbonItemCollection(Of CommandBase)
    End Class

End Namespace

' Stands in for the Janus WinForms controls: Janus.Windows.UI, .UI.StatusBar, .UI.Dock, .UI.Tab.
' Built on WinForms controls: UIStatusBar on StatusStrip, the dock panels on Panel, UITab on
' TabControl, UITabPage on TabPage. Styling members are stored and otherwise ignored.
Imports System.Collections.Generic
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Janus.Windows.Common

Namespace Janus.Windows.UI

    Public Enum VisualStyle
        Standard
        Office2003
        Office2007
        VS2005
    End Enum

    Public Enum InheritableBoolean
        [Default]
        [True]
        [False]
    End Enum

End Namespace

Namespace Janus.Windows.UI.StatusBar

    Public Class UIStatusBar
        Inherits StatusStrip

        Public Sub New()
            Panels = New UIStatusBarPanelCollection(Me)
        End Sub

        Public ReadOnly Property Panels As UIStatusBarPanelCollection

        Public Property VisualStyle As VisualStyle
    End Class

    Public Class UIStatusBarPanelCollection
        Private ReadOnly owner As UIStatusBar
        Private ReadOnly list As New List(Of UIStatusBarPanel)

        Friend Sub New(ByVal owner As UIStatusBar)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal panels() As UIStatusBarPanel)
            For Each panel As UIStatusBarPanel In panels
                list.Add(panel)
                owner.Items.Add(panel.Label)
            Next
        End Sub

        ''' <summary>
        ''' The panel with that Key, or Nothing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal key As String) As UIStatusBarPanel
            Get
                Return list.Find(Function(p) p.Key = key)
            End Get
        End Property
    End Class

    Public Class UIStatusBarPanel
        Friend ReadOnly Label As New ToolStripStatusLabel

        Public Property Text() As String
            Get
                Return Label.Text
            End Get
            Set(ByVal value As String)
                Label.Text = value
            End Set
        End Property

        Public Property Key As String
        ''' <summary>
        ''' AutoSize, BorderColor and Width are stored only: the label keeps its default size and
        ''' border whatever they hold, unlike the Janus panel, which sizes itself by them.
        ''' </summary>
        Public Property AutoSize As StatusBarPanelAutoSize
        Public Property BorderColor As Color
        ''' <summary>
        ''' Stored only; the panel never draws a progress bar, so setting this changes nothing on
        ''' screen.
        ''' </summary>
        Public Property ProgressBarValue As Integer
        Public Property Width As Integer
    End Class

End Namespace

Namespace Janus.Windows.UI.Dock

    Public Enum PanelGroupStyle
        [Default]
        OutlookNavigator
    End Enum

    ''' <summary>
    ''' Numbered as System.Windows.Forms.DockStyle, to which it is converted.
    ''' </summary>
    Public Enum PanelDockStyle
        Left = 3
        Fill = 5
    End Enum

    Public Enum ActiveCaptionMode
        [Default]
        AlwaysActive
    End Enum

    Public Enum PanelVisualStyle
        Standard
        Office2007
    End Enum

    Public Class GroupSelectedPanelChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal selectedPanel As UIPanelBase)
            Me.SelectedPanel = selectedPanel
        End Sub

        Public ReadOnly Property SelectedPanel As UIPanelBase
    End Class

    ''' <summary>
    ''' Docks the top-level panels in ContainerControl as AddDockPanelInfo says (matched by Id) when
    ''' initialisation ends. A Fill panel in an MDI container stays behind the MDI client area.
    ''' Nested and floating panel info is accepted and ignored: nesting comes from Panels.Add.
    ''' </summary>
    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly dockInfo As New Dictionary(Of Guid, KeyValuePair(Of PanelDockStyle, Size))

        Public Event GroupSelectedPanelChanged(ByVal sender As Object, ByVal e As GroupSelectedPanelChangedEventArgs)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Panels = New UIPanelCollection(Sub(p) p.Manager = Me)
        End Sub

        Public Property ContainerControl As ContainerControl
        Public Property VisualStyle As PanelVisualStyle
        Public ReadOnly Property DefaultPanelSettings As New StyleSettings
        Public ReadOnly Property Panels As UIPanelCollection

        Public Sub BeginPanelInfo()
        End Sub

        Public Sub EndPanelInfo()
        End Sub

        ''' <summary>
        ''' The visible and autoHide arguments are dropped, so a panel recorded as not visible still
        ''' shows and none slides out of view; the Janus manager applies both.
        ''' </summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal dockStyle As PanelDockStyle, ByVal visible As Boolean, ByVal size As Size, ByVal autoHide As Boolean)
            dockInfo(id) = New KeyValuePair(Of PanelDockStyle, Size)(dockStyle, size)
        End Sub

        ''' <summary>
        ''' As in the longer overload, visible is dropped here, so a hidden panel from the designer
        ''' stays visible.
        ''' </summary>
        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal dockStyle As PanelDockStyle, ByVal size As Size, ByVal visible As Boolean)
            dockInfo(id) = New KeyValuePair(Of PanelDockStyle, Size)(dockStyle, size)
        End Sub

        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal parentId As Guid, ByVal groupStyle As PanelGroupStyle, ByVal visible As Boolean, ByVal size As Integer, ByVal selected As Boolean)
        End Sub

        Public Sub AddDockPanelInfo(ByVal id As Guid, ByVal parentId As Guid, ByVal size As Integer, ByVal visible As Boolean)
        End Sub

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal groupStyle As PanelGroupStyle, ByVal visible As Boolean, ByVal location As Point, ByVal size As Size, ByVal autoHide As Boolean)
        End Sub

        Public Sub AddFloatingPanelInfo(ByVal id As Guid, ByVal location As Point, ByVal size As Size, ByVal autoHide As Boolean)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each panel As UIPanelBase In Panels
                If dockInfo.ContainsKey(panel.Id) Then
                    panel.Dock = CType(dockInfo(panel.Id).Key, DockStyle)
                    If panel.Dock = DockStyle.Left Then panel.Width = dockInfo(panel.Id).Value.Width
                End If
            Next
            Dim form As Form = TryCast(ContainerControl, Form)
            If form IsNot Nothing AndAlso form.IsMdiContainer Then
                For Each c As Control In form.Controls
                    If TypeOf c Is MdiClient Then
                        c.BringToFront()
                        Exit For
                    End If
                Next
            End If
        End Sub

        Friend Sub OnGroupSelectedPanelChanged(ByVal panel As UIPanelBase)
            RaiseEvent GroupSelectedPanelChanged(Me, New GroupSelectedPanelChangedEventArgs(panel))
        End Sub
    End Class

    Public Class UIPanelCollection
        Inherits Collection(Of UIPanelBase)

        Private ReadOnly onAdd As Action(Of UIPanelBase)

        Friend Sub New(ByVal onAdd As Action(Of UIPanelBase))
            Me.onAdd = onAdd
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UIPanelBase)
            MyBase.InsertItem(index, item)
            onAdd(item)
        End Sub
    End Class

    ''' <summary>
    ''' What UIPanelGroup and UIPanel share. Closed = True hides the panel; Show() undoes both
    ''' Closed and Visible = False.
    ''' </summary>
    Public MustInherit Class UIPanelBase
        Inherits Panel
        Implements ISupportInitialize

        Private _closed As Boolean
        Friend Manager As UIPanelManager

        Public Property Id As Guid
        Public Property LargeImage As Image
        Public Property ActiveCaptionMode As ActiveCaptionMode

        Public Property Closed() As Boolean
            Get
                Return _closed
            End Get
            Set(ByVal value As Boolean)
                _closed = value
                Visible = Not value
            End Set
        End Property

        Public Shadows Sub Show()
            Closed = False
        End Sub

        Friend Function FindManager() As UIPanelManager
            Dim c As Control = Me
            Do While c IsNot Nothing
                If TypeOf c Is UIPanelBase AndAlso CType(c, UIPanelBase).Manager IsNot Nothing Then Return CType(c, UIPanelBase).Manager
                c = c.Parent
            Loop
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Shows one child panel at a time, filling the group. With GroupStyle OutlookNavigator a
    ''' button per child (its Text, enabled with it) is stacked at the bottom; clicking one selects
    ''' that child and raises the manager's GroupSelectedPanelChanged.
    ''' </summary>
    Public Class UIPanelGroup
        Inherits UIPanelBase

        Private ReadOnly buttonBar As New Panel
        Private _selectedPanel As UIPanelBase
        Private _groupStyle As PanelGroupStyle

        Public Sub New()
            Panels = New UIPanelCollection(AddressOf AddPanel)
            buttonBar.Dock = DockStyle.Bottom
            buttonBar.Height = 0
            buttonBar.Visible = False
            Controls.Add(buttonBar)
        End Sub

        Public ReadOnly Property Panels As UIPanelCollection

        Public Property CaptionVisible As InheritableBoolean
        Public Property StaticGroup As Boolean
        Public ReadOnly Property TabStateStyles As New StyleSettings

        Public Property GroupStyle() As PanelGroupStyle
            Get
                Return _groupStyle
            End Get
            Set(ByVal value As PanelGroupStyle)
                _groupStyle = value
                buttonBar.Visible = (value = PanelGroupStyle.OutlookNavigator)
            End Set
        End Property

        ''' <summary>
        ''' Accepts a child or any panel nested inside one; the child holding it is selected.
        ''' </summary>
        Public Property SelectedPanel() As UIPanelBase
            Get
                Return _selectedPanel
            End Get
            Set(ByVal value As UIPanelBase)
                Dim child As Control = value
                Do While child IsNot Nothing AndAlso child.Parent IsNot Me
                    child = child.Parent
                Loop
                If child Is Nothing OrElse child Is _selectedPanel Then Exit Property
                If _selectedPanel IsNot Nothing Then _selectedPanel.Visible = False
                _selectedPanel = CType(child, UIPanelBase)
                _selectedPanel.Visible = True
                Dim manager As UIPanelManager = FindManager()
                If manager IsNot Nothing Then manager.OnGroupSelectedPanelChanged(_selectedPanel)
            End Set
        End Property

        Private Sub AddPanel(ByVal panel As UIPanelBase)
            panel.Dock = DockStyle.Fill
            panel.Visible = (_selectedPanel Is Nothing)
            If _selectedPanel Is Nothing Then _selectedPanel = panel
            Controls.Add(panel)
            Controls.SetChildIndex(panel, 0)

            Dim button As New Button
            button.Dock = DockStyle.Top
            button.Height = 28
            button.Text = panel.Text
            AddHandler button.Click, Sub(sender, e) SelectedPanel = panel
            AddHandler panel.TextChanged, Sub(sender, e) button.Text = panel.Text
            AddHandler panel.EnabledChanged, Sub(sender, e) button.Enabled = panel.Enabled
            buttonBar.Controls.Add(button)
            button.BringToFront()
            buttonBar.Height = buttonBar.Controls.Count * button.Height
        End Sub
    End Class

    ''' <summary>
    ''' A panel whose InnerContainer fills it.
    ''' </summary>
    Public Class UIPanel
        Inherits UIPanelBase

        Private _innerContainer As UIPanelInnerContainer

        Public Property CloseButtonVisible As InheritableBoolean

        Public Property InnerContainer() As UIPanelInnerContainer
            Get
                Return _innerContainer
            End Get
            Set(ByVal value As UIPanelInnerContainer)
                _innerContainer = value
                value.Dock = DockStyle.Fill
                Controls.Add(value)
            End Set
        End Property
    End Class

    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class

End Namespace

Namespace Janus.Windows.UI.Tab

    Public Enum TabVisualStyle
        Standard
        Office2003
        VisualStudio2005
    End Enum

    Public Class TabEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' TabPages holds every page in order (Index, SelectedIndex and TabPages(i) count them all);
    ''' only pages with TabVisible = True are on the tab control. SelectedTabChanged is raised when
    ''' the selected page really changes, by code or by the user; the first page added is selected.
    ''' A SelectedIndex past the last page leaves no page selected, without the event, so the page
    ''' selected next raises it even when it was the selected one.
    ''' The selection is kept here, so it works before the control has a window handle.
    ''' </summary>
    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize

        Private _selectedTab As UITabPage
        Private _showTabs As Boolean = True
        Private syncing As Boolean

        Public Event SelectedTabChanged(ByVal sender As Object, ByVal e As TabEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            TabPages = New UITabPageCollection(Me)
        End Sub

        Public Property VisualStyle As TabVisualStyle
        Public Shadows ReadOnly Property TabPages As UITabPageCollection

        ''' <summary>
        ''' False hides the tab strip; pages are then switched by code only.
        ''' </summary>
        Public Property ShowTabs() As Boolean
            Get
                Return _showTabs
            End Get
            Set(ByVal value As Boolean)
                _showTabs = value
                If value Then
                    Appearance = TabAppearance.Normal
                    SizeMode = TabSizeMode.Normal
                Else
                    Appearance = TabAppearance.FlatButtons
                    ItemSize = New Size(0, 1)
                    SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property

        Public Shadows Property SelectedTab() As UITabPage
            Get
                Return _selectedTab
            End Get
            Set(ByVal value As UITabPage)
                If value Is Nothing OrElse value Is _selectedTab Then Exit Property
                _selectedTab = value
                If MyBase.TabPages.Contains(value) Then MyBase.SelectedTab = value
                RaiseEvent SelectedTabChanged(Me, New TabEventArgs)
            End Set
        End Property

        Public Shadows Property SelectedIndex() As Integer
            Get
                Return TabPages.IndexOf(_selectedTab)
            End Get
            Set(ByVal value As Integer)
                If value < TabPages.Count Then SelectedTab = TabPages(value) Else _selectedTab = Nothing
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not syncing Then SelectedTab = CType(MyBase.SelectedTab, UITabPage)
        End Sub

        Friend Sub PageAdded(ByVal page As UITabPage)
            If page.TabVisible Then MyBase.TabPages.Add(page)
            If _selectedTab Is Nothing Then SelectedTab = page
        End Sub

        ''' <summary>
        ''' Puts the tab control's pages back in line with TabPages after a TabVisible change.
        ''' </summary>
        Friend Sub SyncPages()
            syncing = True
            MyBase.TabPages.Clear()
            For Each page As UITabPage In TabPages
                If page.TabVisible Then MyBase.TabPages.Add(page)
            Next
            If _selectedTab IsNot Nothing AndAlso _selectedTab.TabVisible Then MyBase.SelectedTab = _selectedTab
            syncing = False
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UITabPageCollection
        Inherits Collection(Of UITabPage)

        Private ReadOnly owner As UITab

        Friend Sub New(ByVal owner As UITab)
            Me.owner = owner
        End Sub

        Public Sub AddRange(ByVal pages() As UITabPage)
            For Each page As UITabPage In pages
                Add(page)
            Next
        End Sub

        ''' <summary>
        ''' The page whose Key, or else whose Text, equals key; Nothing if none does.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UITabPage
            Get
                For Each page As UITabPage In Me
                    If page.Key = key Then Return page
                Next
                For Each page As UITabPage In Me
                    If page.Text = key Then Return page
                Next
                Return Nothing
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UITabPage)
            MyBase.InsertItem(index, item)
            item.Owner = owner
            owner.PageAdded(item)
        End Sub
    End Class

    Public Class UITabPage
        Inherits TabPage

        Private _tabVisible As Boolean = True
        Friend Owner As UITab

        Public Property Key As String
        Public ReadOnly Property StateStyles As New StyleSettings

        ''' <summary>
        ''' Position in the owning UITab's TabPages (-1 when not added).
        ''' </summary>
        Public ReadOnly Property Index() As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.TabPages.IndexOf(Me)
            End Get
        End Property

        Public Property TabVisible() As Boolean
            Get
                Return _tabVisible
            End Get
            Set(ByVal value As Boolean)
                _tabVisible = value
                If Owner IsNot Nothing Then Owner.SyncPages()
            End Set
        End Property
    End Class

End Namespace

' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinToolbars): a plain stand-in written from the suite's callers =====
' The toolbars manager keeps its tools (by key) and toolbars, shows them in its container as a WinForms
' menu bar / tool strips (popup menus as drop-downs), follows each tool's shared Caption, Visible and
' Enabled, and raises ToolClick with the clicked tool.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinToolbars

    Public Enum DockedPosition
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
        Floating = 4
    End Enum

    Public Enum ToolbarStyle
        [Default] = 0
        Office2000 = 1
        OfficeXP = 2
        Office2003 = 3
        VisualStudio2005 = 4
        Office2007 = 5
        Office2010 = 6
        Office2013 = 7
    End Enum

    Public Enum ToolDisplayStyle
        [Default] = 0
        ImageOnlyOnToolbars = 1
        TextOnlyAlways = 2
        TextOnlyInMenus = 3
        ImageAndText = 4
        DefaultForToolType = 5
    End Enum

    Public Class AppearancesHolder
        Public Property Appearance As AppearanceBase = New Appearance()
    End Class

    ''' <summary>The settings a tool shares over all its instances (by key).</summary>
    Public Class SharedProps
        Friend Event Changed As EventHandler
        Private _caption As String
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ToolTipText As String
        Public Property StatusText As String
        Public Property Category As String
        Public Property CustomizerCaption As String
        Public Property DescriptionOnMenu As String
        Public Property Shortcut As Shortcut
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Width As Integer
        Public Property Spring As Boolean
        Public Property Tag As Object
        Public Property AppearancesSmall As New AppearancesHolder()
        Public Property AppearancesLarge As New AppearancesHolder()
    End Class

    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Visible As DefaultableBoolean
        Public Property Caption As String
        Public Property Width As Integer
        Public Property DisplayStyle As ToolDisplayStyle
    End Class

    Public MustInherit Class ToolBase
        Private _shared As New SharedProps()
        Protected Sub New(key As String)
            Me.Key = key
        End Sub
        Public Property Key As String
        Public Property Tag As Object
        Public ReadOnly Property InstanceProps As New InstanceProps()
        Friend Manager As UltraToolbarsManager
        Public ReadOnly Property ToolbarsManager As UltraToolbarsManager
            Get
                Return Manager
            End Get
        End Property
        ''' <summary>The shared settings (those of the manager's tool of the same key).</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                If Manager IsNot Nothing Then
                    Dim root = Manager.Tools.Find(Key)
                    If root IsNot Nothing AndAlso root IsNot Me Then Return root.SharedProps
                End If
                Return _shared
            End Get
        End Property
        Public ReadOnly Property SharedPropsInternal As SharedProps
            Get
                Return _shared
            End Get
        End Property
        Public Property EnabledResolved As Boolean
            Get
                Return SharedProps.Enabled
            End Get
            Set(value As Boolean)
                SharedProps.Enabled = value
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return Key
        End Function
    End Class

    Public Class ButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class LabelTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class StateButtonTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Checked As Boolean
        Public Property MenuDisplayStyle As Integer
    End Class

    Public Class TextBoxTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Text As String
    End Class

    Public Class PopupMenuTool
        Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
            Tools = New ToolsCollection(Nothing)
        End Sub
        Public ReadOnly Property Tools As ToolsCollection
        Public Property DropDownArrowStyle As Integer
        Public Property Settings As New MenuSettings()
    End Class

    Public Class ToolsCollection
        Implements IEnumerable(Of ToolBase), IEnumerable
        Private ReadOnly _items As New List(Of ToolBase)
        Private ReadOnly _manager As UltraToolbarsManager
        Friend Sub New(manager As UltraToolbarsManager)
            _manager = manager
        End Sub
        Default Public ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t = Find(key)
                If t Is Nothing Then Throw New KeyNotFoundException("Key not found: " & key)
                Return t
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As ToolBase
            Get
                Return _items(index)
            End Get
        End Property
        Friend Function Find(key As String) As ToolBase
            Return _items.FirstOrDefault(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Find(key) IsNot Nothing
        End Function
        Public Function Add(tool As ToolBase) As ToolBase
            _items.Add(tool)
            If _manager IsNot Nothing Then tool.Manager = _manager : _manager.Changed()
            Return tool
        End Function
        Public Sub AddRange(tools As ToolBase())
            For Each t In tools
                _items.Add(t)
                If _manager IsNot Nothing Then t.Manager = _manager
            Next
            If _manager IsNot Nothing Then _manager.Changed()
        End Sub
        Public Sub Remove(tool As ToolBase)
            _items.Remove(tool)
            If _manager IsNot Nothing Then _manager.Changed()
        End Sub
        Public Sub Clear()
            _items.Clear()
            If _manager IsNot Nothing Then _manager.Changed()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of ToolBase) Implements IEnumerable(Of ToolBase).GetEnumerator
            Return _items.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
            Tools = New ToolsCollection(Nothing)
        End Sub
        Public Property Key As String
        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property DockedPosition As DockedPosition
        Public Property IsMainMenuBar As Boolean
        Public Property Visible As Boolean = True
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property ShowInToolbarList As Boolean = True
        Public Property Settings As New MenuSettings()
        Public ReadOnly Property Tools As ToolsCollection
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return Tools
            End Get
        End Property
    End Class

    Public Class ToolbarsCollection
        Inherits System.Collections.ObjectModel.Collection(Of UltraToolbar)
        Friend Manager As UltraToolbarsManager
        Public Sub AddRange(toolbars As UltraToolbar())
            For Each t In toolbars
                Add(t)
            Next
            If Manager IsNot Nothing Then Manager.Changed()
        End Sub
        Default Public Overloads ReadOnly Property Item(key As String) As UltraToolbar
            Get
                Return Me.First(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Me.Any(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class MenuSettings
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property HotTrackAppearance As AppearanceBase = New Appearance()
        Public Property IconAreaAppearance As AppearanceBase = New Appearance()
        Public Property IconAreaExpandedAppearance As AppearanceBase = New Appearance()
        Public Property PressedAppearance As AppearanceBase = New Appearance()
        Public Property EditAppearance As AppearanceBase = New Appearance()
        Public Property ToolAppearance As AppearanceBase = New Appearance()
        Public Property SideStripAppearance As AppearanceBase = New Appearance()
        Public Property UseLargeImages As DefaultableBoolean
        Public Property ShowToolTips As DefaultableBoolean
        Public Property ToolDisplayStyle As ToolDisplayStyle
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tool As ToolBase
        Public ReadOnly Property ListToolItem As Object
        Public Sub New(tool As ToolBase, Optional listToolItem As Object = Nothing)
            Me.Tool = tool
            Me.ListToolItem = listToolItem
        End Sub
    End Class

    Public Class ToolDropdownEventArgs
        Inherits EventArgs
        Public ReadOnly Property Tool As ToolBase
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
    End Class

    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)

    ''' <summary>Where a manager's toolbars dock in its container.</summary>
    Public Class UltraToolbarsDockArea
        Inherits Panel
        Private _manager As UltraToolbarsManager
        Public Property DockedPosition As DockedPosition
        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return _manager
            End Get
            Set(value As UltraToolbarsManager)
                _manager = value
                If value IsNot Nothing Then value.Changed()
            End Set
        End Property
        Public Property UseAppStyling As Boolean = True
    End Class

    ' =====================================================================================
    Public Class UltraToolbarsManager
        Inherits Component
        Implements ISupportInitialize

        Public Event ToolClick As ToolClickEventHandler
        Public Event BeforeToolDropdown As EventHandler(Of ToolDropdownEventArgs)
        Public Event AfterToolCloseup As EventHandler(Of ToolDropdownEventArgs)

        Private ReadOnly _tools As ToolsCollection
        Private ReadOnly _toolbars As New ToolbarsCollection()
        Private _container As Control
        Private _initializing As Boolean
        Private ReadOnly _strips As New List(Of ToolStrip)
        Private ReadOnly _items As New List(Of KeyValuePair(Of ToolBase, ToolStripItem))

        Public Sub New()
            _tools = New ToolsCollection(Me)
            _toolbars.Manager = Me
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Tools As ToolsCollection
            Get
                Return _tools
            End Get
        End Property
        Public ReadOnly Property Toolbars As ToolbarsCollection
            Get
                Return _toolbars
            End Get
        End Property
        Public Property DockWithinContainer As Control
            Get
                Return _container
            End Get
            Set(value As Control)
                _container = value
                Changed()
            End Set
        End Property
        Public Property DockWithinContainerBaseType As Type
        Public Property DesignerFlags As Integer
        Public Property MenuSettings As New MenuSettings()
        ''' <summary>
        ''' ToolbarSettings, Style, ImageListLarge, ImageSizeLarge, LockToolbars and the other
        ''' settings below are only stored in this stub. MenuSettings is used only for its back and
        ''' fore colour. None of these change how the strips look, as they would in the Infragistics
        ''' manager.
        ''' </summary>
        Public Property ToolbarSettings As New MenuSettings()
        Public Property Style As ToolbarStyle
        Public Property ShowFullMenusDelay As Integer
        Public Property ShowQuickCustomizeButton As Boolean
        Public Property ShowMenuShadows As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property ImageListSmall As ImageList
        Public Property ImageListLarge As ImageList
        Public Property ImageSizeSmall As Size
        Public Property ImageSizeLarge As Size
        Public Property LockToolbars As Boolean
        Public Property RuntimeCustomizationOptions As Integer
        Public Property AlwaysShowMenusExpanded As DefaultableBoolean
        Public Property Office2007UICompatibility As Boolean

        ''' <summary>Raises ToolClick for the tool of the key, as a click on it does.</summary>
        Public Sub PerformToolClick(key As String)
            Dim t = _tools.Find(key)
            If t IsNot Nothing Then RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
        End Sub

        Friend Sub Changed()
            If _initializing Then Return
            Render()
        End Sub

        Private Function Resolve(t As ToolBase) As ToolBase
            Dim root = _tools.Find(t.Key)
            Return If(root, t)
        End Function

        ''' <summary>Makes the menu bar and tool strips from the toolbars, in the top dock area (or the container).</summary>
        Private Sub Render()
            For Each s In _strips
                If s.Parent IsNot Nothing Then s.Parent.Controls.Remove(s)
                s.Dispose()
            Next
            _strips.Clear()
            _items.Clear()
            If _container Is Nothing Then Return
            Dim host As Control = _container
            For Each c As Control In _container.Controls
                Dim da = TryCast(c, UltraToolbarsDockArea)
                If da IsNot Nothing AndAlso da.ToolbarsManager Is Me AndAlso da.DockedPosition = DockedPosition.Top Then host = da
            Next
            ' Every visible toolbar becomes a strip docked at the top. It goes in a top dock area
            ' bound to this manager, or else in the container itself. DockedPosition,
            ' FloatingLocation and FloatingSize are ignored, unlike the Infragistics manager,
            ' which docks each toolbar at its own side or floats it.
            For Each tb In _toolbars.OrderByDescending(Function(x) x.DockedRow).ThenByDescending(Function(x) x.DockedColumn)
                If Not tb.Visible Then Continue For
                Dim strip As ToolStrip = If(tb.IsMainMenuBar OrElse tb.Tools.Any(Function(x) TypeOf Resolve(x) Is PopupMenuTool), New MenuStrip(), New ToolStrip())
                strip.Dock = DockStyle.Top
                strip.Text = tb.Text
                Dim app = MenuSettings.Appearance
                If app.HasBackColor Then strip.BackColor = app.BackColor
                If app.HasForeColor Then strip.ForeColor = app.ForeColor
                ' IsFirstInGroup adds no separator between the tools of a toolbar here, only
                ' inside menus, unlike the Infragistics manager.
                For Each t In tb.Tools
                    Dim it = MakeItem(t, TypeOf strip Is MenuStrip)
                    If it IsNot Nothing Then strip.Items.Add(it)
                Next
                _strips.Add(strip)
                host.Controls.Add(strip)
                If host Is _container Then
                    strip.SendToBack()
                    AddHandler _container.ControlAdded, Sub(snd, ev) If Not strip.IsDisposed AndAlso ev.Control IsNot strip Then strip.SendToBack()
                End If
            Next
            If TypeOf host Is UltraToolbarsDockArea AndAlso _strips.Count > 0 Then host.Height = _strips.Sum(Function(s) s.Height)
        End Sub

        ''' <summary>Shows a popup menu tool of this manager as a context menu at a point of a control.</summary>
        Friend Sub ShowPopup(popup As PopupMenuTool, owner As Control, location As Point)
            Dim root = TryCast(Resolve(popup), PopupMenuTool)
            If root Is Nothing Then root = popup
            RaiseEvent BeforeToolDropdown(Me, New ToolDropdownEventArgs(root))
            Dim menu As New ContextMenuStrip()
            Dim children = root.Tools.ToList()
            If children.Count = 0 Then children = popup.Tools.ToList()
            For Each c In children
                If c.InstanceProps.IsFirstInGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator())
                Dim it = MakeItem(c, True, False)
                If it IsNot Nothing Then menu.Items.Add(it)
            Next
            AddHandler menu.Closed, Sub(s, e) RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(root))
            menu.Show(owner, location)
        End Sub

        Private Function MakeItem(instance As ToolBase, inMenu As Boolean, Optional live As Boolean = True) As ToolStripItem
            Dim t = Resolve(instance)
            t.Manager = Me
            Dim item As ToolStripItem
            If TypeOf t Is PopupMenuTool Then
                Dim mi As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
                Dim popupInstance = TryCast(instance, PopupMenuTool)
                Dim children = CType(t, PopupMenuTool).Tools.ToList()
                If children.Count = 0 AndAlso popupInstance IsNot Nothing Then children = popupInstance.Tools.ToList()
                For Each c In children
                    If c.InstanceProps.IsFirstInGroup AndAlso mi.DropDownItems.Count > 0 Then mi.DropDownItems.Add(New ToolStripSeparator())
                    Dim ci = MakeItem(c, True, live)
                    If ci IsNot Nothing Then mi.DropDownItems.Add(ci)
                Next
                AddHandler mi.DropDownOpening, Sub(s, e) RaiseEvent BeforeToolDropdown(Me, New ToolDropdownEventArgs(t))
                AddHandler mi.DropDownClosed, Sub(s, e) RaiseEvent AfterToolCloseup(Me, New ToolDropdownEventArgs(t))
                item = mi
            ElseIf TypeOf t Is LabelTool Then
                item = New ToolStripLabel()
            ElseIf inMenu Then
                item = New ToolStripMenuItem()
                AddHandler item.Click, Sub(s, e) OnItemClick(t)
            Else
                item = New ToolStripButton()
                AddHandler item.Click, Sub(s, e) OnItemClick(t)
            End If
            item.Name = t.Key
            item.Tag = t
            Dim props = t.SharedProps
            ApplyProps(item, props, instance)
            If live Then
                AddHandler props.Changed, Sub(s, e) ApplyProps(item, props, instance)
                _items.Add(New KeyValuePair(Of ToolBase, ToolStripItem)(t, item))
            End If
            Return item
        End Function

        ''' <summary>
        ''' In this stub a StateButtonTool's Checked is toggled on click but never shown on its
        ''' item, unlike the Infragistics manager, which draws the tool as checked. StatusText,
        ''' DisplayStyle, Width, Spring, AppearancesLarge and the instance Width and DisplayStyle
        ''' are ignored as well.
        ''' </summary>
        Private Sub ApplyProps(item As ToolStripItem, props As SharedProps, instance As ToolBase)
            item.Text = If(Not String.IsNullOrEmpty(instance.InstanceProps.Caption), instance.InstanceProps.Caption, If(props.Caption, instance.Key))
            item.Visible = props.Visible AndAlso instance.InstanceProps.Visible <> DefaultableBoolean.False
            item.Enabled = props.Enabled
            item.ToolTipText = props.ToolTipText
            Dim img = props.AppearancesSmall.Appearance.ImageAsImage(ImageListSmall)
            If img IsNot Nothing Then item.Image = img
            Dim mi = TryCast(item, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso props.Shortcut <> Shortcut.None Then
                Try
                    mi.ShortcutKeys = CType(props.Shortcut, Keys)
                Catch ex As Exception
                End Try
            End If
        End Sub

        Private Sub OnItemClick(t As ToolBase)
            Dim sb = TryCast(t, StateButtonTool)
            If sb IsNot Nothing Then sb.Checked = Not sb.Checked
            RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Render()
        End Sub
    End Class

End Namespace

' ===== Stand-in for Infragistics (Infragistics.Win.Misc): a plain stand-in written from the suite's callers =====
' UltraButton, UltraLabel, UltraPanel, UltraGroupBox and UltraDropDownButton are the WinForms Button, Label,
' Panel and GroupBox with the Infragistics settings kept; their Appearance maps colours, font and image.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default] = 0
        Office2000 = 1
        OfficeXP = 2
        Office2003 = 3
        VisualStudio2005 = 4
        Office2007 = 5
        XP = 6
        Rectangular = 7
    End Enum

    Public Enum GroupBoxHeaderPosition
        [Default] = 0
        TopInsideBorder = 1
        TopOnBorder = 2
        TopOutsideBorder = 3
        BottomInsideBorder = 4
        BottomOnBorder = 5
        BottomOutsideBorder = 6
        LeftInsideBorder = 7
        LeftOnBorder = 8
        LeftOutsideBorder = 9
        RightInsideBorder = 10
        RightOnBorder = 11
        RightOutsideBorder = 12
    End Enum

    Public Enum GroupBoxBorderStyle
        [Default] = 0
        None = 1
        Rectangular3D = 2
        RectangularSolid = 3
        RectangularInset = 4
        RectangularRaised = 5
        RectangularDotted = 6
        RectangularDashed = 7
        RectangularEtched = 8
        RectangularSoft = 9
        RectangularInsetSoft = 10
        RectangularRaisedSoft = 11
        HeaderSolid = 12
        HeaderDouble3D = 13
        HeaderDoubleSolid = 14
        Rounded = 15
    End Enum

    Public Enum PopupStyle
        [Default] = 0
        Segmented = 1
        DropDown = 2
    End Enum

    ' =====================================================================================
    Public Class UltraButton
        Inherits Button
        Implements ISupportInitialize

        Private ReadOnly _look As LookKeeper
        Private ReadOnly _appearance As AppearanceSlot
        Private ReadOnly _pressed As New AppearanceSlot(Nothing)
        Private ReadOnly _hot As New AppearanceSlot(Nothing)
        Private ReadOnly _focus As New AppearanceSlot(Nothing)
        Private _imageSize As Size = Size.Empty
        Private _acceptsFocus As Boolean = True

        Public Sub New()
            _look = New LookKeeper(Me)
            _appearance = New AppearanceSlot(AddressOf ApplyAppearance)
        End Sub
        ''' <summary>The space between the button's border and its image and text, as a width and height.</summary>
        Public Shadows Property Padding As Size
            Get
                Return New Size(MyBase.Padding.Left, MyBase.Padding.Top)
            End Get
            Set(value As Size)
                MyBase.Padding = New Padding(value.Width, value.Height, value.Width, value.Height)
            End Set
        End Property

        Public Property Appearance As AppearanceBase
            Get
                Return _appearance.Value
            End Get
            Set(value As AppearanceBase)
                _appearance.Value = value
            End Set
        End Property
        ''' <summary>
        ''' PressedAppearance, HotTrackAppearance and FocusAppearance sit in slots with no change
        ''' callback and are never applied in this stub. The Infragistics button shows them while
        ''' pressed, under the mouse or focused.
        ''' </summary>
        Public Property PressedAppearance As AppearanceBase
            Get
                Return _pressed.Value
            End Get
            Set(value As AppearanceBase)
                _pressed.Value = value
            End Set
        End Property
        Public Property HotTrackAppearance As AppearanceBase
            Get
                Return _hot.Value
            End Get
            Set(value As AppearanceBase)
                _hot.Value = value
            End Set
        End Property
        Public Property FocusAppearance As AppearanceBase
            Get
                Return _focus.Value
            End Get
            Set(value As AppearanceBase)
                _focus.Value = value
            End Set
        End Property

        Public Property ImageSize As Size
            Get
                Return _imageSize
            End Get
            Set(value As Size)
                _imageSize = value
                ApplyAppearance()
            End Set
        End Property

        ''' <summary>False: a click doesn't take the focus (touch-screen keys).</summary>
        Public Property AcceptsFocus As Boolean
            Get
                Return _acceptsFocus
            End Get
            Set(value As Boolean)
                _acceptsFocus = value
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        ''' <summary>
        ''' ShowOutline, ShowFocusRect, UseHotTracking, UseFlatMode, ButtonStyle and the
        ''' style-library settings are only stored in this stub, while the Infragistics button draws
        ''' by them.
        ''' </summary>
        Public Property ShowOutline As Boolean = True
        Public Property ShowFocusRect As Boolean = True
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property UseHotTracking As DefaultableBoolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property WrapText As Boolean = True
        Public Property ImageTransparentColor As Color = Color.Transparent
        Public Property ImageList As ImageList
        Public Property ShapeImage As Image
        Public Property StyleLibraryName As String
        Public Property StyleSetName As String

        ''' <summary>The back colour the button paints with (kept for the code that reads it).</summary>
        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            _look.FontSetFromOutside()
            MyBase.OnFontChanged(e)
            If Not _look.Applying AndAlso _appearance.IsSet Then _look.Apply(_appearance.Peek)
        End Sub

        Private Sub ApplyAppearance()
            Dim app = _appearance.Peek
            If app Is Nothing Then Return
            _look.Apply(app)
            Dim img = app.ImageAsImage(ImageList)
            If img IsNot Nothing Then
                If Not _imageSize.IsEmpty AndAlso img.Size <> _imageSize Then
                    Try
                        img = New Bitmap(img, _imageSize)
                    Catch
                    End Try
                End If
                Image = img
                ImageAlign = AppearanceBase.ToContentAlignment(app.ImageHAlign, app.ImageVAlign, ContentAlignment.MiddleCenter)
                ' Image and text placed alike (a table's picture with its name on it) lie over each other.
                Dim placedAlike = app.ImageHAlign <> HAlign.Default AndAlso app.ImageHAlign = app.TextHAlign AndAlso app.ImageVAlign = app.TextVAlign
                If placedAlike Then
                    TextImageRelation = TextImageRelation.Overlay
                ElseIf Not String.IsNullOrEmpty(Text) Then
                    TextImageRelation = TextImageRelation.ImageBeforeText
                End If
            End If
            TextAlign = AppearanceBase.ToContentAlignment(app.TextHAlign, app.TextVAlign, ContentAlignment.MiddleCenter)
        End Sub

        ''' <summary>Raises Click whether or not the button takes the focus.</summary>
        Public Shadows Sub PerformClick()
            OnClick(EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyAppearance()
        End Sub
    End Class

    ' =====================================================================================
    ''' <summary>A button with a drop-down part showing its PopupItem (a control) under it.</summary>
    Public Class UltraDropDownButton
        Inherits UltraButton

        Public Event DroppingDown As CancelEventHandler
        Public Event ClosedUp As EventHandler

        Public Property PopupItem As Object
        Public Property PopupItemKey As String
        Public Property PopupItemProvider As Object
        Public Property Style As PopupStyle
        ''' <summary>
        ''' ShowDropDownArrow and Style are only stored, so this stub draws no drop-down arrow and
        ''' no separate drop-down part. The Infragistics button draws them when these settings ask
        ''' for them.
        ''' </summary>
        Public Property ShowDropDownArrow As Boolean = True

        Private _host As ToolStripDropDown

        Public ReadOnly Property IsDroppedDown As Boolean
            Get
                Return _host IsNot Nothing AndAlso _host.Visible
            End Get
        End Property

        Public Sub DropDown()
            Dim e As New CancelEventArgs()
            RaiseEvent DroppingDown(Me, e)
            If e.Cancel Then Return
            Dim popupTool = TryCast(PopupItem, Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            If popupTool IsNot Nothing Then
                If popupTool.ToolbarsManager IsNot Nothing Then popupTool.ToolbarsManager.ShowPopup(popupTool, Me, New Point(0, Height))
                Return
            End If
            Dim ctl As Control = Nothing
            If TypeOf PopupItem Is UltraPopupControlContainer Then
                ctl = CType(PopupItem, UltraPopupControlContainer).PopupControl
            ElseIf TypeOf PopupItem Is Control Then
                ctl = CType(PopupItem, Control)
            End If
            If ctl Is Nothing Then Return
            _host = New ToolStripDropDown()
            _host.Items.Add(New ToolStripControlHost(ctl))
            AddHandler _host.Closed, Sub(s, a) RaiseEvent ClosedUp(Me, EventArgs.Empty)
            _host.Show(Me, New Point(0, Height))
        End Sub

        Public Sub CloseUp()
            If _host IsNot Nothing Then _host.Close()
        End Sub
    End Class

    Public Class UltraPopupControlContainer
        Inherits Component
        Public Property PopupControl As Control
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub Show(owner As Control)
            If PopupControl Is Nothing Then Return
            Dim host As New ToolStripDropDown()
            host.Items.Add(New ToolStripControlHost(PopupControl))
            host.Show(owner, New Point(0, owner.Height))
        End Sub
        Public Sub Close()
            If PopupControl IsNot Nothing AndAlso PopupControl.Parent IsNot Nothing Then PopupControl.Parent.Hide()
        End Sub
    End Class

    ' =====================================================================================
    Public Class UltraLabel
        Inherits Label
        Implements ISupportInitialize

        Private ReadOnly _look As LookKeeper
        Private ReadOnly _appearance As AppearanceSlot
        Private ReadOnly _hot As New AppearanceSlot(Nothing)

        Public Sub New()
            _look = New LookKeeper(Me)
            _appearance = New AppearanceSlot(AddressOf ApplyAppearance)
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return _appearance.Value
            End Get
            Set(value As AppearanceBase)
                _appearance.Value = value
            End Set
        End Property
        ''' <summary>
        ''' HotTrackAppearance is kept in a slot with no change callback and is never applied here.
        ''' The Infragistics label uses it while the mouse is over the label.
        ''' </summary>
        Public Property HotTrackAppearance As AppearanceBase
            Get
                Return _hot.Value
            End Get
            Set(value As AppearanceBase)
                _hot.Value = value
            End Set
        End Property

        ''' <summary>
        ''' The inner and outer border styles are only stored, so this stub draws none of the
        ''' Infragistics borders they select.
        ''' </summary>
        Public Property BorderStyleInner As UIElementBorderStyle
        Public Property BorderStyleOuter As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property UseHotTracking As DefaultableBoolean
        Public Property ImageSize As Size
        Public Property ImageTransparentColor As Color = Color.Transparent
        Public Property TextRenderingMode As TextRenderingMode
        Public Property WrapText As Boolean = True
        Public Property ImageList As ImageList
        Public Property StyleLibraryName As String
        Public Property StyleSetName As String

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            _look.FontSetFromOutside()
            MyBase.OnFontChanged(e)
            If Not _look.Applying AndAlso _appearance.IsSet Then _look.Apply(_appearance.Peek)
        End Sub

        Private Sub ApplyAppearance()
            Dim app = _appearance.Peek
            If app Is Nothing Then Return
            _look.Apply(app)
            Dim img = app.ImageAsImage(ImageList)
            If img IsNot Nothing Then
                Image = img
                ImageAlign = AppearanceBase.ToContentAlignment(app.ImageHAlign, app.ImageVAlign, ContentAlignment.MiddleLeft)
            End If
            TextAlign = AppearanceBase.ToContentAlignment(app.TextHAlign, app.TextVAlign, ContentAlignment.TopLeft)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyAppearance()
        End Sub
    End Class

    ' =====================================================================================
    ''' <summary>The area of an UltraPanel that holds its child controls.</summary>
    Public Class PanelClientArea
        Inherits Panel

        ''' <summary>The panel's two-colour gradient (BackColor to BackColor2), drawn plain: across or down.</summary>
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            Dim owner = TryCast(Parent, UltraPanel)
            Dim app = If(owner Is Nothing, Nothing, owner.Appearance)
            If app Is Nothing OrElse Not app.HasBackColor OrElse app.BackColor2.IsEmpty OrElse app.BackGradientStyle = GradientStyle.None OrElse
                app.BackGradientStyle = GradientStyle.Default OrElse ClientRectangle.Width <= 0 OrElse ClientRectangle.Height <= 0 Then
                MyBase.OnPaintBackground(e)
                Return
            End If
            ' Only the horizontal and horizontal-bump styles run across. Every other style,
            ' including the elliptical, radial and glass ones, is drawn as a plain vertical
            ' two-colour gradient, whereas Infragistics paints each style in its own shape.
            Dim across = app.BackGradientStyle = GradientStyle.Horizontal OrElse app.BackGradientStyle = GradientStyle.HorizontalBump
            Using b As New Drawing2D.LinearGradientBrush(ClientRectangle, app.BackColor, app.BackColor2,
                                                         If(across, Drawing2D.LinearGradientMode.Horizontal, Drawing2D.LinearGradientMode.Vertical))
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub
    End Class

    Public Class UltraPanel
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _look As LookKeeper
        Private ReadOnly _appearance As AppearanceSlot
        Private ReadOnly _client As PanelClientArea

        Public Sub New()
            _look = New LookKeeper(Me)
            _appearance = New AppearanceSlot(AddressOf ApplyAppearance)
            _client = New PanelClientArea() With {.Dock = DockStyle.Fill, .Name = "ClientArea"}
            MyBase.Controls.Add(_client)
        End Sub

        Public ReadOnly Property ClientArea As PanelClientArea
            Get
                Return _client
            End Get
        End Property

        Public Property Appearance As AppearanceBase
            Get
                Return _appearance.Value
            End Get
            Set(value As AppearanceBase)
                _appearance.Value = value
            End Set
        End Property

        ''' <summary>
        ''' BorderStyle is only stored, so this stub draws no Infragistics border around the panel.
        ''' </summary>
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property StyleLibraryName As String
        Public Property StyleSetName As String

        Public Overrides Property AutoScroll As Boolean
            Get
                Return _client IsNot Nothing AndAlso _client.AutoScroll
            End Get
            Set(value As Boolean)
                If _client IsNot Nothing Then _client.AutoScroll = value
            End Set
        End Property

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            _look.FontSetFromOutside()
            MyBase.OnFontChanged(e)
        End Sub

        ''' <summary>
        ''' The client area takes the panel's size at once, not at the next layout (which the designer code
        ''' suspends): the controls anchored in it then keep the distances the designer gave them.
        ''' </summary>
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If _client IsNot Nothing AndAlso _client.Dock = DockStyle.Fill Then _client.Bounds = DisplayRectangle
        End Sub

        Private Sub ApplyAppearance()
            Dim app = _appearance.Peek
            If app Is Nothing Then Return
            _look.Apply(app)
            If app.ImageBackground IsNot Nothing Then BackgroundImage = app.ImageBackground
            If _client IsNot Nothing Then _client.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' =====================================================================================
    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly _look As LookKeeper
        Private ReadOnly _appearance As AppearanceSlot
        Private ReadOnly _content As New AppearanceSlot(Nothing)
        Private ReadOnly _header As New AppearanceSlot(Nothing)

        Public Sub New()
            _look = New LookKeeper(Me)
            _appearance = New AppearanceSlot(AddressOf ApplyAppearance)
        End Sub

        Public Property Appearance As AppearanceBase
            Get
                Return _appearance.Value
            End Get
            Set(value As AppearanceBase)
                _appearance.Value = value
            End Set
        End Property
        ''' <summary>
        ''' ContentAreaAppearance and HeaderAppearance are held in slots with no change callback and
        ''' are never applied here. The Infragistics group box paints its content area and header
        ''' with them.
        ''' </summary>
        Public Property ContentAreaAppearance As AppearanceBase
            Get
                Return _content.Value
            End Get
            Set(value As AppearanceBase)
                _content.Value = value
            End Set
        End Property
        Public Property HeaderAppearance As AppearanceBase
            Get
                Return _header.Value
            End Get
            Set(value As AppearanceBase)
                _header.Value = value
            End Set
        End Property

        ''' <summary>
        ''' BorderStyle, ViewStyle, HeaderPosition and HeaderBorderStyle are only stored, and the
        ''' box is drawn as a plain WinForms GroupBox whatever they say.
        ''' </summary>
        Public Shadows Property BorderStyle As GroupBoxBorderStyle
        Public Property ViewStyle As GroupBoxViewStyle
        Public Property HeaderPosition As GroupBoxHeaderPosition
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property HeaderBorderStyle As UIElementBorderStyle
        Public Property ContentPadding As Padding
        Public Property Expanded As Boolean = True
        Public Property StyleLibraryName As String
        Public Property StyleSetName As String

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            _look.FontSetFromOutside()
            MyBase.OnFontChanged(e)
        End Sub

        Private Sub ApplyAppearance()
            Dim app = _appearance.Peek
            If app IsNot Nothing Then _look.Apply(app)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

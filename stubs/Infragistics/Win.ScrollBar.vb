' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinScrollBar): a plain stand-in written from the suite's callers =====
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinScrollBar

    Public Enum ScrollBarViewStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Office2010 = 3
    End Enum

    Public Enum ScrollBarArrowStyle
        [Default] = 0
        None = 1
        BothAtLeftTop = 2
        BothAtRightBottom = 3
        OneAtEachEnd = 4
    End Enum

    ''' <summary>The look of a scroll bar; kept as set.</summary>
    Public Class ScrollBarLook
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property ButtonAppearance As AppearanceBase = New Appearance()
        Public Property ThumbAppearance As AppearanceBase = New Appearance()
        Public Property TrackAppearance As AppearanceBase = New Appearance()
        Public Property ScrollBarArrowStyle As ScrollBarArrowStyle
        Public Property ViewStyle As ScrollBarViewStyle
        Public Property MinMaxButtonsVisible As Boolean
        Public Property ShowMinMaxButtons As DefaultableBoolean
    End Class

    ''' <summary>A scroll bar: a WinForms vertical or horizontal scroll bar by Orientation.</summary>
    Public Class UltraScrollBar
        Inherits UserControl
        Implements ISupportInitialize

        Private _bar As ScrollBar
        Private _orientation As Orientation = Orientation.Horizontal
        Public Event Scroll As ScrollEventHandler
        Public Event ValueChanged As EventHandler

        Public Sub New()
            MakeBar()
        End Sub

        Private Sub MakeBar()
            Dim min = 0, max = 100, val = 0, small = 1, large = 10
            If _bar IsNot Nothing Then
                min = _bar.Minimum : max = _bar.Maximum : val = _bar.Value : small = _bar.SmallChange : large = _bar.LargeChange
                Controls.Remove(_bar)
            End If
            _bar = If(_orientation = Orientation.Horizontal, CType(New HScrollBar(), ScrollBar), New VScrollBar())
            _bar.Dock = DockStyle.Fill
            _bar.Minimum = min : _bar.Maximum = max : _bar.SmallChange = small : _bar.LargeChange = large : _bar.Value = val
            AddHandler _bar.Scroll, Sub(s, e) RaiseEvent Scroll(Me, e)
            AddHandler _bar.ValueChanged, Sub(s, e) RaiseEvent ValueChanged(Me, e)
            Controls.Add(_bar)
        End Sub

        Public Property Orientation As Orientation
            Get
                Return _orientation
            End Get
            Set(value As Orientation)
                If value <> _orientation Then
                    _orientation = value
                    MakeBar()
                End If
            End Set
        End Property
        Public Property Minimum As Integer
            Get
                Return _bar.Minimum
            End Get
            Set(value As Integer)
                _bar.Minimum = value
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _bar.Maximum
            End Get
            Set(value As Integer)
                _bar.Maximum = value
            End Set
        End Property
        Public Property Value As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, value))
            End Set
        End Property
        Public Property SmallChange As Integer
            Get
                Return _bar.SmallChange
            End Get
            Set(value As Integer)
                _bar.SmallChange = value
            End Set
        End Property
        Public Property LargeChange As Integer
            Get
                Return _bar.LargeChange
            End Get
            Set(value As Integer)
                _bar.LargeChange = value
            End Set
        End Property
        ''' <summary>
        ''' ScrollBarLook, Appearance, UseOsThemes and UseAppStyling are only stored in this stub.
        ''' The bar shown is a plain WinForms scroll bar, unlike the Infragistics control, which
        ''' draws itself with these settings.
        ''' </summary>
        Public Property ScrollBarLook As New ScrollBarLook()
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

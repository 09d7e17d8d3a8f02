' ===== Stand-in for Infragistics (embeddable editors, Infragistics.Win.UltraWinEditors): a plain stand-in written from the suite's callers =====
' EmbeddableTextBoxWithUIPermissions is the text box the editors put in front of the user (its Parent is
' the control it edits for); EmbeddableEditorBase is a cell's editor; UltraPictureBox is a PictureBox;
' UltraCalculator is a working four-operation calculator.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win

    ''' <summary>The text box an editor shows while it has the focus.</summary>
    Public Class EmbeddableTextBoxWithUIPermissions
        Inherits TextBox
    End Class

    ''' <summary>The text box a grid cell is edited in.</summary>
    Public Class EmbeddableGridTextBox
        Inherits DataGridViewTextBoxEditingControl
    End Class

    ''' <summary>The editor of a grid cell: its value and, while the cell is edited, the edit text box.</summary>
    Public Class EmbeddableEditorBase
        Private ReadOnly _getBox As Func(Of TextBoxBase)
        Private ReadOnly _getValue As Func(Of Object)
        Private ReadOnly _setValue As Action(Of Object)

        Friend Sub New(getBox As Func(Of TextBoxBase), getValue As Func(Of Object), setValue As Action(Of Object))
            _getBox = getBox
            _getValue = getValue
            _setValue = setValue
        End Sub

        Private ReadOnly Property Box As TextBoxBase
            Get
                Return If(_getBox Is Nothing, Nothing, _getBox())
            End Get
        End Property

        Public Property Value As Object
            Get
                Dim b = Box
                If b IsNot Nothing Then Return b.Text
                Return _getValue()
            End Get
            Set(v As Object)
                Dim b = Box
                If b IsNot Nothing Then
                    b.Text = If(v Is Nothing, "", v.ToString())
                Else
                    _setValue(v)
                End If
            End Set
        End Property
        Public ReadOnly Property CurrentEditText As String
            Get
                Dim v = Value
                Return If(v Is Nothing OrElse v Is DBNull.Value, "", v.ToString())
            End Get
        End Property
        Public ReadOnly Property IsInEditMode As Boolean
            Get
                Return Box IsNot Nothing
            End Get
        End Property
        ''' <summary>
        ''' IsValid is fixed at True in this stub, while the Infragistics editor reports whether its
        ''' current edit text can be turned into a valid value.
        ''' </summary>
        Public ReadOnly Property IsValid As Boolean
            Get
                Return True
            End Get
        End Property
        Public ReadOnly Property SupportsSelectableText As Boolean
            Get
                Return Box IsNot Nothing
            End Get
        End Property
        Public Property SelectionStart As Integer
            Get
                Dim b = Box
                Return If(b Is Nothing, 0, b.SelectionStart)
            End Get
            Set(v As Integer)
                Dim b = Box
                If b IsNot Nothing Then b.SelectionStart = v
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Dim b = Box
                Return If(b Is Nothing, 0, b.SelectionLength)
            End Get
            Set(v As Integer)
                Dim b = Box
                If b IsNot Nothing Then b.SelectionLength = v
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Dim b = Box
                Return If(b Is Nothing, "", b.SelectedText)
            End Get
            Set(v As String)
                Dim b = Box
                If b IsNot Nothing Then b.SelectedText = v
            End Set
        End Property
        Public ReadOnly Property TextLength As Integer
            Get
                Return CurrentEditText.Length
            End Get
        End Property
        ''' <summary>
        ''' Both arguments are ignored and nothing changes here: the edit text box stays, so
        ''' IsInEditMode keeps its value. The Infragistics editor leaves edit mode and keeps the
        ''' edit text only when applyChanges is true.
        ''' </summary>
        Public Function ExitEditMode(forceExit As Boolean, applyChanges As Boolean) As Boolean
            Return True
        End Function
    End Class

    ''' <summary>The editor of a cell with an input mask.</summary>
    Public Class EditorWithMask
        Inherits EmbeddableEditorBase
        Friend Sub New(getBox As Func(Of TextBoxBase), getValue As Func(Of Object), setValue As Action(Of Object))
            MyBase.New(getBox, getValue, setValue)
        End Sub
    End Class

    Public Class EditorWithText
        Inherits EmbeddableEditorBase
        Friend Sub New(getBox As Func(Of TextBoxBase), getValue As Func(Of Object), setValue As Action(Of Object))
            MyBase.New(getBox, getValue, setValue)
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraPictureBox
        Inherits PictureBox
        Implements ISupportInitialize

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        ''' <summary>An Image (other objects are kept and not shown).</summary>
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(value As Object)
                MyBase.Image = TryCast(value, Image)
            End Set
        End Property
        ''' <summary>
        ''' The border, appearance, theme and image settings from here on are only stored, and this
        ''' stub paints as a plain PictureBox. The Infragistics picture box draws its border and
        ''' appearance from them.
        ''' </summary>
        Public Property BorderShadowColor As Color
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property AutoSize As Boolean
        Public Property DefaultImage As Image
        Public Property ScaleImage As Integer
        Public Property ImageTransparentColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinEditors.UltraWinCalc

    ''' <summary>A calculator key: Key is what PushButton takes, Text what it shows.</summary>
    Public Class CalculatorButton
        Public Sub New()
        End Sub
        Public Sub New(buttonIndex As Integer)
            Me.ButtonIndex = buttonIndex
        End Sub
        Public Property ButtonIndex As Integer
        Public Property Key As String
        Public Property Text As String
        Public Property KeyCodeValue As Short
        Public Property KeyCodeAlternateValue As Short
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property Visible As Boolean = True
    End Class

    Public Class CalculatorButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of CalculatorButton)
        Friend Event Changed As EventHandler
        Public Sub AddRange(buttons As CalculatorButton())
            For Each b In buttons
                Add(b)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A four-operation calculator: the display in Text, its keys as buttons, PushButton(key) as a key press.</summary>
    Public Class UltraCalculator
        Inherits Control
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler

        Private ReadOnly _display As New Label() With {.Dock = DockStyle.Top, .Height = 40, .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = Windows.Forms.BorderStyle.Fixed3D}
        Private ReadOnly _keys As New TableLayoutPanel() With {.Dock = DockStyle.Fill, .ColumnCount = 5, .RowCount = 4}
        Private ReadOnly _buttons As New CalculatorButtonsCollection()
        Private ReadOnly _decimal As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Private _entry As String = "0"
        Private _acc As Decimal
        Private _op As String = ""
        Private _fresh As Boolean = True

        Public Sub New()
            Controls.Add(_keys)
            Controls.Add(_display)
            For i = 0 To 4 : _keys.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 20)) : Next
            For i = 0 To 3 : _keys.RowStyles.Add(New RowStyle(SizeType.Percent, 25)) : Next
            For Each k In {"7", "8", "9", "/", "C", "4", "5", "6", "*", "CE", "1", "2", "3", "-", "=", "0", ".", "+"}
                Dim key = k
                Dim b As New Button() With {.Text = If(key = ".", _decimal, key), .Dock = DockStyle.Fill, .TabStop = False}
                AddHandler b.Click, Sub(s, e) PushButton(key)
                _keys.Controls.Add(b)
            Next
            AddHandler _buttons.Changed, Sub(s, e) RelabelKeys()
            ShowEntry()
        End Sub

        Private Sub RelabelKeys()
            For Each cb In _buttons
                For Each b As Button In _keys.Controls
                    If cb.Key IsNot Nothing AndAlso (b.Text = cb.Key OrElse (cb.Key = "." AndAlso b.Text = _decimal)) AndAlso cb.Text IsNot Nothing Then b.Text = cb.Text
                Next
            Next
        End Sub

        Public ReadOnly Property Buttons As CalculatorButtonsCollection
            Get
                Return _buttons
            End Get
        End Property
        ''' <summary>
        ''' Appearance, ButtonAppearance, BorderStyle, UseFlatMode and the styling settings below
        ''' are only stored and never reach the display or keys in this stub, unlike the
        ''' Infragistics calculator, which paints with them. ShowMemoryButtons is likewise never
        ''' read, so no memory keys appear.
        ''' </summary>
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property ButtonAppearance As AppearanceBase = New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ShowFocus As Boolean
        Public Property ShowMemoryButtons As Boolean
        Public Property UseFlatMode As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True

        ''' <summary>The number shown.</summary>
        Public ReadOnly Property Value As Decimal
            Get
                Return ParseEntry()
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return _display.Text
            End Get
            Set(v As String)
                Dim d As Decimal
                If Decimal.TryParse(If(v, "").TrimEnd(","c, "."c), d) Then
                    _entry = d.ToString(Globalization.CultureInfo.CurrentCulture)
                    _fresh = True
                    ShowEntry()
                End If
            End Set
        End Property

        Private Function ParseEntry() As Decimal
            Dim d As Decimal
            Decimal.TryParse(_entry, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, d)
            Return d
        End Function

        Private Sub ShowEntry()
            _display.Text = _entry
            MyBase.Text = _entry
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Apply()
            Dim x = ParseEntry()
            Select Case _op
                Case "+" : _acc += x
                Case "-" : _acc -= x
                Case "*" : _acc *= x
                Case "/"
                    If x = 0 Then
                        _entry = "E" : _op = "" : _fresh = True : ShowEntry()
                        Return
                    End If
                    _acc /= x
                Case Else : _acc = x
            End Select
            _entry = _acc.ToString(Globalization.CultureInfo.CurrentCulture)
        End Sub

        ''' <summary>Acts as a press of the key: a digit, the decimal point, + - * /, =, C (all clear) or CE (clear entry).</summary>
        Public Sub PushButton(key As String)
            Select Case key
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    If _fresh OrElse _entry = "0" Then _entry = key Else _entry &= key
                    _fresh = False
                Case ".", ",", _decimal
                    If _fresh Then _entry = "0" : _fresh = False
                    If Not _entry.Contains(_decimal) Then _entry &= _decimal
                Case "+", "-", "*", "/"
                    If Not _fresh OrElse _op = "" Then Apply()
                    _op = key
                    _fresh = True
                Case "="
                    Apply()
                    _op = ""
                    _fresh = True
                Case "C"
                    _entry = "0" : _acc = 0 : _op = "" : _fresh = True
                Case "CE"
                    _entry = "0" : _fresh = True
                Case Else
                    Return
            End Select
            ShowEntry()
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled Then Return
            If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse e.KeyChar = ","c Then PushButton(e.KeyChar.ToString()) : e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            RelabelKeys()
        End Sub
    End Class

End Namespace

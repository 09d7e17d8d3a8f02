' ===== Stand-in for Infragistics (Infragistics.Win.Appearance): a plain stand-in written from the suite's callers =====
' An Appearance keeps every look setting as set. The controls of this stand-in map the plain ones
' (back and fore colour, bold and size of the font, image and its alignment) onto their WinForms
' counterpart; gradients, alphas and themes are kept and not painted.
Imports System.Drawing

Namespace Infragistics.Win

    Public Class FontData
        Private _bold As DefaultableBoolean, _italic As DefaultableBoolean, _underline As DefaultableBoolean, _strikeout As DefaultableBoolean
        Private _name As String = Nothing
        Private _size As Single = 0
        Friend Event Changed As EventHandler

        Private Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Bold As DefaultableBoolean
            Get
                Return _bold
            End Get
            Set(value As DefaultableBoolean)
                _bold = value : OnChanged()
            End Set
        End Property
        Public Property Italic As DefaultableBoolean
            Get
                Return _italic
            End Get
            Set(value As DefaultableBoolean)
                _italic = value : OnChanged()
            End Set
        End Property
        Public Property Underline As DefaultableBoolean
            Get
                Return _underline
            End Get
            Set(value As DefaultableBoolean)
                _underline = value : OnChanged()
            End Set
        End Property
        Public Property Strikeout As DefaultableBoolean
            Get
                Return _strikeout
            End Get
            Set(value As DefaultableBoolean)
                _strikeout = value : OnChanged()
            End Set
        End Property
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value : OnChanged()
            End Set
        End Property
        Public Property SizeInPoints As Single
            Get
                Return _size
            End Get
            Set(value As Single)
                _size = value : OnChanged()
            End Set
        End Property

        Public Property BoldAsString As String
            Get
                Return _bold.ToString()
            End Get
            Set(value As String)
                Bold = ParseDefaultable(value)
            End Set
        End Property
        Public Property ItalicAsString As String
            Get
                Return _italic.ToString()
            End Get
            Set(value As String)
                Italic = ParseDefaultable(value)
            End Set
        End Property
        Public Property UnderlineAsString As String
            Get
                Return _underline.ToString()
            End Get
            Set(value As String)
                Underline = ParseDefaultable(value)
            End Set
        End Property
        Public Property StrikeoutAsString As String
            Get
                Return _strikeout.ToString()
            End Get
            Set(value As String)
                Strikeout = ParseDefaultable(value)
            End Set
        End Property

        Friend Shared Function ParseDefaultable(value As String) As DefaultableBoolean
            If value Is Nothing Then Return DefaultableBoolean.Default
            Select Case value.Trim().ToLowerInvariant()
                Case "true" : Return DefaultableBoolean.True
                Case "false" : Return DefaultableBoolean.False
                Case Else : Return DefaultableBoolean.Default
            End Select
        End Function

        Public ReadOnly Property HasFontData As Boolean
            Get
                Return _bold <> DefaultableBoolean.Default OrElse _italic <> DefaultableBoolean.Default OrElse
                    _underline <> DefaultableBoolean.Default OrElse _strikeout <> DefaultableBoolean.Default OrElse
                    _size > 0 OrElse Not String.IsNullOrEmpty(_name)
            End Get
        End Property

        Public Sub Reset()
            _bold = DefaultableBoolean.Default : _italic = DefaultableBoolean.Default
            _underline = DefaultableBoolean.Default : _strikeout = DefaultableBoolean.Default
            _name = Nothing : _size = 0
            OnChanged()
        End Sub

        ''' <summary>The font that results from this data laid over a base font (Nothing when nothing is set).</summary>
        Public Function CreateFont(baseFont As Font) As Font
            If Not HasFontData OrElse baseFont Is Nothing Then Return Nothing
            Dim style = baseFont.Style
            style = Apply(style, FontStyle.Bold, _bold)
            style = Apply(style, FontStyle.Italic, _italic)
            style = Apply(style, FontStyle.Underline, _underline)
            style = Apply(style, FontStyle.Strikeout, _strikeout)
            Dim size = If(_size > 0, _size, baseFont.SizeInPoints)
            Dim family = If(String.IsNullOrEmpty(_name), baseFont.FontFamily.Name, _name)
            Try
                Return New Font(family, size, style, GraphicsUnit.Point, baseFont.GdiCharSet)
            Catch
                Return New Font(baseFont.FontFamily, size, style, GraphicsUnit.Point)
            End Try
        End Function

        Private Shared Function Apply(style As FontStyle, flag As FontStyle, value As DefaultableBoolean) As FontStyle
            If value = DefaultableBoolean.True Then Return style Or flag
            If value = DefaultableBoolean.False Then Return style And Not flag
            Return style
        End Function
    End Class

    ''' <summary>The look settings of an element; Appearance is the one the designers create.</summary>
    Public Class AppearanceBase
        Implements ICloneable

        Private ReadOnly _values As New Dictionary(Of String, Object)
        Private WithEvents _font As New FontData()
        ''' <summary>Raised whenever a setting changes, so the control that shows it can follow.</summary>
        Public Event PropertyChanged As EventHandler

        Private Sub _font_Changed(sender As Object, e As EventArgs) Handles _font.Changed
            RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub

        Protected Function GetValue(Of T)(name As String) As T
            Dim v As Object = Nothing
            If _values.TryGetValue(name, v) Then Return CType(v, T)
            Return Nothing
        End Function

        Protected Sub SetValue(name As String, value As Object)
            _values(name) = value
            RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub

        Public Function HasValue(name As String) As Boolean
            Return _values.ContainsKey(name)
        End Function

        Public Property Key As String
        Public Property Tag As Object

        Public ReadOnly Property FontData As FontData
            Get
                Return _font
            End Get
        End Property

        Public Property BackColor As Color
            Get
                Return GetValue(Of Color)("BackColor")
            End Get
            Set(value As Color)
                SetValue("BackColor", value)
            End Set
        End Property
        Public Property BackColor2 As Color
            Get
                Return GetValue(Of Color)("BackColor2")
            End Get
            Set(value As Color)
                SetValue("BackColor2", value)
            End Set
        End Property
        Public Property BackColorDisabled As Color
            Get
                Return GetValue(Of Color)("BackColorDisabled")
            End Get
            Set(value As Color)
                SetValue("BackColorDisabled", value)
            End Set
        End Property
        Public Property BackColorDisabled2 As Color
            Get
                Return GetValue(Of Color)("BackColorDisabled2")
            End Get
            Set(value As Color)
                SetValue("BackColorDisabled2", value)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return GetValue(Of Color)("ForeColor")
            End Get
            Set(value As Color)
                SetValue("ForeColor", value)
            End Set
        End Property
        Public Property ForeColorDisabled As Color
            Get
                Return GetValue(Of Color)("ForeColorDisabled")
            End Get
            Set(value As Color)
                SetValue("ForeColorDisabled", value)
            End Set
        End Property
        Public Property BorderColor As Color
            Get
                Return GetValue(Of Color)("BorderColor")
            End Get
            Set(value As Color)
                SetValue("BorderColor", value)
            End Set
        End Property
        Public Property BorderColor2 As Color
            Get
                Return GetValue(Of Color)("BorderColor2")
            End Get
            Set(value As Color)
                SetValue("BorderColor2", value)
            End Set
        End Property
        Public Property BorderColor3DBase As Color
            Get
                Return GetValue(Of Color)("BorderColor3DBase")
            End Get
            Set(value As Color)
                SetValue("BorderColor3DBase", value)
            End Set
        End Property
        Public Property BackGradientStyle As GradientStyle
            Get
                Return GetValue(Of GradientStyle)("BackGradientStyle")
            End Get
            Set(value As GradientStyle)
                SetValue("BackGradientStyle", value)
            End Set
        End Property
        Public Property BackHatchStyle As Integer
            Get
                Return GetValue(Of Integer)("BackHatchStyle")
            End Get
            Set(value As Integer)
                SetValue("BackHatchStyle", value)
            End Set
        End Property
        Public Property BackColorAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("BackColorAlpha")
            End Get
            Set(value As Alpha)
                SetValue("BackColorAlpha", value)
            End Set
        End Property
        Public Property BorderAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("BorderAlpha")
            End Get
            Set(value As Alpha)
                SetValue("BorderAlpha", value)
            End Set
        End Property
        Public Property ImageAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ImageAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ImageAlpha", value)
            End Set
        End Property
        Public Property ForegroundAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ForegroundAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ForegroundAlpha", value)
            End Set
        End Property
        Public Property ThemedElementAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ThemedElementAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ThemedElementAlpha", value)
            End Set
        End Property
        Public Property ImageBackgroundAlpha As Alpha
            Get
                Return GetValue(Of Alpha)("ImageBackgroundAlpha")
            End Get
            Set(value As Alpha)
                SetValue("ImageBackgroundAlpha", value)
            End Set
        End Property
        Public Property AlphaLevel As Short
            Get
                Return GetValue(Of Short)("AlphaLevel")
            End Get
            Set(value As Short)
                SetValue("AlphaLevel", value)
            End Set
        End Property
        ''' <summary>An Image, or an index/key into the owner's image list.</summary>
        Public Property Image As Object
            Get
                Return GetValue(Of Object)("Image")
            End Get
            Set(value As Object)
                SetValue("Image", value)
            End Set
        End Property
        Public Property ImageBackground As Image
            Get
                Return GetValue(Of Image)("ImageBackground")
            End Get
            Set(value As Image)
                SetValue("ImageBackground", value)
            End Set
        End Property
        Public Property ImageBackgroundStyle As Integer
            Get
                Return GetValue(Of Integer)("ImageBackgroundStyle")
            End Get
            Set(value As Integer)
                SetValue("ImageBackgroundStyle", value)
            End Set
        End Property
        Public Property ImageHAlign As HAlign
            Get
                Return GetValue(Of HAlign)("ImageHAlign")
            End Get
            Set(value As HAlign)
                SetValue("ImageHAlign", value)
            End Set
        End Property
        Public Property ImageVAlign As VAlign
            Get
                Return GetValue(Of VAlign)("ImageVAlign")
            End Get
            Set(value As VAlign)
                SetValue("ImageVAlign", value)
            End Set
        End Property
        Public Property TextHAlign As HAlign
            Get
                Return GetValue(Of HAlign)("TextHAlign")
            End Get
            Set(value As HAlign)
                SetValue("TextHAlign", value)
            End Set
        End Property
        Public Property TextVAlign As VAlign
            Get
                Return GetValue(Of VAlign)("TextVAlign")
            End Get
            Set(value As VAlign)
                SetValue("TextVAlign", value)
            End Set
        End Property
        Public Property TextHAlignAsString As String
            Get
                Return TextHAlign.ToString()
            End Get
            Set(value As String)
                TextHAlign = ParseEnum(Of HAlign)(value)
            End Set
        End Property
        Public Property TextVAlignAsString As String
            Get
                Return TextVAlign.ToString()
            End Get
            Set(value As String)
                TextVAlign = ParseEnum(Of VAlign)(value)
            End Set
        End Property
        Public Property TextTrimming As TextTrimming
            Get
                Return GetValue(Of TextTrimming)("TextTrimming")
            End Get
            Set(value As TextTrimming)
                SetValue("TextTrimming", value)
            End Set
        End Property
        Public Property Cursor As Cursor
            Get
                Return GetValue(Of Cursor)("Cursor")
            End Get
            Set(value As Cursor)
                SetValue("Cursor", value)
            End Set
        End Property

        Private Shared Function ParseEnum(Of T As Structure)(value As String) As T
            Dim result As T
            If value IsNot Nothing AndAlso [Enum].TryParse(value.Trim(), True, result) Then Return result
            Return Nothing
        End Function

        Public Sub ResetForeColor()
            If _values.Remove("ForeColor") Then RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub ResetBackColor()
            If _values.Remove("BackColor") Then RaiseEvent PropertyChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub Reset()
            _values.Clear()
            _font.Reset()
        End Sub

        ''' <summary>Copies the settings that are set here onto another appearance.</summary>
        Public Sub MergeData(ByRef target As AppearanceBase)
            ' This stub copies every value set here over the target, replacing what the target
            ' already holds; it does not copy FontData and raises no PropertyChanged on the
            ' target. Infragistics' MergeData works differently: it fills in only the properties
            ' that are still unset in the target data (and only those requested), so when
            ' appearances are resolved in priority order, the earlier appearance wins.
            If target Is Nothing Then Return
            For Each kv In _values
                target._values(kv.Key) = kv.Value
            Next
        End Sub

        Public Function Clone() As Object Implements ICloneable.Clone
            Dim copy = New Appearance()
            For Each kv In _values
                copy._values(kv.Key) = kv.Value
            Next
            copy.FontData.Bold = _font.Bold : copy.FontData.Italic = _font.Italic
            copy.FontData.Underline = _font.Underline : copy.FontData.Strikeout = _font.Strikeout
            copy.FontData.Name = _font.Name : copy.FontData.SizeInPoints = _font.SizeInPoints
            Return copy
        End Function

        ' ----- mapping onto WinForms -----

        Friend ReadOnly Property HasBackColor As Boolean
            Get
                Return _values.ContainsKey("BackColor") AndAlso Not BackColor.IsEmpty
            End Get
        End Property
        Friend ReadOnly Property HasForeColor As Boolean
            Get
                Return _values.ContainsKey("ForeColor") AndAlso Not ForeColor.IsEmpty
            End Get
        End Property

        Friend Function ImageAsImage(Optional list As ImageList = Nothing) As Image
            Dim o = Image
            If TypeOf o Is Image Then Return CType(o, Image)
            If list IsNot Nothing AndAlso o IsNot Nothing Then
                Try
                    If TypeOf o Is Integer AndAlso CInt(o) >= 0 AndAlso CInt(o) < list.Images.Count Then Return list.Images(CInt(o))
                    If TypeOf o Is String AndAlso list.Images.ContainsKey(CStr(o)) Then Return list.Images(CStr(o))
                Catch
                End Try
            End If
            Return Nothing
        End Function

        Friend Shared Function ToContentAlignment(h As HAlign, v As VAlign, defaultAlign As ContentAlignment) As ContentAlignment
            If h = HAlign.Default AndAlso v = VAlign.Default Then Return defaultAlign
            Dim row As Integer = 1, col As Integer = 1
            Select Case defaultAlign
                Case ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight : row = 0
                Case ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight : row = 2
            End Select
            Select Case defaultAlign
                Case ContentAlignment.TopLeft, ContentAlignment.MiddleLeft, ContentAlignment.BottomLeft : col = 0
                Case ContentAlignment.TopRight, ContentAlignment.MiddleRight, ContentAlignment.BottomRight : col = 2
            End Select
            If h <> HAlign.Default Then col = CInt(h) - 1
            If v <> VAlign.Default Then row = CInt(v) - 1
            Dim table = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                         ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                         ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return table(row * 3 + col)
        End Function

        ''' <summary>Lays the plain settings over a WinForms control (colours and font).</summary>
        Friend Sub ApplyTo(ctl As Control)
            If ctl Is Nothing Then Return
            Try
                If HasBackColor Then ctl.BackColor = BackColor
            Catch ex As ArgumentException
                ' a control that can't take a transparent back colour keeps its own
            End Try
            If HasForeColor Then ctl.ForeColor = ForeColor
            Dim f = _font.CreateFont(ctl.Font)
            If f IsNot Nothing Then ctl.Font = f
            If _values.ContainsKey("Cursor") AndAlso Cursor IsNot Nothing Then ctl.Cursor = Cursor
        End Sub
    End Class

    Public Class Appearance
        Inherits AppearanceBase

        Public Sub New()
        End Sub
        Public Sub New(key As String)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>The named appearances of a control (Appearances.Add / (key)).</summary>
    Public Class AppearancesCollection
        Inherits System.Collections.ObjectModel.Collection(Of AppearanceBase)

        Public Overloads Function Add(key As String) As Appearance
            Dim a = New Appearance(key)
            MyBase.Add(a)
            Return a
        End Function
        Default Public Overloads ReadOnly Property Item(key As String) As AppearanceBase
            Get
                For Each a In Me
                    If String.Equals(a.Key, key, StringComparison.OrdinalIgnoreCase) Then Return a
                Next
                Return Nothing
            End Get
        End Property
        Public Function Exists(key As String) As Boolean
            Return Item(key) IsNot Nothing
        End Function
    End Class

End Namespace

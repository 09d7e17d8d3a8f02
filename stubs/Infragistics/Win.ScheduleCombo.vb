' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinSchedule.UltraCalendarCombo): a plain stand-in written from the suite's callers =====
' A date box: the date as text in its Format, a button that drops a month calendar down (also by
' DroppedDown = True), its date buttons under the calendar, Value Nothing when AllowNull and empty.
Imports System.Drawing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule.CalendarCombo

Namespace Infragistics.Win.UltraWinSchedule

    Public Class UltraCalendarCombo
        Inherits Control
        Implements ISupportInitialize

        Public Event ValueChanged As EventHandler
        Public Event BeforeDropDown As CancelEventHandler
        Public Event AfterDropDown As EventHandler
        Public Event BeforeCloseUp As CancelEventHandler
        Public Event AfterCloseUp As EventHandler

        Private ReadOnly _text As New EmbeddableTextBoxWithUIPermissions() With {.BorderStyle = Windows.Forms.BorderStyle.Fixed3D}
        Private ReadOnly _button As New Button() With {.Text = "▼", .Dock = DockStyle.Right, .Width = 20, .FlatStyle = FlatStyle.Flat, .TabStop = False}
        Private ReadOnly _buttons As New DateButtonsCollection()
        Private ReadOnly _appearance As AppearanceSlot
        Private _value As Object = Date.Today
        Private _format As String = "d"
        Private _popup As ToolStripDropDown
        Private _cal As MonthCalendar
        Private _info As UltraCalendarInfo

        Public Sub New()
            _appearance = New AppearanceSlot(AddressOf ApplyAppearance)
            _text.Dock = DockStyle.Fill
            Controls.Add(_text)
            Controls.Add(_button)
            Height = 22
            AddHandler _button.Click, Sub(s, e) DroppedDown = Not DroppedDown
            AddHandler _text.KeyDown, AddressOf Text_KeyDown
            AddHandler _text.Leave, Sub(s, e) ParseText()
            AddHandler _text.Enter, Sub(s, e) OnEnter(e)
            ShowValue()
        End Sub

        ' ----- value -----
        ''' <summary>The date (a Date), or Nothing when AllowNull and no date is given.</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                Dim nv As Object = Nothing
                If v Is Nothing OrElse v Is DBNull.Value OrElse (TypeOf v Is String AndAlso CStr(v).Trim() = "") Then
                    nv = If(AllowNull, Nothing, _value)
                Else
                    nv = CDate(v)
                End If
                Dim changed = Not Object.Equals(nv, _value)
                _value = nv
                ShowValue()
                If changed Then RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property DateTime As Date
            Get
                Return If(TypeOf _value Is Date, CDate(_value), Date.MinValue)
            End Get
            Set(v As Date)
                Value = v
            End Set
        End Property

        Public Property AllowNull As Boolean = True
        Public Property NullDateLabel As String = ""
        Public Property Format As String
            Get
                Return _format
            End Get
            Set(v As String)
                _format = If(String.IsNullOrEmpty(v), "d", v)
                ShowValue()
            End Set
        End Property
        Public Property NonAutoSizeHeight As Integer
        ''' <summary>
        ''' SpinButtonsVisible, SpinButtonIncrementValue, ButtonStyle, ScrollButtonAppearance and
        ''' CalendarLook are only stored in this stub. The box never shows spin buttons and never
        ''' styles its calendar with these settings, unlike the Infragistics control.
        ''' </summary>
        Public Property SpinButtonIncrementValue As Integer
        Public Property SpinButtonsVisible As Boolean
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property ScrollButtonAppearance As AppearanceBase = New Appearance()
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property DropDownResizeHandleStyle As Integer
        Public Property AutoSelectionUpdate As Boolean = True
        Public Property MinDate As Date = New Date(1753, 1, 1)
        Public Property MaxDate As Date = New Date(9998, 12, 31)
        Public Property CalendarLook As UltraCalendarLook
        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(v As UltraCalendarInfo)
                _info = v
            End Set
        End Property
        Public ReadOnly Property DateButtons As DateButtonsCollection
            Get
                Return _buttons
            End Get
        End Property
        Public Property Appearance As AppearanceBase
            Get
                Return _appearance.Value
            End Get
            Set(v As AppearanceBase)
                _appearance.Value = v
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _text.Text
            End Get
            Set(v As String)
                _text.Text = v
                ParseText()
            End Set
        End Property

        Private Sub ShowValue()
            If TypeOf _value Is Date Then
                Try
                    _text.Text = CDate(_value).ToString(_format)
                Catch ex As FormatException
                    _text.Text = CDate(_value).ToShortDateString()
                End Try
            Else
                _text.Text = NullDateLabel
            End If
        End Sub

        Private Sub ParseText()
            Dim d As Date
            If _text.Text.Trim() = "" OrElse _text.Text = NullDateLabel Then
                Value = Nothing
            ElseIf TypeOf _value Is Date AndAlso _text.Text = CDate(_value).ToString(_format) Then
                ' The text shows the value as it is (not edited): the value stays, with its time.
            ElseIf Date.TryParseExact(_text.Text, _format, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d) OrElse Date.TryParse(_text.Text, d) Then
                Value = d
            Else
                ShowValue()
            End If
        End Sub

        Private Sub Text_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Enter Then ParseText()
            If e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down) Then DroppedDown = True
        End Sub

        ''' <summary>
        ''' In this stub only the back colour, fore colour and font of Appearance reach the text
        ''' box. Other appearance settings, such as images and alignment, have no effect here,
        ''' unlike the Infragistics control.
        ''' </summary>
        Private Sub ApplyAppearance()
            Dim a = _appearance.Peek
            If a Is Nothing Then Return
            If a.HasBackColor AndAlso a.BackColor.A = 255 Then _text.BackColor = a.BackColor
            If a.HasForeColor Then _text.ForeColor = a.ForeColor
            Dim f = a.FontData.CreateFont(Font)
            If f IsNot Nothing Then _text.Font = f
        End Sub

        ' ----- drop-down -----
        Public Property DroppedDown As Boolean
            Get
                Return _popup IsNot Nothing AndAlso Not _popup.IsDisposed AndAlso _popup.Visible
            End Get
            Set(v As Boolean)
                If v = DroppedDown Then Return
                If v Then ShowPopup() Else ClosePopup()
            End Set
        End Property

        Private Sub ShowPopup()
            Dim e As New CancelEventArgs()
            RaiseEvent BeforeDropDown(Me, e)
            If e.Cancel Then Return
            ' The drop-down here is a plain WinForms MonthCalendar, and only MinDate and MaxDate
            ' are taken from CalendarInfo. The other calendar settings do not show in it as they
            ' would in the Infragistics control.
            _cal = New MonthCalendar() With {.MaxSelectionCount = 1}
            Try
                _cal.MinDate = If(_info IsNot Nothing, _info.MinDate, MinDate)
                _cal.MaxDate = If(_info IsNot Nothing, _info.MaxDate, MaxDate)
                If TypeOf _value Is Date Then _cal.SetDate(CDate(_value))
            Catch ex As ArgumentException
            End Try
            Dim panel As New Panel()
            _cal.Font = CalendarFont(Font)
            _cal.Location = New Point(0, 0)
            panel.Controls.Add(_cal)
            Dim x = 0
            Dim rowTop = _cal.Height + 2
            Dim rowHeight = 0
            For Each b In _buttons
                Dim db = b
                Dim btn As New Button() With {.Text = If(String.IsNullOrEmpty(db.Caption), db.Type.ToString(), db.Caption), .Location = New Point(x, rowTop)}
                btn.Width = Math.Max(60, TextRenderer.MeasureText(btn.Text, btn.Font).Width + 16)
                AddHandler btn.Click, Sub(s, a)
                                          Value = If(db.Type = DateButtonType.Today, Date.Today, db.Date)
                                          ClosePopup()
                                      End Sub
                panel.Controls.Add(btn)
                x += btn.Width + 4
                rowHeight = btn.Height + 2
            Next
            panel.Size = New Size(Math.Max(_cal.Width, x), rowTop + rowHeight)
            AddHandler _cal.DateSelected, Sub(s, a)
                                              Value = a.Start
                                              ClosePopup()
                                          End Sub
            _popup = New ToolStripDropDown() With {.AutoClose = True, .Font = Control.DefaultFont, .Padding = Padding.Empty}
            _popup.Items.Add(New ToolStripControlHost(panel) With {.AutoSize = False, .Size = panel.Size, .Margin = Padding.Empty, .Padding = Padding.Empty})
            AddHandler _popup.Closed, Sub(s, a) RaiseEvent AfterCloseUp(Me, EventArgs.Empty)
            _popup.Show(Me, New Point(0, Height))
            RaiseEvent AfterDropDown(Me, EventArgs.Empty)
        End Sub

        Private Sub ClosePopup()
            If _popup Is Nothing Then Return
            Dim e As New CancelEventArgs()
            RaiseEvent BeforeCloseUp(Me, e)
            If e.Cancel Then Return
            Dim p = _popup
            _popup = Nothing
            p.Close()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _text.Focus()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowValue()
        End Sub
    End Class

End Namespace

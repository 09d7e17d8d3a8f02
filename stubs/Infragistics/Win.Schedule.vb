' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinSchedule): a plain stand-in written from the suite's callers =====
' UltraCalendarInfo keeps the active day and the selected days and raises their events; UltraMonthViewMulti
' shows them with a WinForms MonthCalendar; UltraCalendarCombo is a date box with a drop-down MonthCalendar.
Imports System.Drawing
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinSchedule

    Public Class Day
        Private ReadOnly _info As UltraCalendarInfo
        Private ReadOnly _date As Date
        Friend Sub New(info As UltraCalendarInfo, d As Date)
            _info = info
            _date = d.Date
        End Sub
        Public ReadOnly Property [Date] As Date
            Get
                Return _date
            End Get
        End Property
        Public ReadOnly Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
        End Property
        Public ReadOnly Property DayOfWeek As DayOfWeek
            Get
                Return _date.DayOfWeek
            End Get
        End Property
        Public ReadOnly Property DayOfMonth As Integer
            Get
                Return _date.Day
            End Get
        End Property
        Public Property Enabled As Boolean = True
        Public Property Appearance As AppearanceBase = New Appearance()
        Public Property Tag As Object
        Public Property Selected As Boolean
            Get
                Return _info.IsSelected(_date)
            End Get
            Set(value As Boolean)
                _info.SetSelected(_date, value)
            End Set
        End Property
        Public Property Activated As Boolean
            Get
                Return _info.ActiveDay IsNot Nothing AndAlso _info.ActiveDay.Date = _date
            End Get
            Set(value As Boolean)
                If value Then _info.ActiveDay = Me
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return _date.ToShortDateString()
        End Function
    End Class

    Public Class DateRange
        Public Sub New(startDate As Date, endDate As Date)
            Me.StartDate = startDate.Date
            Me.EndDate = endDate.Date
        End Sub
        Public ReadOnly Property StartDate As Date
        Public ReadOnly Property EndDate As Date
        Public ReadOnly Property Days As Integer
            Get
                Return CInt((EndDate - StartDate).TotalDays) + 1
            End Get
        End Property
    End Class

    Public Class SelectedDateRanges
        Inherits System.Collections.ObjectModel.Collection(Of DateRange)
        Public ReadOnly Property SelectedDaysCount As Integer
            Get
                Return Me.Sum(Function(r) r.Days)
            End Get
        End Property
        Public Overloads Function Add(startDate As Date, endDate As Date) As DateRange
            Dim r As New DateRange(startDate, endDate)
            MyBase.Add(r)
            Return r
        End Function
        Public Overloads Function Add(d As Date) As DateRange
            Return Add(d, d)
        End Function
    End Class

    Public Class BeforeSelectedDateRangeChangeEventArgs
        Inherits CancelEventArgs
        Public Property DisplayMaxSelectedDaysErrorMsg As Boolean = True
        Public ReadOnly Property NewSelectedDateRanges As SelectedDateRanges
        Public Sub New(newRanges As SelectedDateRanges)
            NewSelectedDateRanges = newRanges
        End Sub
    End Class

    Public Class BeforeActiveDayChangedEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Day As Day
        Public Sub New(day As Day)
            Me.Day = day
        End Sub
    End Class

    Public Class AfterActiveDayChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Day As Day
        Public Sub New(day As Day)
            Me.Day = day
        End Sub
    End Class

    Public Class DataBindingsSettings
        Public Property BindingContextControl As Control
        Public Property DataSource As Object
        Public Property DataMember As String
    End Class

    ' =====================================================================================
    ''' <summary>The calendar's data: bounds, the active day and the selected days.</summary>
    Public Class UltraCalendarInfo
        Inherits Component

        Public Event BeforeActiveDayChanged As EventHandler(Of BeforeActiveDayChangedEventArgs)
        Public Event AfterActiveDayChanged As EventHandler(Of AfterActiveDayChangedEventArgs)
        Public Event BeforeSelectedDateRangeChange As EventHandler(Of BeforeSelectedDateRangeChangeEventArgs)
        Public Event AfterSelectedDateRangeChange As EventHandler
        Friend Event Changed As EventHandler

        Private _active As Day
        Private ReadOnly _selected As New SelectedDateRanges()

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property MinDate As Date = New Date(1753, 1, 1)
        Public Property MaxDate As Date = New Date(9998, 12, 31)
        Public Property MaxSelectedDays As Integer = 0
        ''' <summary>
        ''' MaxAlternateSelectedDays, FirstDayOfWeek, AllowAllDayEvents and both data-binding
        ''' settings are only stored in this stub and nothing here reads them, while the library
        ''' applies them to selection, layout and appointments.
        ''' </summary>
        Public Property MaxAlternateSelectedDays As Integer = 0
        Public Property FirstDayOfWeek As FirstDayOfWeek
        Public Property AllowAllDayEvents As Boolean = True
        Public ReadOnly Property DataBindingsForAppointments As New DataBindingsSettings()
        Public ReadOnly Property DataBindingsForOwners As New DataBindingsSettings()
        Public ReadOnly Property SelectedDateRanges As SelectedDateRanges
            Get
                Return _selected
            End Get
        End Property

        ''' <summary>
        ''' The create argument is ignored and a fresh Day is built on every call, so Enabled,
        ''' Appearance and Tag set on one Day are lost at the next lookup. The library keeps one Day
        ''' object per date, so such settings persist.
        ''' </summary>
        Public Function GetDay(d As Date, Optional create As Boolean = True) As Day
            If d.Date < MinDate.Date OrElse d.Date > MaxDate.Date Then Return Nothing
            Return New Day(Me, d)
        End Function

        Public Property ActiveDay As Day
            Get
                Return _active
            End Get
            Set(value As Day)
                If value Is Nothing OrElse (_active IsNot Nothing AndAlso _active.Date = value.Date) Then Return
                Dim e As New BeforeActiveDayChangedEventArgs(value)
                RaiseEvent BeforeActiveDayChanged(Me, e)
                If e.Cancel Then Return
                _active = If(value.CalendarInfo Is Me, value, New Day(Me, value.Date))
                RaiseEvent Changed(Me, EventArgs.Empty)
                RaiseEvent AfterActiveDayChanged(Me, New AfterActiveDayChangedEventArgs(_active))
            End Set
        End Property

        Public Property ActiveDate As Date
            Get
                Return If(_active Is Nothing, Date.Today, _active.Date)
            End Get
            Set(value As Date)
                ActiveDay = GetDay(value, True)
            End Set
        End Property

        Friend Function IsSelected(d As Date) As Boolean
            Return _selected.Any(Function(r) d.Date >= r.StartDate AndAlso d.Date <= r.EndDate)
        End Function

        ''' <summary>Selects or deselects a day, asking BeforeSelectedDateRangeChange first.</summary>
        Friend Sub SetSelected(d As Date, value As Boolean)
            If IsSelected(d) = value Then Return
            Dim ranges As New SelectedDateRanges()
            If value Then
                If MaxSelectedDays <> 1 Then
                    For Each r In _selected
                        ranges.Add(r.StartDate, r.EndDate)
                    Next
                End If
                ranges.Add(d)
            Else
                For Each r In _selected
                    For Each x In Enumerable.Range(0, r.Days).Select(Function(i) r.StartDate.AddDays(i))
                        If x <> d.Date Then ranges.Add(x)
                    Next
                Next
            End If
            ChangeSelection(ranges)
        End Sub

        Friend Function ChangeSelection(ranges As SelectedDateRanges) As Boolean
            Dim e As New BeforeSelectedDateRangeChangeEventArgs(ranges)
            RaiseEvent BeforeSelectedDateRangeChange(Me, e)
            If e.Cancel Then Return False
            If MaxSelectedDays > 0 AndAlso ranges.SelectedDaysCount > MaxSelectedDays Then
                If e.DisplayMaxSelectedDaysErrorMsg Then MessageBox.Show("No more than " & MaxSelectedDays & " day(s) may be selected.")
                Return False
            End If
            _selected.Clear()
            For Each r In ranges
                _selected.Add(r)
            Next
            RaiseEvent Changed(Me, EventArgs.Empty)
            RaiseEvent AfterSelectedDateRangeChange(Me, EventArgs.Empty)
            Return True
        End Function
    End Class

    Friend Module CalendarFonts
        ''' <summary>The font a MonthCalendar is given: Mono's calendar draws no days below 12 points (seen).</summary>
        Friend Function CalendarFont(f As Font) As Font
            Return New Font(f.FontFamily, Math.Max(12.0F, f.SizeInPoints), f.Style, GraphicsUnit.Point)
        End Function
    End Module

    ' =====================================================================================
    Public Enum ViewStyle
        [Default] = 0
        Standard = 1
        Office2000 = 2
        Office2003 = 3
        Office2007 = 4
        VisualStudio2005 = 5
    End Enum

    ''' <summary>The look of the calendar controls; kept as set, the month colours shown.</summary>
    Public Class UltraCalendarLook
        Inherits Component
        Private ReadOnly _apps As New Dictionary(Of String, AppearanceBase)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private Function App(name As String) As AppearanceBase
            Dim a As AppearanceBase = Nothing
            If Not _apps.TryGetValue(name, a) Then
                a = New Appearance()
                _apps(name) = a
            End If
            Return a
        End Function

        Public Property MonthAppearance As AppearanceBase
            Get
                Return App("Month")
            End Get
            Set(value As AppearanceBase)
                _apps("Month") = value
            End Set
        End Property
        Public Property MonthHeaderAppearance As AppearanceBase
            Get
                Return App("MonthHeader")
            End Get
            Set(value As AppearanceBase)
                _apps("MonthHeader") = value
            End Set
        End Property
        Public Property DayOfWeekHeaderAppearance As AppearanceBase
            Get
                Return App("DayOfWeekHeader")
            End Get
            Set(value As AppearanceBase)
                _apps("DayOfWeekHeader") = value
            End Set
        End Property
        Public Property WeekHeaderAppearance As AppearanceBase
            Get
                Return App("WeekHeader")
            End Get
            Set(value As AppearanceBase)
                _apps("WeekHeader") = value
            End Set
        End Property
        Public Property MonthDayAppearance As AppearanceBase
            Get
                Return App("MonthDay")
            End Get
            Set(value As AppearanceBase)
                _apps("MonthDay") = value
            End Set
        End Property
        Public Property TrailingDayAppearance As AppearanceBase
            Get
                Return App("TrailingDay")
            End Get
            Set(value As AppearanceBase)
                _apps("TrailingDay") = value
            End Set
        End Property
        Public Property ActiveDayAppearance As AppearanceBase
            Get
                Return App("ActiveDay")
            End Get
            Set(value As AppearanceBase)
                _apps("ActiveDay") = value
            End Set
        End Property
        Public Property SelectedDayAppearance As AppearanceBase
            Get
                Return App("SelectedDay")
            End Get
            Set(value As AppearanceBase)
                _apps("SelectedDay") = value
            End Set
        End Property
        Public Property TodayAppearance As AppearanceBase
            Get
                Return App("Today")
            End Get
            Set(value As AppearanceBase)
                _apps("Today") = value
            End Set
        End Property
        Public Property DayAppearance As AppearanceBase
            Get
                Return App("Day")
            End Get
            Set(value As AppearanceBase)
                _apps("Day") = value
            End Set
        End Property
        Public Property WeekendDayAppearance As AppearanceBase
            Get
                Return App("WeekendDay")
            End Get
            Set(value As AppearanceBase)
                _apps("WeekendDay") = value
            End Set
        End Property
        Public Property ViewStyle As ViewStyle
    End Class

    ' =====================================================================================
    ''' <summary>A month calendar bound to an UltraCalendarInfo: a click makes the day active and selected.</summary>
    Public Class UltraMonthViewMulti
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' A MaxSelectionCount of 1 lets a click pick only one day, so a range of days cannot be
        ''' selected in this view, which the library view allows.
        ''' </summary>
        Private ReadOnly _cal As New MonthCalendar() With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1}
        Private _info As UltraCalendarInfo
        Private _look As UltraCalendarLook
        Private _syncing As Boolean
        Private ReadOnly _appearance As New AppearanceSlot(Nothing)

        Public Sub New()
            _cal.Font = CalendarFont(Font)
            Controls.Add(_cal)
            CalendarInfo = New UltraCalendarInfo()
            AddHandler _cal.DateSelected, AddressOf Cal_DateSelected
            AddHandler _cal.DateChanged, AddressOf Cal_DateSelected
            AddHandler _cal.KeyDown, Sub(s, e) OnKeyDown(e)
        End Sub

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return _info
            End Get
            Set(value As UltraCalendarInfo)
                If _info IsNot Nothing Then RemoveHandler _info.Changed, AddressOf Info_Changed
                _info = value
                If _info IsNot Nothing Then AddHandler _info.Changed, AddressOf Info_Changed
                Info_Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property CalendarLook As UltraCalendarLook
            Get
                Return _look
            End Get
            Set(value As UltraCalendarLook)
                _look = value
                ApplyLook()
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
        ''' ScrollButtonAppearance, ButtonStyle, BorderStyle, ScrollButtonTypes, MonthPadding,
        ''' DayDisplayStyle and the outer Appearance are stored only and change nothing on screen in
        ''' this stub, unlike the library.
        ''' </summary>
        Public Property ScrollButtonAppearance As AppearanceBase = New Appearance()
        Public Property ButtonStyle As UIElementButtonStyle
        Public Property UseOsThemes As DefaultableBoolean
        Public Property UseAppStyling As Boolean = True
        Public Property WeekNumbersVisible As Boolean
            Get
                Return _cal.ShowWeekNumbers
            End Get
            Set(value As Boolean)
                _cal.ShowWeekNumbers = value
            End Set
        End Property
        Public Property MonthDimensions As Size
            Get
                Return _cal.CalendarDimensions
            End Get
            Set(value As Size)
                _cal.CalendarDimensions = value
            End Set
        End Property
        Public Property BorderStyle As UIElementBorderStyle
        Public Property ScrollButtonTypes As Integer
        Public Property MonthPadding As Size
        Public Property DayDisplayStyle As Integer

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            _cal.Font = CalendarFont(Font)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyLook()
        End Sub

        ''' <summary>
        ''' Only the month and month-header back and fore colours reach the MonthCalendar. Every
        ''' other appearance in the look, and its ViewStyle, is kept but not drawn in this stub,
        ''' unlike the library.
        ''' </summary>
        Private Sub ApplyLook()
            If _look Is Nothing Then Return
            Dim m = _look.MonthAppearance
            If m.HasBackColor Then _cal.BackColor = m.BackColor
            If m.HasForeColor Then _cal.ForeColor = m.ForeColor
            Dim h = _look.MonthHeaderAppearance
            If h.HasBackColor Then _cal.TitleBackColor = h.BackColor
            If h.HasForeColor Then _cal.TitleForeColor = h.ForeColor
        End Sub

        ''' <summary>
        ''' Only the bounds and the active day are copied onto the MonthCalendar. Other selected
        ''' days are not shown, while the library view highlights every selected day.
        ''' </summary>
        Private Sub Info_Changed(sender As Object, e As EventArgs)
            If _syncing OrElse _info Is Nothing Then Return
            _syncing = True
            Try
                _cal.MinDate = _info.MinDate
                _cal.MaxDate = _info.MaxDate
                If _info.ActiveDay IsNot Nothing Then _cal.SetDate(_info.ActiveDay.Date)
            Catch ex As ArgumentException
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub Cal_DateSelected(sender As Object, e As DateRangeEventArgs)
            If _syncing OrElse _info Is Nothing Then Return
            _syncing = True
            Try
                Dim d = _info.GetDay(e.Start, True)
                If d Is Nothing Then Return
                _info.ActiveDay = d
                d.Selected = True
            Finally
                _syncing = False
            End Try
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Info_Changed(Me, EventArgs.Empty)
            ApplyLook()
        End Sub
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo

    ''' <summary>A button under the drop-down calendar that picks a date (Today by default).</summary>
    Public Class DateButton
        Public Property Caption As String = "Today"
        Public Property Type As DateButtonType = DateButtonType.Today
        Public Property [Date] As Date = Date.Today
        Public Property Key As String
        Public Property Appearance As AppearanceBase = New Appearance()
    End Class

    Public Enum DateButtonType
        Today = 0
        None = 1
        Custom = 2
    End Enum

    Public Class DateButtonsCollection
        Inherits System.Collections.ObjectModel.Collection(Of DateButton)
    End Class

End Namespace

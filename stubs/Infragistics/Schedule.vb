' Stand-in for the Infragistics UltraWinSchedule calendar controls (for this project, on Mono):
' UltraCalendarInfo keeps the appointments the code adds and the active day; UltraMonthViewMulti
' shows the dates in a MonthCalendar and raises BeforeMonthScroll when the month changes;
' UltraDayView lists the calendar's appointments and lets the user select one.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinSchedule.MonthViewMulti

    Public Enum MonthViewMultiAction
        NavigateNextMonth
        NavigatePreviousMonth
        NavigateForwardYear
        NavigateBackYear
    End Enum

End Namespace

Namespace Infragistics.Win.UltraWinSchedule

    Public Enum DayDisplayStyle
        [Default]
        ShowFillBased
    End Enum

    Public Enum DayOfWeekCaptionStyle
        [Default]
        [Short]
    End Enum

    Public Enum TimeSlotDescriptorLabelStyle
        [Default]
        TimeAndMeridiem
    End Enum

    Public Enum TimeSlotInterval
        [Default]
        Every30Minutes
    End Enum

    Public Enum ViewStyle
        [Default]
        Office2007
    End Enum

    Public Class Appointment
        Public Property StartDateTime As Date
        Public Property EndDateTime As Date
        Public Property Subject As String = ""
        Public Property DataKey As Object
        Public Property Locked As Boolean
        Public Property BarColor As Color

        Public Sub New(ByVal startDateTime As Date, ByVal endDateTime As Date)
            Me.StartDateTime = startDateTime
            Me.EndDateTime = endDateTime
        End Sub

        Public Overrides Function ToString() As String
            Return StartDateTime.ToString("t") & "  " & Subject
        End Function
    End Class

    Public Class AppointmentsCollection
        Inherits System.Collections.ObjectModel.Collection(Of Appointment)

        Friend Event Changed As EventHandler

        Public Shadows Function Add(ByVal appointment As Appointment) As Appointment
            MyBase.Add(appointment)
            Return appointment
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Appointment)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class SelectedAppointmentsCollection
        Friend ReadOnly Items As New List(Of Appointment)

        Public ReadOnly Property All As Appointment()
            Get
                Return Items.ToArray()
            End Get
        End Property
    End Class

    Public Class CalendarDay
        Public Property [Date] As Date
    End Class

    Public Class CalendarYear
        Public Property YearNumber As Integer
    End Class

    Public Class CalendarMonth
        Public Property MonthNumber As Integer
        Public Property Year As CalendarYear
    End Class

    Public Class CalendarDataBindings
        Public Property BindingContextControl As Control
    End Class

    ''' <summary>The appointments, the selected ones and the active day (today at first).</summary>
    Public Class UltraCalendarInfo
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Appointments As New AppointmentsCollection
        Public ReadOnly Property SelectedAppointments As New SelectedAppointmentsCollection
        Public ReadOnly Property ActiveDay As New CalendarDay With {.Date = Today}
        Public ReadOnly Property DataBindingsForAppointments As New CalendarDataBindings
        Public ReadOnly Property DataBindingsForOwners As New CalendarDataBindings
        Public Property AllowAllDayEvents As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class DayOfYearLook
        Private ReadOnly mOwner As UltraCalendarLook
        Private mAppearance As Appearance

        Friend Sub New(ByVal owner As UltraCalendarLook)
            mOwner = owner
        End Sub

        Public Property Appearance As Appearance
            Get
                Return mAppearance
            End Get
            Set(ByVal value As Appearance)
                mAppearance = value
                mOwner.OnDaysChanged()
            End Set
        End Property
    End Class

    ''' <summary>The look settings; days given an appearance through DaysOfYearLook are shown bold
    ''' by the month views that use this look.</summary>
    Public Class UltraCalendarLook
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly mDays As New Dictionary(Of Date, DayOfYearLook)
        Friend Event DaysChanged As EventHandler

        Public ReadOnly Property DaysOfYearLook(ByVal day As Date) As DayOfYearLook
            Get
                Dim look As DayOfYearLook = Nothing
                If Not mDays.TryGetValue(day.Date, look) Then
                    look = New DayOfYearLook(Me)
                    mDays.Add(day.Date, look)
                End If
                Return look
            End Get
        End Property

        Friend ReadOnly Property MarkedDays As Date()
            Get
                Dim days As New List(Of Date)
                For Each d As KeyValuePair(Of Date, DayOfYearLook) In mDays
                    If d.Value.Appearance IsNot Nothing Then days.Add(d.Key)
                Next
                Return days.ToArray()
            End Get
        End Property

        Friend Sub OnDaysChanged()
            RaiseEvent DaysChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' These look appearances, the scroll-bar look and the view style are only stored, and
        ''' nothing in this stub draws with them. Infragistics paints the calendar views with the
        ''' appearances of their look.
        ''' </summary>
        Public Property AppointmentAppearance As New Appearance
        Public Property DayHeaderAppearance As New Appearance
        Public Property MonthHeaderAppearance As New Appearance
        Public Property SelectedDayAppearance As New Appearance
        Public Property WeekAppearance As New Appearance
        Public Property ScrollBarLook As Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Public Property ViewStyle As ViewStyle

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BeforeMonthScrollEventArgs
        Inherits EventArgs
        Public Property NewFirstMonth As CalendarMonth
    End Class

    ''' <summary>A MonthCalendar. Picking a day makes it the calendar's active day and raises Click;
    ''' showing another month, by the user or by PerformAction, raises BeforeMonthScroll.</summary>
    Public Class UltraMonthViewMulti
        Inherits Panel
        Implements ISupportInitialize

        ' Mono's MonthCalendar, at the forms' font sizes (8.25 points and up), shows the month's
        ' title with no days under it; at 8 points it draws the days.
        Private ReadOnly mCal As New MonthCalendar With {.Dock = DockStyle.Fill, .MaxSelectionCount = 1, .Font = New Font(Control.DefaultFont.FontFamily, 8)}
        Private mFirstMonth As Date = New Date(Today.Year, Today.Month, 1)
        Private mNavigating As Boolean

        Public Event BeforeMonthScroll As EventHandler(Of BeforeMonthScrollEventArgs)

        Private mLook As UltraCalendarLook

        Public Property CalendarInfo As New UltraCalendarInfo
        Public Property Appearance As New Appearance
        Public Property MonthPopupAppearance As New Appearance
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property DayDisplayStyle As DayDisplayStyle
        Public Property DayOfWeekCaptionStyle As DayOfWeekCaptionStyle
        Public Property MonthHeaderPadding As Size
        Public Property PlaceHoldersVisible As Boolean
        Public Property TrailingDaysVisible As Boolean
        Public Property UseFlatMode As DefaultableBoolean

        ''' <summary>
        ''' A single MonthCalendar shows one month. Infragistics' UltraMonthViewMulti can lay out
        ''' several months side by side, which this stub never does.
        ''' </summary>
        Public Sub New()
            AddHandler mCal.DateChanged, AddressOf CalDateChanged
            AddHandler mCal.DateSelected, AddressOf CalDateSelected
            Controls.Add(mCal)
        End Sub

        Public Property CalendarLook As UltraCalendarLook
            Get
                Return mLook
            End Get
            Set(ByVal value As UltraCalendarLook)
                If mLook IsNot Nothing Then RemoveHandler mLook.DaysChanged, AddressOf ShowMarkedDays
                mLook = value
                If mLook IsNot Nothing Then AddHandler mLook.DaysChanged, AddressOf ShowMarkedDays
            End Set
        End Property

        Private Sub ShowMarkedDays(ByVal sender As Object, ByVal e As EventArgs)
            ' Only the marked dates are passed on, and the MonthCalendar shows them in bold. The
            ' colors and fonts of the appearance set on a day are never drawn, unlike
            ' Infragistics, which paints each such day with its appearance.
            mCal.BoldedDates = mLook.MarkedDays
        End Sub

        Public Sub PerformAction(ByVal action As MonthViewMulti.MonthViewMultiAction)
            Dim months As Integer
            Select Case action
                Case MonthViewMulti.MonthViewMultiAction.NavigateNextMonth : months = 1
                Case MonthViewMulti.MonthViewMultiAction.NavigatePreviousMonth : months = -1
                Case MonthViewMulti.MonthViewMultiAction.NavigateForwardYear : months = 12
                Case MonthViewMulti.MonthViewMultiAction.NavigateBackYear : months = -12
            End Select
            ScrollTo(mFirstMonth.AddMonths(months))
            mNavigating = True
            Try
                mCal.SetDate(mFirstMonth)
            Finally
                mNavigating = False
            End Try
        End Sub

        Private Sub ScrollTo(ByVal firstMonth As Date)
            Dim e As New BeforeMonthScrollEventArgs With {.NewFirstMonth = New CalendarMonth With {
                .MonthNumber = firstMonth.Month, .Year = New CalendarYear With {.YearNumber = firstMonth.Year}}}
            RaiseEvent BeforeMonthScroll(Me, e)
            mFirstMonth = firstMonth
        End Sub

        Private Sub CalDateChanged(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            If mNavigating Then Return
            Dim shown As New Date(e.Start.Year, e.Start.Month, 1)
            If shown <> mFirstMonth Then ScrollTo(shown)
        End Sub

        Private Sub CalDateSelected(ByVal sender As Object, ByVal e As DateRangeEventArgs)
            CalendarInfo.ActiveDay.Date = e.Start.Date
            OnClick(EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Lists the appointments of its CalendarInfo; the one the user picks becomes the
    ''' selected appointment and the view raises Click.</summary>
    Public Class UltraDayView
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>
        ''' The day view is a plain list of start times and subjects, with no time slots.
        ''' Infragistics draws a time-slot grid with appointments placed by their times, so the
        ''' time-slot, all-day and working-hour appearances, styles and intervals below have no
        ''' effect here.
        ''' </summary>
        Private ReadOnly mList As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Private mInfo As UltraCalendarInfo

        Public Property CalendarLook As UltraCalendarLook
        Public Property Appearance As New Appearance
        Public Property AllDayEventAreaAppearance As New Appearance
        Public Property NonWorkingHourTimeSlotAppearance As New Appearance
        Public Property SelectedTimeSlotAppearance As New Appearance
        Public Property SelectedVisibleDayAppearance As New Appearance
        Public Property TimeSlotDescriptorAppearance As New Appearance
        Public Property WorkingHourTimeSlotAppearance As New Appearance
        Public Property AppointmentShadowVisible As DefaultableBoolean
        Public Property CurrentTimeIndicatorVisible As DefaultableBoolean
        Public Property UseOsThemes As DefaultableBoolean
        ''' <summary>
        ''' AutoAppointmentDialog is only stored, and no dialog ever opens here. In Infragistics a
        ''' true value lets the user open the appointment dialog from the view.
        ''' </summary>
        Public Property AutoAppointmentDialog As Boolean
        Public Shadows Property BorderStyle As UIElementBorderStyle
        Public Property DayTextFormat As String
        Public Property TimeSlotDescriptorLabelStyle As TimeSlotDescriptorLabelStyle
        Public Property TimeSlotInterval As TimeSlotInterval

        Public Sub New()
            ' Raised on the button's release, after the list has stored the pick (Mono's ListBox
            ' raises its own Click before SelectedIndexChanged).
            AddHandler mList.MouseUp, Sub(s, e) OnClick(e)
            AddHandler mList.SelectedIndexChanged, AddressOf ListSelected
            Controls.Add(mList)
            CalendarInfo = New UltraCalendarInfo
        End Sub

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                Return mInfo
            End Get
            Set(ByVal value As UltraCalendarInfo)
                If mInfo IsNot Nothing Then RemoveHandler mInfo.Appointments.Changed, AddressOf ShowAppointments
                mInfo = value
                AddHandler mInfo.Appointments.Changed, AddressOf ShowAppointments
                ShowAppointments(Nothing, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowAppointments(ByVal sender As Object, ByVal e As EventArgs)
            mInfo.SelectedAppointments.Items.Clear()
            mList.Items.Clear()
            For Each a As Appointment In mInfo.Appointments
                mList.Items.Add(a)
            Next
        End Sub

        Private Sub ListSelected(ByVal sender As Object, ByVal e As EventArgs)
            mInfo.SelectedAppointments.Items.Clear()
            If mList.SelectedItem IsNot Nothing Then mInfo.SelectedAppointments.Items.Add(CType(mList.SelectedItem, Appointment))
        End Sub

        Protected Overrides Sub OnContextMenuStripChanged(ByVal e As EventArgs)
            MyBase.OnContextMenuStripChanged(e)
            mList.ContextMenuStrip = ContextMenuStrip
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

' Stand-in for DevExpress XtraScheduler: SchedulerControl as a plain week list (ListView) of the
' appointments from Start for 7 days, grouped by resource, with New, open on double-click and
' Delete (the ribbon's items move the week); DateNavigator as a month of day buttons whose clicked
' day moves its SchedulerControl.
' Test hooks (the user's actions as code): SchedulerControl.CreateAppointment (the New button),
' SchedulerControl.ShowEditAppointmentForm(apt) (double-click),
' SchedulerControl.DeleteAppointment(apt) (Delete), SchedulerControl.VisibleAppointments (the rows
' of the list, in order), DateNavigator.DateTime = d (picking a day in the calendar).
Imports System.ComponentModel

Namespace DevExpress.XtraScheduler

    Public Enum SchedulerGroupType
        None = 0
        Resource = 2
    End Enum

    Public Enum SchedulerViewType
        FullWeek = 5
    End Enum

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment

        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class

    Public Class AppointmentFormEventArgs
        Inherits AppointmentEventArgs
        Public Property OpenRecurrenceForm As Boolean
        Public Property Handled As Boolean
        Public Property DialogResult As DialogResult

        Public Sub New(apt As Appointment, openRecurrenceForm As Boolean)
            MyBase.New(apt)
            Me.OpenRecurrenceForm = openRecurrenceForm
        End Sub
    End Class

    Public Delegate Sub AppointmentEventHandler(sender As Object, e As AppointmentEventArgs)
    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)

    Public Class TimeRuler
    End Class

    ' DayView, WorkWeekView, FullWeekView, YearView settings: stored only.
    Public Class SchedulerViewOptions
        Public Property TopRowTime As TimeSpan
        Public Property Enabled As Boolean = True
        Public Property UseOptimizedScrolling As Boolean
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
    End Class

    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As New SchedulerViewOptions
        Public ReadOnly Property WorkWeekView As New SchedulerViewOptions
        Public ReadOnly Property FullWeekView As New SchedulerViewOptions
        Public ReadOnly Property YearView As New SchedulerViewOptions
    End Class

    Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Event InitNewAppointment As AppointmentEventHandler
        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Friend Event VisibleIntervalChanged As EventHandler

        Private WithEvents _storage As SchedulerDataStorage
        Private _start As Date = Today
        Private _groupType As SchedulerGroupType
        Private ReadOnly shown As New List(Of Appointment)
        Private ReadOnly lblRange As New Label With {.AutoSize = True, .Padding = New Padding(6)}
        Private WithEvents lvAppointments As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False, .MultiSelect = False}
        Private WithEvents btnNew As New Button With {.Text = "New", .Width = 60}
        Private WithEvents btnDelete As New Button With {.Text = "Delete", .Width = 60}

        Public Sub New()
            For Each c In {"Day", "Time", "Subject", "Location", "Label", "Status", "Case", "Resource"}
                lvAppointments.Columns.Add(c, If(c = "Subject" OrElse c = "Location", 180, If(c = "Day", 110, 90)))
            Next
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
            bar.Controls.AddRange(New Control() {lblRange, btnNew, btnDelete})
            Controls.Add(lvAppointments)
            Controls.Add(bar)
        End Sub

        Public ReadOnly Property Views As New SchedulerViewRepository
        ''' <summary>
        ''' This is stored only: the list always shows seven days from Start, whatever this value
        ''' is. In DevExpress, setting it switches the view the control draws.
        ''' </summary>
        Public Property ActiveViewType As SchedulerViewType = SchedulerViewType.FullWeek
        Public Property MenuManager As Object

        Public ReadOnly Property DayView As SchedulerViewOptions
            Get
                Return Views.DayView
            End Get
        End Property

        Public ReadOnly Property WorkWeekView As SchedulerViewOptions
            Get
                Return Views.WorkWeekView
            End Get
        End Property

        Public ReadOnly Property FullWeekView As SchedulerViewOptions
            Get
                Return Views.FullWeekView
            End Get
        End Property

        Public Property DataStorage As SchedulerDataStorage
            Get
                Return _storage
            End Get
            Set(value As SchedulerDataStorage)
                _storage = value
                RefreshData()
            End Set
        End Property

        Public Property Start As Date
            Get
                Return _start
            End Get
            Set(value As Date)
                _start = value.Date
                RefreshData()
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property GroupType As SchedulerGroupType
            Get
                Return _groupType
            End Get
            Set(value As SchedulerGroupType)
                _groupType = value
                RefreshData()
            End Set
        End Property

        Public Sub GoToDate(d As Date)
            Start = d
        End Sub

        ' The appointments in the list, in the order shown.
        Public ReadOnly Property VisibleAppointments As List(Of Appointment)
            Get
                Return New List(Of Appointment)(shown)
            End Get
        End Property

        Private ReadOnly Property Selected As Appointment
            Get
                If lvAppointments.SelectedItems.Count = 0 Then Return Nothing
                Return CType(lvAppointments.SelectedItems(0).Tag, Appointment)
            End Get
        End Property

        ' A new appointment on the selected appointment's day (else today when shown, else the
        ' first day shown) at 09:00 for 30 minutes, for the first resource.
        Public Sub CreateAppointment(allDay As Boolean, recurring As Boolean)
            Dim day As Date = If(Selected IsNot Nothing, Selected.Start.Date, If(Today >= _start AndAlso Today < _start.AddDays(7), Today, _start))
            Dim apt As Appointment = _storage.CreateAppointment(AppointmentType.Normal)
            apt.AllDay = allDay
            apt.Start = If(allDay, day, day.AddHours(9))
            apt.End = If(allDay, day.AddDays(1), day.AddHours(9.5))
            If Selected IsNot Nothing Then
                apt.ResourceId = Selected.ResourceId
            ElseIf _storage.Resources.Items.Count > 0 Then
                apt.ResourceId = _storage.Resources.Items(0).Id
            End If
            RaiseEvent InitNewAppointment(Me, New AppointmentEventArgs(apt))
            ShowEditAppointmentForm(apt, recurring)
        End Sub

        Public Sub ShowEditAppointmentForm(apt As Appointment)
            ShowEditAppointmentForm(apt, False)
        End Sub

        Public Sub ShowEditAppointmentForm(apt As Appointment, openRecurrenceForm As Boolean)
            ' Only the event is raised. If no handler shows a form, nothing opens, and Handled and
            ' DialogResult are never read. DevExpress opens its own appointment form when a
            ' handler leaves Handled False.
            RaiseEvent EditAppointmentFormShowing(Me, New AppointmentFormEventArgs(apt, openRecurrenceForm))
        End Sub

        Public Sub DeleteAppointment(apt As Appointment)
            _storage.Appointments.Remove(apt)
        End Sub

        Public Overrides Sub Refresh()
            RefreshData()
            MyBase.Refresh()
        End Sub

        Private Sub RefreshData()
            Dim winEnd As Date = _start.AddDays(7)
            lblRange.Text = _start.ToString("dd/MM/yyyy") & " - " & winEnd.AddDays(-1).ToString("dd/MM/yyyy")
            shown.Clear()
            lvAppointments.BeginUpdate()
            lvAppointments.Items.Clear()
            lvAppointments.Groups.Clear()
            If _storage IsNot Nothing Then
                Dim apts = _storage.Appointments.Items.Where(Function(a) a.Start < winEnd AndAlso (a.End > _start OrElse a.Start >= _start)).OrderBy(Function(a) a.Start).ToList()
                Dim resources = _storage.Resources.Items
                If _groupType = SchedulerGroupType.Resource Then
                    ' Resource by resource, then those of no known resource.
                    Dim ordered As New List(Of Appointment)
                    For Each r In resources
                        ordered.AddRange(apts.Where(Function(a) CStr(a.ResourceId) = CStr(r.Id)))
                    Next
                    ordered.AddRange(apts.Except(ordered))
                    apts = ordered
                End If
                Dim labels = _storage.Appointments.Labels
                Dim statuses = _storage.Appointments.Statuses
                For Each a In apts
                    Dim res = resources.FirstOrDefault(Function(r) CStr(r.Id) = CStr(a.ResourceId))
                    Dim lbl = labels.GetById(a.LabelKey)
                    Dim st = statuses.GetById(a.StatusKey)
                    Dim item As New ListViewItem(New String() {
                        a.Start.ToString("ddd dd/MM/yyyy"),
                        If(a.AllDay, "All day", a.Start.ToString("HH:mm") & " - " & a.End.ToString("HH:mm")),
                        a.Subject, a.Location,
                        If(lbl Is Nothing, "", lbl.DisplayName), If(st Is Nothing, "", st.DisplayName),
                        Convert.ToString(a.CustomFields("CaseNumber")),
                        If(res Is Nothing, "", res.Caption)}) With {.Tag = a}
                    If lbl IsNot Nothing AndAlso lbl.Color.A > 0 Then item.BackColor = lbl.Color
                    If _groupType = SchedulerGroupType.Resource Then
                        Dim caption As String = If(res Is Nothing, "(no resource)", res.Caption)
                        Dim g As ListViewGroup = lvAppointments.Groups.Cast(Of ListViewGroup).FirstOrDefault(Function(x) x.Header = caption)
                        If g Is Nothing Then g = lvAppointments.Groups.Add(caption, caption)
                        item.Group = g
                    End If
                    lvAppointments.Items.Add(item)
                    shown.Add(a)
                Next
            End If
            lvAppointments.EndUpdate()
        End Sub

        Private Sub _storage_DataChanged(sender As Object, e As EventArgs) Handles _storage.DataChanged
            RefreshData()
        End Sub

        Private Sub lvAppointments_ItemActivate(sender As Object, e As EventArgs) Handles lvAppointments.ItemActivate
            If Selected IsNot Nothing Then ShowEditAppointmentForm(Selected)
        End Sub

        Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
            CreateAppointment(False, False)
        End Sub

        Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
            If Selected IsNot Nothing Then DeleteAppointment(Selected)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' ---- DateNavigator ----

    Public Class CalendarAppearanceOptions
        Public Property UseFont As Boolean
    End Class

    Public Class CalendarCellAppearance
        Public Property FontStyleDelta As FontStyle
        Public ReadOnly Property Options As New CalendarAppearanceOptions
    End Class

    Public Class CalendarAppearance
        Public ReadOnly Property DayCellSpecial As New CalendarCellAppearance
    End Class

    Public Class CalendarTimeProperties
        Implements ISupportInitialize
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.Controls.EditorButton)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' A month of day buttons (Mono's MonthCalendar draws no day numbers), Monday first by default.
    Public Class DateNavigator
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents _scheduler As SchedulerControl
        Private ReadOnly days As New Panel With {.Dock = DockStyle.Top, .Height = 7 * 22}
        Private ReadOnly title As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
        Private _selected As Date = Today
        Private _month As Date = New Date(Today.Year, Today.Month, 1)
        Private _firstDay As DayOfWeek = DayOfWeek.Sunday

        Public Sub New()
            Dim head As New Panel With {.Dock = DockStyle.Top, .Height = 26}
            Dim prev As New Button With {.Text = "<", .Width = 30, .Dock = DockStyle.Left}
            Dim nxt As New Button With {.Text = ">", .Width = 30, .Dock = DockStyle.Right}
            AddHandler prev.Click, Sub() ShowMonth(_month.AddMonths(-1))
            AddHandler nxt.Click, Sub() ShowMonth(_month.AddMonths(1))
            head.Controls.AddRange(New Control() {title, prev, nxt})
            Controls.Add(days)
            Controls.Add(head)
            ShowMonth(_month)
        End Sub

        ''' <summary>
        ''' CellPadding and CalendarAppearance are stored only and never change how the day buttons
        ''' look. DevExpress uses both when it draws the calendar cells.
        ''' </summary>
        Public Property CellPadding As Padding
        Public ReadOnly Property CalendarAppearance As New CalendarAppearance
        Public ReadOnly Property CalendarTimeProperties As New CalendarTimeProperties

        Public Property SchedulerControl As SchedulerControl
            Get
                Return _scheduler
            End Get
            Set(value As SchedulerControl)
                _scheduler = value
                ShowDay(value.Start)
            End Set
        End Property

        ' Setting the day acts as the user clicking it: the scheduler goes to it.
        Public Property DateTime As Date
            Get
                Return _selected
            End Get
            Set(value As Date)
                ShowDay(value)
                If _scheduler IsNot Nothing Then _scheduler.GoToDate(value)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return DateTime
            End Get
            Set(value As Object)
                DateTime = CDate(value)
            End Set
        End Property

        Public Property FirstDayOfWeek As DayOfWeek
            Get
                Return _firstDay
            End Get
            Set(value As DayOfWeek)
                _firstDay = value
                ShowMonth(_month)
            End Set
        End Property

        ' The calendar follows the scheduler's first day shown.
        Private Sub _scheduler_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles _scheduler.VisibleIntervalChanged
            ' Only the scheduler's first day is marked as selected. The DevExpress navigator
            ' highlights every day in the scheduler's visible interval.
            ShowDay(_scheduler.Start)
        End Sub

        Private Sub ShowDay(d As Date)
            _selected = d.Date
            ShowMonth(New Date(d.Year, d.Month, 1))
        End Sub

        Private Sub ShowMonth(month As Date)
            _month = month
            title.Text = month.ToString("MMMM yyyy")
            days.Controls.Clear()
            Dim first As Date = month.AddDays(-((month.DayOfWeek - _firstDay + 7) Mod 7))
            For i = 0 To 6
                days.Controls.Add(New Label With {.Text = first.AddDays(i).ToString("ddd").Substring(0, 2), .Bounds = New Rectangle(i * 30, 0, 30, 22), .TextAlign = ContentAlignment.MiddleCenter})
            Next
            For i = 0 To 41
                Dim d As Date = first.AddDays(i)
                Dim b As New Button With {.Text = d.Day.ToString, .Bounds = New Rectangle((i Mod 7) * 30, 22 + (i \ 7) * 22, 30, 22), .FlatStyle = FlatStyle.Flat, .Tag = d,
                    .ForeColor = If(d.Month = month.Month, Color.Black, Color.Gray), .BackColor = If(d = _selected, Color.LightSteelBlue, Color.White)}
                b.FlatAppearance.BorderSize = If(d = Today, 1, 0)
                AddHandler b.Click, Sub() DateTime = d
                days.Controls.Add(b)
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

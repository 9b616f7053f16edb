' Loads resources and appointments from SQL Server into the shared dataset, binds them to a
' DevExpress scheduler storage, and writes appointment edits back through command-builder
' generated commands. subLoadSchedule must run first, because it creates the adapters that the
' modification and row-updated handlers later use, and it then rebuilds labels and statuses from
' the colour datasets. After each insert, the new identity value is copied into the row's UniqueID
' column. Toolbar buttons toggle the date navigator, open dialogs, and jump to a date picked in a
' search form.
Imports DevExpress.XtraScheduler

Public Class ucScheduler
    Private Shared _instance As ucScheduler

    Dim appointmentsDataAdapter As System.Data.SqlClient.SqlDataAdapter
    Dim resourcesDataAdapter As System.Data.SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Creates the control on the first read and returns that same object on every later read.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As ucScheduler
        Get
            If _instance Is Nothing Then _instance = New ucScheduler
            Return _instance
        End Get
    End Property

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ucScheduler_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub subLoadSchedule()
        Dim conn As New System.Data.SqlClient.SqlConnection(connectionString)
        ' Resources with a ResourceID of zero or less never appear as scheduler columns.
        Dim resCmd As New System.Data.SqlClient.SqlCommand("SELECT * FROM Resources where ResourceID > 0", conn)
        Dim appCmd As New System.Data.SqlClient.SqlCommand("SELECT * FROM Appointments", conn)

        resourcesDataAdapter = New System.Data.SqlClient.SqlDataAdapter(resCmd)
        appointmentsDataAdapter = New System.Data.SqlClient.SqlDataAdapter(appCmd)

        appointmentsDataAdapter.Fill(dsSchedule, "Appointments")
        resourcesDataAdapter.Fill(dsSchedule, "Resources")

        SchedulerStorage1.Appointments.DataSource = dsSchedule.Tables("Appointments")

        With SchedulerStorage1.Resources.Mappings
            .Id = "ResourceID"
            .Caption = "ResourceName"
            .Image = "Image"
        End With

        SchedulerStorage1.Resources.DataSource = dsSchedule.Tables("Resources")


        ' Each mapping names a column of the Appointments table, so these names must match the
        ' columns returned by SELECT *.
        With SchedulerStorage1.Appointments.Mappings
            .Start = "StartDate"
            .End = "EndDate"
            .Subject = "Subject"
            .Description = "Description"
            .Location = "Location"
            .Label = "Label"
            .Status = "Status"
            .AllDay = "AllDay"
            .ReminderInfo = "ReminderInfo"
            .RecurrenceInfo = "RecurrenceInfo"
            .Type = "Type"
        End With

        ' Views are grouped into one column per resource, and with ResourceSharing off each
        ' appointment belongs to a single resource.
        SchedulerControl1.GroupType = DevExpress.XtraScheduler.SchedulerGroupType.Resource
        SchedulerControl1.Start = Today
        SchedulerStorage1.Appointments.ResourceSharing = False
        SchedulerControl1.ActiveViewType = SchedulerViewType.FullWeek
        ' Each of the three views opens scrolled so that 7:00 is the top visible row.
        SchedulerControl1.DayView.TopRowTime = TimeSpan.FromHours(7.0)
        SchedulerControl1.WorkWeekView.TopRowTime = TimeSpan.FromHours(7.0)
        SchedulerControl1.FullWeekView.TopRowTime = TimeSpan.FromHours(7.0)
        SchedulerControl1.Visible = True

        ' The builder derives INSERT, UPDATE and DELETE from the SELECT text, and GetUpdateCommand
        ' and GetDeleteCommand throw if Appointments has no primary key or unique column.
        Dim appCmdBuilder As New System.Data.SqlClient.SqlCommandBuilder(appointmentsDataAdapter)

        appointmentsDataAdapter.InsertCommand = appCmdBuilder.GetInsertCommand
        appointmentsDataAdapter.DeleteCommand = appCmdBuilder.GetDeleteCommand
        appointmentsDataAdapter.UpdateCommand = appCmdBuilder.GetUpdateCommand

        ' Every insert, change or delete in the storage is written straight to the database.
        AddHandler SchedulerStorage1.AppointmentsInserted, AddressOf Storage_AppointmentsModified
        AddHandler SchedulerStorage1.AppointmentsChanged, AddressOf Storage_AppointmentsModified
        AddHandler SchedulerStorage1.AppointmentsDeleted, AddressOf Storage_AppointmentsModified

        AddHandler appointmentsDataAdapter.RowUpdated, AddressOf appointmentsAdapter_RowUpdated

        subSetLabels()
        subSetStatus()

    End Sub

    ''' <summary>
    ''' While AutoReload is off, the storage does not reload itself when the bound tables change,
    ''' and subStartReload turns it back on.
    ''' </summary>
    Public Sub subStopReload()
        SchedulerStorage1.Appointments.AutoReload = False
        SchedulerStorage1.Resources.AutoReload = False
    End Sub

    Public Sub subStartReload()
        SchedulerStorage1.Appointments.AutoReload = True
        SchedulerStorage1.Resources.AutoReload = True
    End Sub

    ''' <summary>
    ''' Label keys are assigned 0, 1, 2 and so on in row order, so an appointment's Label value is a
    ''' row position in the colour table, for example 2 for the third row.
    ''' </summary>
    Public Sub subSetLabels()
        dsLabelColour.Clear()
        subFillColourDS()
        SchedulerStorage1.Appointments.Labels.Clear()

        Dim apLabels As DevExpress.XtraScheduler.IAppointmentLabelStorage = SchedulerStorage1.Appointments.Labels
        CType(apLabels, IStorageCollection(Of IAppointmentLabel)).Clear()

        Dim lbColRow As DataRow
        Dim iLbCount As Integer
        iLbCount = 0

        For Each lbColRow In dsLabelColour.Tables(0).Rows
            Dim newLabel As IAppointmentLabel = apLabels.CreateNewLabel(iLbCount, lbColRow!lbLabelDescription.ToString)
            ' Color.FromName takes a known colour name such as Red, and an unknown name gives a
            ' colour with all ARGB components zero.
            AppointmentLabelExtension.SetColor(newLabel, Color.FromName(lbColRow!lbLabelColour.ToString))

            CType(apLabels, IStorageCollection(Of IAppointmentLabel)).Add(newLabel)
            iLbCount = iLbCount + 1
        Next
        SchedulerControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Status keys follow row order in the same way as labels.
    ''' </summary>
    Public Sub subSetStatus()

        dsStatusColour.Clear()
        subFillStatusDS()

        SchedulerStorage1.Appointments.Statuses.Clear()

        Dim apStatuses As DevExpress.XtraScheduler.IAppointmentStatusStorage = SchedulerStorage1.Appointments.Statuses
        CType(apStatuses, IStorageCollection(Of IAppointmentStatus)).Clear()

        Dim stCol As DataRow
        Dim iStCount As Integer
        iStCount = 0

        For Each stCol In dsStatusColour.Tables(0).Rows
            Dim newStatus As AppointmentStatus = apStatuses.CreateNewStatus(iStCount, stCol!stLabelDescription.ToString)
            newStatus.SetBrush(New SolidBrush(Drawing.Color.FromName(stCol!stLabelColour.ToString)))
            CType(apStatuses, IStorageCollection(Of IAppointmentStatus)).Add(newStatus)
            iStCount = iStCount + 1
        Next
        SchedulerControl1.Refresh()
    End Sub

    Private Sub Storage_AppointmentsModified(ByVal sender As Object, ByVal e As PersistentObjectsEventArgs)
        ' All pending rows are sent in one Update, and AcceptChanges then marks them unchanged so
        ' the next event does not resend them.
        appointmentsDataAdapter.Update(dsSchedule.Tables("Appointments"))
        dsSchedule.AcceptChanges()
    End Sub

    Private Sub appointmentsAdapter_RowUpdated(ByVal sender As Object, ByVal e As System.Data.SqlClient.SqlRowUpdatedEventArgs)
        ' Runs only after a successful insert, while the adapter still holds its connection open,
        ' so the query below can reuse it.
        If e.Status = Data.UpdateStatus.Continue AndAlso e.StatementType = Data.StatementType.Insert Then
            Dim newId As Integer = 0
            ' IDENT_CURRENT returns the last identity generated for Appointments in any session or
            ' scope.
            Using cmd As New System.Data.SqlClient.SqlCommand("SELECT IDENT_CURRENT('Appointments')", appointmentsDataAdapter.SelectCommand.Connection)
                newId = Convert.ToInt32(cmd.ExecuteScalar())
            End Using
            ' Storing the identity lets later updates and deletes generated by the builder locate
            ' this row.
            e.Row("UniqueID") = newId
        End If
    End Sub

    Private Sub butCalendarView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butCalendarView.ItemClick
        If DateNavigator1.Visible = True Then
            DateNavigator1.Visible = False
        Else
            DateNavigator1.Visible = True
        End If
    End Sub

    Private Sub butAbout_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAbout.ItemClick
        frmAbout.ShowDialog()
    End Sub

    Private Sub butSettings_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSettings.ItemClick
        frmSettings.ShowDialog()
    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(sender As Object, e As AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Dim scheduler As SchedulerControl = DirectCast(sender, SchedulerControl)
        ' The custom form replaces the built-in editor, and setting Handled stops the default form
        ' from opening as well.
        Dim form As New OutlookAppointmentForm(scheduler, e.Appointment, e.OpenRecurrenceForm)

        Try
            e.DialogResult = form.ShowDialog()
            e.Handled = True
        Finally
            form.Dispose()
        End Try
    End Sub

    Private Sub SchedulerControl1_InitNewAppointment(sender As Object, e As AppointmentEventArgs) Handles SchedulerControl1.InitNewAppointment
        ' Status 0 is the first status row and label 3 is the fourth label row, following the
        ' row-order key numbering.
        e.Appointment.StatusKey = 0
        e.Appointment.LabelKey = 3
    End Sub


    Private Sub butSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSearch.ItemClick
        Dim oSearchLookup As New frmScheduleSearchLookup
        ' The event fires while the dialog is still modal, so the jump happens before the form
        ' closes.
        AddHandler oSearchLookup.CustDataEvent, AddressOf evtFromFrmSearchLookup
        oSearchLookup.ShowDialog()
        oSearchLookup.Dispose()
    End Sub

    Private Sub evtFromFrmSearchLookup(sender As Object, e As frmScheduleSearchLookup.CustDataEventArgs)
        ' The literal text Nothing means no choice was made, and any other value must be text that
        ' CDate can parse, or CDate throws.
        If Not e.MyValue = "Nothing" Then
            SchedulerControl1.GoToDate(CDate(e.MyValue))
        End If
    End Sub

End Class

Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler

Public Class SchedulerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit disposes the test class after each test, so this runs after every test. It clears the
    ''' automatic answer for message boxes and closes the main window, so neither carries over to
    ''' the next test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        XtraMessageBox.AutoAnswer = Nothing
        Ui.CloseMain()
    End Sub

    ''' <summary>
    ''' Starts the program (the start fills the shared dsSchedule again) and opens a section. Cases
    ''' loads its list only when first shown, so it gets a new section as on a fresh start.
    ''' </summary>
    Private Shared Function Start(section As Func(Of frmMain, DevExpress.XtraBars.Navigation.AccordionControlElement)) As frmMain
        ' Clears the shared schedule data so that the start below fills it again from the fresh
        ' database. Without this, rows and tables left by an earlier test would stay in it.
        modMain.dsSchedule.Clear()
        ' Sets the private shared _instance field of ucCases to Nothing, so the next call to
        ' ucCases.Instance builds a new control. The Cases list loads only when first shown, so a
        ' new control loads it from this test's database.
        GetType(ucCases).GetField("_instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        Dim main As frmMain = StartMain()
        ' Clicking the accordion element opens the section chosen by the caller, as a user would.
        section(main).PerformClick()
        ' Lets queued window messages run before the caller asserts anything, so the section has
        ' been shown and has loaded.
        Application.DoEvents()
        Return main
    End Function

    Private Shared Sub AddAppointment(id As Integer, subject As String, start As Date, label As Integer, status As Integer, Optional caseNumber As String = Nothing)
        ' Parameters @p0 to @p6 bind in order to id, start, end, subject, status, label and case
        ' number. Type, AllDay and ResourceID are fixed, and each appointment lasts one hour. A
        ' missing case number is stored as DBNull, so CustomField1 stays NULL. CObj gives both
        ' branches of If the type Object.
        TestDb.Exec("INSERT INTO Appointments (UniqueID, Type, StartDate, EndDate, AllDay, Subject, Status, Label, ResourceID, CustomField1) VALUES (@p0, 0, @p1, @p2, 0, @p3, @p4, @p5, 1, @p6)",
                    id, start, start.AddHours(1), subject, status, label, If(caseNumber, CObj(DBNull.Value)))
    End Sub

    ''' <summary>Case C100 "Printer offline" of client Acme (NSW, Australia), priority High, and a task on it.</summary>
    Private Shared Sub AddCaseAndTask()
        ' The client, contact and case rows refer to each other by ID 1, which relies on the fresh
        ' database giving the first row of each table the ID 1. The task refers to the client and
        ' contact by name instead.
        TestDb.Exec("INSERT INTO Clients (clientName, clientLocation1, clientLocation2, clientAMS) VALUES ('Acme', 'Australia', 'NSW', 0)")
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName) VALUES (1, 'Jane')")
        TestDb.Exec("INSERT INTO Cases (caseNumber, caseClientID, caseClientContact, caseDescription, casePriority, caseStatus) VALUES ('C100', 1, 1, 'Printer offline', 2, 1)")
        TestDb.Exec("INSERT INTO Tasks (taskCaseNumber, taskClient, taskContact, taskDescription, taskDetails, taskPriority, taskStatus, taskDateDue, taskDateAdded) VALUES ('C100', 'Acme', 'Jane', 'Replace toner', '', 'Low', 'Open', @p0, @p1)", Today.AddDays(3), Today)
    End Sub

    Private Shared Function LabelOf(apt As Appointment) As String
        ' LabelKey is an Object, so both keys are compared as strings. First throws if no label
        ' has that key, which makes the test fail instead of returning a wrong name.
        Return ucScheduler.Instance.SchedulerStorage1.Appointments.Labels.First(Function(l) CStr(l.Id) = CStr(apt.LabelKey)).DisplayName
    End Function

    Private Shared Function StatusOf(apt As Appointment) As String
        Return ucScheduler.Instance.SchedulerStorage1.Appointments.Statuses.First(Function(s) CStr(s.Id) = CStr(apt.StatusKey)).DisplayName
    End Function

    Private Shared Sub PressOK()
        ' The handler must be set up before the click that opens the appointment form. Callers
        ' call PressOK first and then press the button.
        OnShown(Of OutlookAppointmentForm)(Sub(f) f.butOK.PerformClick())
    End Sub

    <Fact>
    Public Sub Scheduler_shows_this_weeks_appointments_by_resource_with_labels_and_statuses_from_the_database()
        TestDb.Fresh()
        AddAppointment(1, "Site visit", Today.AddHours(10), 1, 2)
        ' This appointment is thirty days away, outside the visible range, so the Assert.Single
        ' below proves the view is limited to the current week.
        AddAppointment(2, "Next month", Today.AddDays(30), 0, 0)

        Dim main As frmMain = Start(Function(m) m.aceScheduler)
        Dim sched As SchedulerControl = ucScheduler.Instance.SchedulerControl1

        Assert.Equal("Manage Me - Scheduler", main.Text)
        Assert.Equal(Today, sched.Start)
        Assert.Equal(SchedulerGroupType.Resource, sched.GroupType)
        Dim apt As Appointment = Assert.Single(sched.VisibleAppointments)
        Assert.Equal("Site visit", apt.Subject)
        ' Label key 1 and status key 2 must come back as these names, which are read from the
        ' database tables.
        Assert.Equal("Urgent|With Customer", LabelOf(apt) & "|" & StatusOf(apt))
        ' The label colours are loaded as well; the label at position 1 must have this colour.
        Assert.Equal(Color.OrangeRed, ucScheduler.Instance.SchedulerStorage1.Appointments.Labels.ElementAt(1).Color)
    End Sub

    <Fact>
    Public Sub Labels_and_statuses_are_row_positions_and_a_new_appointment_takes_the_fourth_label()
        TestDb.Fresh()
        ' Deleting the rows with ID 0 shows that keys are row positions, not IDs. Key 0 now
        ' resolves to the row that used to be second, so the stored 0 reads as "Urgent" and not as
        ' the deleted row.
        TestDb.Exec("DELETE FROM LabelColour WHERE lbLabelID = 0")
        TestDb.Exec("DELETE FROM StatusColour WHERE stLabelID = 0")
        AddAppointment(1, "Site visit", Today.AddHours(10), 0, 0)
        Start(Function(m) m.aceScheduler)
        Dim label As String = Nothing
        OnShown(Of OutlookAppointmentForm)(Sub(f)
                                                label = CStr(f.cbeLabel.SelectedItem) & "|" & CStr(f.cbeStatus.SelectedItem)
                                                f.butCancel.PerformClick()
                                            End Sub)

        ucScheduler.Instance.NewAppointmentItem1.PerformClick()

        Dim apt As Appointment = Assert.Single(ucScheduler.Instance.SchedulerControl1.VisibleAppointments)
        Assert.Equal("Urgent|Requiring Work", LabelOf(apt) & "|" & StatusOf(apt))
        Assert.Equal("Low|Requiring Work", label)
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM Appointments"))
    End Sub

    <Fact>
    Public Sub New_changed_and_deleted_appointments_are_written_and_the_new_row_gets_its_UniqueID()
        TestDb.Fresh()
        ' The existing row has UniqueID 41, so the new appointment must come back with 42.
        AddAppointment(41, "Older", Today.AddDays(-60), 0, 0)
        Start(Function(m) m.aceScheduler)
        Dim sched As SchedulerControl = ucScheduler.Instance.SchedulerControl1
        OnShown(Of OutlookAppointmentForm)(Sub(f)
                                                f.txtSubject.Text = "Site visit"
                                                f.txtCaseNumber.Text = "C100"
                                                f.butOK.PerformClick()
                                            End Sub)

        ucScheduler.Instance.NewAppointmentItem1.PerformClick()

        ' The new row is stored with label 3, status 0, resource 1 and the typed case number.
        ' UniqueID <> 41 skips the older row.
        Assert.Equal("42|Site visit|3|0|1|C100", TestDb.Scalar("SELECT UniqueID || '|' || Subject || '|' || Label || '|' || Status || '|' || ResourceID || '|' || CustomField1 FROM Appointments WHERE UniqueID <> 41"))
        ' The in-memory row must carry the UniqueID written to the database as well. The edit and
        ' delete below work on this same appointment and must hit row 42.
        Assert.Equal(42, CInt(modMain.dsSchedule.Tables("Appointments").Select("Subject = 'Site visit'")(0)("UniqueID")))
        Dim apt As Appointment = Assert.Single(sched.VisibleAppointments)

        OnShown(Of OutlookAppointmentForm)(Sub(f)
                                                f.txtSubject.Text = "Site visit moved"
                                                ' Picking the first label must store key 0, which
                                                ' the query below checks.
                                                f.cbeLabel.SelectedIndex = 0
                                                f.butOK.PerformClick()
                                            End Sub)
        sched.ShowEditAppointmentForm(apt)
        Assert.Equal("Site visit moved|0", TestDb.Scalar("SELECT Subject || '|' || Label FROM Appointments WHERE UniqueID = 42"))

        ' Deleting from the edit form must remove the database row and also clear it from the
        ' view. Only the older row, outside the visible range, remains.
        OnShown(Of OutlookAppointmentForm)(Sub(f) f.butDelete.PerformClick())
        sched.ShowEditAppointmentForm(apt)
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM Appointments"))
        Assert.Empty(sched.VisibleAppointments)
    End Sub

    <Fact>
    Public Sub Calendar_button_hides_and_shows_the_calendar_whose_picked_day_moves_the_scheduler()
        TestDb.Fresh()
        AddAppointment(1, "Next month", Today.AddDays(30).AddHours(9), 0, 0)
        Start(Function(m) m.aceScheduler)
        Dim uc As ucScheduler = ucScheduler.Instance

        ' The button toggles the calendar, so two clicks return it to visible.
        uc.butCalendarView.PerformClick()
        Assert.False(uc.DateNavigator1.Visible)
        uc.butCalendarView.PerformClick()
        Assert.True(uc.DateNavigator1.Visible)

        ' Picking a day in the calendar must move the scheduler there, which brings the
        ' appointment thirty days away into view.
        uc.DateNavigator1.DateTime = Today.AddDays(30)
        Assert.Equal("Next month", Assert.Single(uc.SchedulerControl1.VisibleAppointments).Subject)
    End Sub

    <Fact>
    Public Sub Search_by_case_lists_its_appointments_newest_first_and_goes_to_the_chosen_date()
        TestDb.Fresh()
        AddCaseAndTask()
        ' Two appointments belong to C100, eighty days apart, and a third belongs to another case.
        ' So the list must hold 2 rows, with the later date first.
        AddAppointment(1, "First visit", Today.AddDays(-40).AddHours(9), 0, 0, "C100")
        AddAppointment(2, "Second visit", Today.AddDays(40).AddHours(9), 0, 0, "C100")
        AddAppointment(3, "Other case", Today.AddDays(41).AddHours(9), 0, 0, "C200")
        Start(Function(m) m.aceScheduler)
        Dim shown As String = Nothing
        OnShown(Of frmScheduleSearchLookup)(Sub(f)
                                                 ' The nested handler is set up before butCaseLookup
                                                 ' opens the case search, so Go is pressed on it.
                                                 ' This picks C100, the only case in the database.
                                                 OnShown(Of frmCaseSearch)(Sub(cs) cs.butGo.PerformClick())
                                                 f.butCaseLookup.PerformClick()
                                                 ' Captures the number of listed appointments and the
                                                 ' client details the lookup fills in. The location
                                                 ' is built from clientLocation2 and clientLocation1.
                                                 shown = f.gvSearchCases.RowCount & "|" & f.txtClientName.Text & "|" & f.txtLocation.Text & "|" & f.txtCaseDescription.Text
                                                 ' No row is picked, so Go To uses the first row.
                                                 ' Because the list is newest first, the scheduler
                                                 ' must jump to the appointment forty days ahead.
                                                 f.butGoTo.PerformClick()
                                             End Sub)

        ucScheduler.Instance.butSearch.PerformClick()

        Assert.Equal("2|Acme|NSW, Australia|Printer offline", shown)
        Assert.Equal(Today.AddDays(40), ucScheduler.Instance.SchedulerControl1.Start)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub Search_without_a_chosen_date_leaves_the_scheduler_where_it_is(close As Boolean)
        TestDb.Fresh()
        AddAppointment(1, "Visit", Today.AddDays(40), 0, 0, "C100")
        Start(Function(m) m.aceScheduler)
        OnShown(Of frmScheduleSearchLookup)(Sub(f)
                                                 ' Both the close button and Go To, pressed with no
                                                 ' case looked up, must leave the scheduler on today.
                                                 If close Then f.butClose.PerformClick() Else f.butGoTo.PerformClick()
                                             End Sub)

        ucScheduler.Instance.butSearch.PerformClick()

        Assert.Equal(Today, ucScheduler.Instance.SchedulerControl1.Start)
    End Sub

    <Fact>
    Public Sub Scheduling_a_case_from_the_list_fills_the_appointment_and_the_next_one_starts_blank()
        TestDb.Fresh()
        AddCaseAndTask()
        Start(Function(m) m.aceCases)
        ' Confirms the appointment form that the schedule button below opens, before the button is
        ' pressed.
        PressOK()

        ucCases.Instance.butSchedueAdd.PerformClick()

        ' The appointment takes its subject, location and case number from the case, and its label
        ' value matches the case's casePriority of 2.
        Assert.Equal("Printer offline|Acme|C100|2", TestDb.Scalar("SELECT Subject || '|' || Location || '|' || CustomField1 || '|' || Label FROM Appointments"))
        Dim subject As String = Nothing
        ' The next new appointment must open blank, so values from the scheduled case do not carry
        ' over into it.
        OnShown(Of OutlookAppointmentForm)(Sub(f) subject = f.txtSubject.Text & f.txtCaseNumber.Text)
        ucScheduler.Instance.NewAppointmentItem1.PerformClick()
        Assert.Equal("", subject)
    End Sub

    <Fact>
    Public Sub Scheduling_a_task_after_a_case_fills_the_appointment_from_the_task_with_a_new_appointments_label()
        TestDb.Fresh()
        AddCaseAndTask()
        Dim main As frmMain = Start(Function(m) m.aceCases)
        PressOK()
        ' Scheduling the case first covers the order the test name gives: a task scheduled after a
        ' case.
        ucCases.Instance.butSchedueAdd.PerformClick()
        main.aceToDo.PerformClick()
        Application.DoEvents()
        PressOK()

        ucToDo.Instance.butCalendar.PerformClick()

        Assert.Equal("Replace toner|Acme|C100|3", TestDb.Scalar("SELECT Subject || '|' || Location || '|' || CustomField1 || '|' || Label FROM Appointments WHERE Subject = 'Replace toner'"))
    End Sub

    <Theory>
    <InlineData(True, "Printer offline|Acme|C100")>
    <InlineData(False, "Replace toner|Acme|C100")>
    Public Sub Case_and_task_properties_schedule_an_appointment_filled_from_them(fromCase As Boolean, expected As String)
        TestDb.Fresh()
        AddCaseAndTask()
        Start(Function(m) If(fromCase, m.aceCases, m.aceToDo))
        If fromCase Then
            OnShown(Of frmCaseProperties)(Sub(p)
                                              ' Set up inside the properties handler, so it is in
                                              ' place before butSchedule opens the appointment
                                              ' form.
                                              PressOK()
                                              p.butSchedule.PerformClick()
                                          End Sub)
            ucCases.Instance.butProperties.PerformClick()
        Else
            OnShown(Of frmTaskProperties)(Sub(p)
                                              PressOK()
                                              p.butSchedule.PerformClick()
                                          End Sub)
            ucToDo.Instance.butEdit.PerformClick()
        End If

        Assert.Equal(expected, TestDb.Scalar("SELECT Subject || '|' || Location || '|' || CustomField1 FROM Appointments"))
    End Sub

End Class

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Alerter

''' <summary>
''' Each test builds a fresh database, seeds it with AddTask or raw SQL, acts as the user by
''' clicking buttons and filling dialogs through OnShown, then checks both the grid and the stored
''' rows.
''' </summary>
Public Class TasksTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test. It clears the message box auto answer so a lambda left by one test
    ''' cannot answer boxes in the next, and it closes the main window so the next StartMain builds
    ''' a new one.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        XtraMessageBox.AutoAnswer = Nothing
        Ui.CloseMain()
    End Sub

    Private Shared Sub AddTask(description As String, status As String, due As Date, Optional caseNumber As String = "")
        TestDb.Exec("INSERT INTO Tasks (taskCaseNumber, taskClient, taskContact, taskDescription, taskDetails, taskPriority, taskStatus, taskDateDue, taskDateAdded) VALUES (@p0, '', '', @p1, '', 'Medium', @p2, @p3, @p4)", caseNumber, description, status, due, Today)
    End Sub

    ''' <summary>Starts the program and opens Tasks from the accordion, then lets the grid paint.</summary>
    Private Shared Function OpenTasks() As ucToDo
        StartMain().aceToDo.PerformClick()
        ' DoEvents lets the pending load and paint messages run, so the grid holds its rows before
        ' the caller reads it.
        Application.DoEvents()
        Return ucToDo.Instance
    End Function

    ''' <summary>
    ''' All three tasks share one due date and one added date, so "third" on top shows that the list
    ''' puts the latest insert first. With showClosedTasks set to "false" the Closed task is hidden,
    ''' which leaves 2 rows.
    ''' </summary>
    <Theory>
    <InlineData("false", 2)>
    <InlineData("true", 3)>
    Public Sub Task_list_shows_newest_first_and_Closed_as_showClosedTasks_says_in_columns_that_fit(showClosed As String, shown As Integer)
        TestDb.Fresh()
        ' The setting is stored as text. It is written before OpenTasks so that the list built on
        ' opening sees it.
        TestDb.Exec("UPDATE Settings SET settingValueString = @p0 WHERE settingName = 'showClosedTasks'", showClosed)
        AddTask("first", "Open", Today.AddDays(3))
        AddTask("second", "Closed", Today.AddDays(3))
        AddTask("third", "On Hold", Today.AddDays(3))

        Dim todo As ucToDo = OpenTasks()

        Assert.Equal(shown, todo.gvTasks.RowCount)
        Assert.Equal("third", todo.gvTasks.GetRowCellValue(0, "taskDescription"))
        Assert.Equal(shown, todo.beiRows.EditValue)
        Dim grid As DataGridView = todo.gcTasks.Grid
        Assert.NotEmpty(grid.Columns)
        ' The column widths must add up to at least 1 and at most the grid's client width, so
        ' every column fits without horizontal scrolling.
        Assert.InRange(grid.Columns.Cast(Of DataGridViewColumn)().Sum(Function(c) c.Width), 1, grid.ClientSize.Width)
    End Sub

    <Fact>
    Public Sub Add_task_writes_the_row_and_the_list_shows_it_and_the_next_starts_without_a_due_date()
        TestDb.Fresh()
        Dim todo As ucToDo = OpenTasks()
        ' The handler is armed before the click because butAdd opens frmTaskAdd with ShowDialog,
        ' which blocks. The timer ticks inside that modal loop, fills in the form and saves it.
        OnShown(Of frmTaskAdd)(Sub(f)
                                   f.txtCaseNumber.Text = "CS-9"
                                   f.txtClient.Text = "Acme"
                                   f.txtDescription.Text = "Ring back"
                                   f.cbePriority.SelectedItem = "High"
                                   f.cbeStatus.SelectedItem = "On Hold"
                                   f.deDateDue.EditValue = Today.AddDays(7)
                                   f.butSave.PerformClick()
                               End Sub)

        todo.butAdd.PerformClick()

        Assert.Equal("CS-9|Acme|Ring back|High|On Hold", TestDb.Scalar("SELECT taskCaseNumber || '|' || taskClient || '|' || taskDescription || '|' || taskPriority || '|' || taskStatus FROM Tasks"))
        Assert.Equal(Today.AddDays(7), CDate(TestDb.Scalar("SELECT taskDateDue FROM Tasks")))
        Assert.Equal(Today, CDate(TestDb.Scalar("SELECT taskDateAdded FROM Tasks")))
        Assert.Equal(1, todo.gvTasks.RowCount)
        Assert.Equal("Ring back", todo.gvTasks.GetRowCellValue(0, "taskDescription"))

        ' Holds the due date when the second add form opens and again after the date box is
        ' ticked. Expecting {Nothing, Today} shows that the form does not carry over the previous
        ' task's date and that ticking the box fills in today.
        Dim due As Object() = Nothing
        OnShown(Of frmTaskAdd)(Sub(f)
                                   due = {f.deDateDue.EditValue, Nothing}
                                   CType(f.deDateDue.Controls(0), DateTimePicker).Checked = True ' the user ticks the date box
                                   due(1) = f.deDateDue.EditValue
                               End Sub)
        todo.butAdd.PerformClick()
        Assert.Equal({Nothing, CObj(Today)}, due)
    End Sub

    ''' <summary>
    ''' A description of one space must count as blank. With a valid description and no date, the
    ''' due date message is shown instead. In both cases no row is written.
    ''' </summary>
    <Theory>
    <InlineData(" ", True, "A task description is required.")>
    <InlineData("Ring back", False, "A due date is required.")>
    Public Sub Add_task_refuses_a_blank_description_and_a_missing_due_date(description As String, withDate As Boolean, message As String)
        TestDb.Fresh()
        Dim todo As ucToDo = OpenTasks()
        Dim shown As String = Nothing
        ' Records the message text and answers OK instead of showing a box, so a modal message
        ' cannot block the test.
        XtraMessageBox.AutoAnswer = Function(text)
                                        shown = text
                                        Return DialogResult.OK
                                    End Function
        OnShown(Of frmTaskAdd)(Sub(f)
                                   f.txtDescription.Text = description
                                   ' CObj makes both branches Object. Without it, If would type
                                   ' the result as Date, and Nothing would become Date.MinValue,
                                   ' which is a real date.
                                   f.deDateDue.EditValue = If(withDate, CObj(Today), Nothing)
                                   f.butSave.PerformClick()
                               End Sub)

        todo.butAdd.PerformClick()

        Assert.Equal(message, shown)
        ' COUNT(*) comes back as a 64-bit integer, and Assert.Equal compares the boxed values, so
        ' the expected value must be 0L.
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM Tasks"))
    End Sub

    <Fact>
    Public Sub Task_properties_save_priority_status_and_due_date_and_show_the_task_notes()
        TestDb.Fresh()
        AddTask("other", "Open", Today)
        AddTask("edit me", "Open", Today)
        ' The note on task 2 is "mine" and the note on task 1 is "not mine". @p0 is bound once and
        ' used for both rows. The properties form must list only the 1 note that belongs to its
        ' task.
        TestDb.Exec("INSERT INTO TaskNotes (tasknotesTaskID, tasknotesDateTime, tasknotesDescription, tasknotesDetails) VALUES (2, @p0, 'mine', ''), (1, @p0, 'not mine', '')", Now)
        Dim todo As ucToDo = OpenTasks()
        Dim notes As Integer, viewShown As Boolean, answer As String = Nothing
        OnShown(Of frmTaskProperties)(Sub(f)
                                          notes = f.gvTasknotes.RowCount
                                          viewShown = f.butViewNotes.Visible
                                          f.cbePriority.SelectedItem = "Urgent"
                                          f.cbeStatus.SelectedItem = "On Hold"
                                          f.deDateDue.EditValue = Today.AddDays(4)
                                          f.butSave.PerformClick()
                                          answer = f.ReturnValue
                                      End Sub)

        ' butEdit opens the focused row, which is row 0: the newest task, "edit me", with taskID
        ' 2. The asserts below read that ID.
        todo.butEdit.PerformClick()

        Assert.Equal(1, notes)
        Assert.True(viewShown)
        Assert.Equal("Urgent|On Hold", TestDb.Scalar("SELECT taskPriority || '|' || taskStatus FROM Tasks WHERE taskID = 2"))
        Assert.Equal(Today.AddDays(4), CDate(TestDb.Scalar("SELECT taskDateDue FROM Tasks WHERE taskID = 2")))
        Assert.Equal("Save", answer)
        Assert.False(modMain.dsCases.Tables.Contains("Tasks"))
    End Sub

    <Fact>
    Public Sub Task_properties_refuse_to_save_without_a_due_date()
        TestDb.Fresh()
        AddTask("call", "Open", Today)
        Dim todo As ucToDo = OpenTasks()
        ' Cleared so that a message left by an earlier test cannot pass the assert. This answer
        ' only returns OK, and the text is read from LastText.
        XtraMessageBox.LastText = Nothing
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        OnShown(Of frmTaskProperties)(Sub(f)
                                          f.deDateDue.EditValue = Nothing
                                          f.butSave.PerformClick()
                                      End Sub)

        todo.butEdit.PerformClick()

        Assert.Equal("A due date is required.", XtraMessageBox.LastText)
        ' The stored due date must still be today, which shows the refused save wrote nothing.
        Assert.Equal(Today, CDate(TestDb.Scalar("SELECT taskDateDue FROM Tasks")))
    End Sub

    <Fact>
    Public Sub Task_notes_add_then_view_then_Edit_and_Save()
        TestDb.Fresh()
        AddTask("call", "Open", Today)
        Dim todo As ucToDo = OpenTasks()
        Dim viewAfterAdd As Boolean, viewReadOnly As Boolean
        ' Each inner OnShown is armed inside the properties dialog's action, before the click that
        ' opens the notes form modally on top of it. The second opening, through butViewNotes,
        ' must start read-only until Edit is clicked, and its Save must replace that note's
        ' details.
        OnShown(Of frmTaskProperties)(
            Sub(p)
                OnShown(Of frmTaskNotesAdd)(Sub(n)
                                                n.txtDescription.Text = "Rang"
                                                n.memNotes.Text = "No answer"
                                                n.butSave.PerformClick()
                                            End Sub)
                p.butNotesAdd.PerformClick()
                viewAfterAdd = p.butViewNotes.Visible
                OnShown(Of frmTaskNotesAdd)(Sub(n)
                                                viewReadOnly = n.memNotes.ReadOnly
                                                n.butEdit.PerformClick()
                                                n.memNotes.Text = "Answered"
                                                n.butSave.PerformClick()
                                            End Sub)
                p.butViewNotes.PerformClick()
            End Sub)

        todo.butEdit.PerformClick()

        Assert.True(viewAfterAdd)
        Assert.True(viewReadOnly)
        Assert.Equal("1|Rang|Answered", TestDb.Scalar("SELECT tasknotesTaskID || '|' || tasknotesDescription || '|' || tasknotesDetails FROM TaskNotes"))
    End Sub

    <Fact>
    Public Sub Copy_case_number_is_disabled_when_the_task_has_none()
        TestDb.Fresh()
        AddTask("with case", "Open", Today, "CS-77")
        AddTask("no case", "Open", Today)
        Dim todo As ucToDo = OpenTasks()

        ' Row 0 is the newest task, "no case", so opening the menu there must disable the copy
        ' item. The menu is then closed and reopened after focusing row 1, "with case", so that
        ' its state is worked out again.
        todo.cmsCopy.Show(todo.gcTasks, Point.Empty)
        Dim enabledWithout As Boolean = todo.butCopyNumber.Enabled
        todo.cmsCopy.Close()
        todo.gvTasks.FocusedRowHandle = 1
        todo.cmsCopy.Show(todo.gcTasks, Point.Empty)
        todo.butCopyNumber.PerformClick()
        todo.cmsCopy.Close()

        Assert.False(enabledWithout)
        Assert.Equal("CS-77", Clipboard.GetText())
    End Sub

    ''' <summary>
    ''' Covers all eight on and off states of the three status boxes. The expected order, Open, On
    ''' Hold, Closed, is the reverse of insertion and matches the newest-first list.
    ''' </summary>
    <Theory>
    <InlineData(True, True, True, "Open,On Hold,Closed")>
    <InlineData(True, True, False, "Open,On Hold")>
    <InlineData(True, False, False, "Open")>
    <InlineData(True, False, True, "Open,Closed")>
    <InlineData(False, True, True, "On Hold,Closed")>
    <InlineData(False, True, False, "On Hold")>
    <InlineData(False, False, True, "Closed")>
    <InlineData(False, False, False, "")>
    Public Sub Status_check_boxes_filter_the_list(open As Boolean, onHold As Boolean, closed As Boolean, shown As String)
        TestDb.Fresh()
        AddTask("a", "Closed", Today.AddDays(1))
        AddTask("b", "On Hold", Today.AddDays(1))
        AddTask("c", "Open", Today.AddDays(1))
        Dim todo As ucToDo = OpenTasks()

        todo.beOpen.EditValue = open
        todo.beOnHold.EditValue = onHold
        todo.beClosed.EditValue = closed

        Dim statuses = Enumerable.Range(0, todo.gvTasks.RowCount).Select(Function(h) CStr(todo.gvTasks.GetRowCellValue(h, "taskStatus")))
        Assert.Equal(shown, String.Join(",", statuses))
    End Sub

    ''' <summary>
    ''' Due times are offsets from midnight today. Minus 24 hours is yesterday. 0 and 14.5 hours
    ''' both fall on today, so both are green whatever the hour. 24 hours is tomorrow, which gets no
    ''' colour.
    ''' </summary>
    <Theory>
    <InlineData(-24, "OrangeRed")>
    <InlineData(0, "SpringGreen")>
    <InlineData(14.5, "SpringGreen")>
    <InlineData(24, "Empty")>
    Public Sub Overdue_rows_are_orange_red_and_rows_due_today_green(hoursFromToday As Double, colour As String)
        TestDb.Fresh()
        AddTask("t", "Open", Today.AddHours(hoursFromToday))
        Dim todo As ucToDo = OpenTasks()

        Dim back As Color = todo.gcTasks.Grid.Rows(0).DefaultCellStyle.BackColor

        Assert.Equal(colour, If(back.IsEmpty, "Empty", back.Name))
    End Sub

    ''' <summary>
    ''' The late tasks are all due yesterday, and the extra Open task due today must not count. The
    ''' second case expects no alert at all.
    ''' </summary>
    <Theory>
    <InlineData("Open", "There is 1 open overdue task")>
    <InlineData("On Hold,Closed", Nothing)>
    <InlineData("Open,Open,On Hold", "There is 2 open overdue tasks")>
    Public Sub Overdue_alert_counts_only_Open_tasks(statuses As String, alert As String)
        TestDb.Fresh()
        For Each s In statuses.Split(","c)
            AddTask("late", s, Today.AddDays(-1))
        Next
        AddTask("today", "Open", Today)
        ' ShownCount keeps growing across tests, so the check compares against its value from just
        ' before startup.
        Dim before As Integer = AlertControl.ShownCount
        modMain.glbShowOverdue = True ' showOverdueNotification is 'true' in a fresh database

        StartMain()

        Assert.Equal(If(alert Is Nothing, before, before + 1), AlertControl.ShownCount)
        If alert IsNot Nothing Then Assert.StartsWith(alert, AlertControl.LastText)
    End Sub

End Class

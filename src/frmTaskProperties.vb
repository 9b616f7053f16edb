' Shows one task's details and its notes, lets the user change the priority, status and due date,
' and opens the scheduler and the note editor. On load it fills the notes grid from TaskNotes,
' filtered to glbTaskID, and copies the matching dsToDo row into the editors. Save writes the
' edited row back through taskDataAdapter, then refills dsToDo. Results go back to the caller by
' setting ReturnValue, which raises CustDataEvent. The note form reports back the same way,
' through evtFromFrmTaskNotesAdd.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns

Public Class frmTaskProperties

    Public Event CustDataEvent As CustDataDelegate
    Private _ReturnValue As String


    Public Class CustDataEventArgs
        Inherits EventArgs
        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal value As String)
                _MyValue = value
            End Set
        End Property
        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub
    End Class

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get

        Set(ByVal value As String)

            ' The event fires only when the value changes, so setting "Save" twice (after adding a
            ' note, then saving) raises it once.
            If Not value = _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If

            _ReturnValue = value

        End Set

    End Property

    ''' <summary>
    ''' butSave_Click relies on the SelectCommand that the Load handler assigns, both for the
    ''' command builder and for the refill.
    ''' </summary>
    Public taskDataAdapter As New SqlDataAdapter
    Public tasknotesDataAdapter As New SqlDataAdapter

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click

        'Close window
        ReturnValue = "Cancel"
        Me.Close()

    End Sub

    Private Sub frmTaskProperties_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim connection As SqlConnection

        connection = New SqlConnection(connectionString)

        ' Not filled here; the command builder in butSave_Click derives its update command from
        ' this select.
        taskDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Tasks", connection)

        ' Cleared first so that reloading the form does not duplicate note rows.
        dsTaskNotes.Clear()

        tasknotesDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM TaskNotes", connection)
        tasknotesDataAdapter.Fill(dsTaskNotes, "TaskNotes")

        gcTasknotes.ForceInitialize()
        gcTasknotes.DataSource = dsTaskNotes.Tables(0)
        ' The grid holds every note and only the view is filtered; for example, task 42 gives
        ' "tasknotesTaskID = 42".
        gvTasknotes.ActiveFilterString = "tasknotesTaskID = " & glbTaskID
        ' Newest notes are listed first.
        gvTasknotes.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colTasknotesDateTime, DevExpress.Data.ColumnSortOrder.Descending)})

        Dim row As DataRow

        ' Scans every row for the current task; if none matches, the editors stay blank.
        For Each row In dsToDo.Tables(0).Rows
            If CInt(row("taskID").ToString) = glbTaskID Then

                txtCaseNumber.Text = row("taskCaseNumber").ToString
                txtClient.Text = row("taskClient").ToString
                txtContact.Text = row("taskContact").ToString
                txtDescription.Text = row("taskDescription").ToString
                mmoDetails.Text = row("taskDetails").ToString
                cbePriority.SelectedItem = row("taskPriority").ToString
                cbeStatus.SelectedItem = row("taskStatus").ToString
                ' A null due date becomes an empty string, which CDate cannot convert.
                deDateDue.EditValue = CDate(row("taskDateDue").ToString)
                txtDateAdded.Text = Format(CDate(row("taskDateAdded").ToString), "dd/MM/yyyy")

            End If
        Next

        ' RowCount counts only the filtered rows, so the button appears only when this task has
        ' notes.
        If Me.gvTasknotes.RowCount > 0 Then
            butViewNotes.Visible = True
        End If

    End Sub

    Private Sub butSchedule_Click(sender As Object, e As EventArgs) Handles butSchedule.Click

        'Set the subject of the scheduled task

        If txtCaseNumber.Text.Trim <> "" Then
            ' A case number made only of spaces is stored as empty, but any other text is stored
            ' untrimmed.
            glbCaseNumber = txtCaseNumber.Text
        Else
            glbCaseNumber = ""
        End If

        If txtClient.Text.Length > 0 Then
            glbClientFromTask = txtClient.Text
        Else
            glbClientFromTask = ""
        End If

        glbCaseText = txtDescription.Text
        ' The globals above carry the task's text to the scheduler's appointment creation.
        glbAppointmentFromTask = True
        ucScheduler.Instance.SchedulerControl1.CreateAppointment(False, False)

    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        'Write the changes to the database

        If Convert.ToString(deDateDue.EditValue) = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show("A due date is required.", "Blank Field", MessageBoxButtons.OK)
            Exit Sub
        End If

        For Each row As DataRow In dsToDo.Tables(0).Rows
            If CInt(row("taskID").ToString) = glbTaskID Then

                row("taskPriority") = cbePriority.SelectedItem.ToString
                row("taskStatus") = cbeStatus.SelectedItem.ToString
                row("taskDateDue") = deDateDue.EditValue.ToString

            End If
        Next

        Dim commandBuilder As SqlCommandBuilder

        ' The builder must be attached before Update so the adapter has commands for the modified
        ' rows.
        commandBuilder = New SqlCommandBuilder(taskDataAdapter)
        taskDataAdapter.Update(dsToDo, "Tasks")

        ' Cleared and refilled so dsToDo matches the database after the update.
        dsToDo.Clear()

        'Refresh the dataset
        taskDataAdapter.Fill(dsToDo, "Tasks")

        ReturnValue = "Save"
        Me.Close()

    End Sub

    Private Sub butNotesAdd_Click(sender As Object, e As EventArgs) Handles butNotesAdd.Click

        glbSelectedTask = txtDescription.Text
        glbSelectedTaskID = glbTaskID
        glbNoteNew = True
        ' Marks the task as changed as soon as the note dialog is opened from here.
        ReturnValue = "Save"
        Dim frmAddTaskNote As New frmTaskNotesAdd
        AddHandler frmAddTaskNote.CustDataEvent, AddressOf evtFromFrmTaskNotesAdd
        ' ShowDialog blocks until the note form closes; the form is disposed afterwards.
        frmAddTaskNote.ShowDialog()
        frmAddTaskNote.Dispose()

    End Sub

    Private Sub butViewNotes_Click(sender As Object, e As EventArgs) Handles butViewNotes.Click

        subLoadNote()

    End Sub

    Private Sub gvTasknotes_DoubleClick(sender As Object, e As EventArgs) Handles gvTasknotes.DoubleClick

        ' The guard avoids reading a cell from an empty grid.
        If gvTasknotes.RowCount > 0 Then subLoadNote()

    End Sub

    ''' <summary>
    ''' Opens the note form in edit mode for the focused row's tasknotesID, passing the task through
    ''' globals.
    ''' </summary>
    Private Sub subLoadNote()

        glbSelectedTask = txtDescription.Text
        glbSelectedTaskID = glbTaskID

        glbNoteNew = False

        'Get the row ID from the grid
        glbSelectedNote = CInt(gvTasknotes.GetRowCellValue(gvTasknotes.FocusedRowHandle, "tasknotesID"))

        Dim frmAddTaskNote As New frmTaskNotesAdd

        AddHandler frmAddTaskNote.CustDataEvent, AddressOf evtFromFrmTaskNotesAdd
        frmAddTaskNote.ShowDialog()
        frmAddTaskNote.Dispose()

    End Sub

    Private Sub evtFromFrmTaskNotesAdd(ByVal sender As Object, ByVal e As frmTaskNotesAdd.CustDataEventArgs)

        ' Only "Save" matters here; the grid is not refilled, so RowCount reflects its current
        ' rows.
        If e.MyValue = "Save" Then
            If Me.gvTasknotes.RowCount > 0 Then
                butViewNotes.Visible = True
            End If
        End If

    End Sub


End Class

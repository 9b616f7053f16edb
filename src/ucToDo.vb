' Shows the task list from the Tasks table in a DevExpress grid. The grid is filtered by three
' status toggles and colored by due date. Tasks can be edited or annotated, or handed to the
' scheduler as a new appointment. Data reaches other forms through shared global variables, not
' parameters. subLoadTasks must run before the other handlers, because it fills dsToDo, binds the
' grid and sets the toggles whose change events build the filter.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Controls

Public Class ucToDo

    Private Shared _instance As ucToDo

    ''' <summary>
    ''' Creates the control on first access and hands back that same object on every later access,
    ''' so all callers share one grid and one data set.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As ucToDo

        Get

            If _instance Is Nothing Then
                _instance = New ucToDo
            End If

            Return _instance

        End Get

    End Property

    Dim lOverdue As Integer
    Public taskDataAdapter As New SqlClient.SqlDataAdapter

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Forces the grid to build its view and columns now, before subLoadTasks sets sort info
        ' and a data source on them.
        gcTasks.ForceInitialize()

    End Sub

    Private Sub ucToDo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub subLoadTasks()

        ' Reset the count so a repeated load doesn't add to the previous total.
        lOverdue = 0

        Dim cnTasks As New SqlClient.SqlConnection(connectionString)

        ' Clearing first stops a repeated Fill from adding a second copy of every row.
        dsToDo.Clear()

        taskDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM Tasks", cnTasks)
        taskDataAdapter.Fill(dsToDo, "Tasks")

        'COUNT NUMBER OF OVERDUE TASKS

        Dim r As DataRow

        ' Counts every task not marked Closed with a due date before today, so On Hold tasks count
        ' here too.
        For Each r In dsToDo.Tables(0).Rows

            If r.Item("taskStatus").ToString <> "Closed" Then
                If CDate(r.Item("taskDateDue").ToString) < Today Then
                    lOverdue += 1
                End If
            End If

        Next

        ' Sorting by task ID descending puts the highest IDs at the top.
        gvTasks.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colTaskID, DevExpress.Data.ColumnSortOrder.Descending)})

        gcTasks.DataSource = dsToDo.Tables(0)

        ' Setting these toggles raises their EditValueChanged events, which rebuild the grid
        ' filter.
        beOpen.EditValue = True
        beOnHold.EditValue = True

        ' Only a row named showClosedTasks changes beClosed. A value such as " TRUE " passes the
        ' trim and lower-case test; any other value hides closed tasks; if no such row exists, the
        ' toggle keeps its earlier value.
        For Each r In dsSettings.Tables(0).Rows

            If r.Item("settingName").ToString = "showClosedTasks" Then

                If r.Item("settingValueString").ToString.Trim.ToLower = "true" Then
                    beClosed.EditValue = True
                Else
                    beClosed.EditValue = False
                End If

            End If

        Next

    End Sub

    Private Sub butAbout_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAbout.ItemClick

        frmAbout.ShowDialog()

    End Sub

    Private Sub butAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAdd.ItemClick

        frmTaskAdd.ShowDialog()

    End Sub

    Private Sub butSettings_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSettings.ItemClick

        frmSettings.ShowDialog()

    End Sub

    Private Sub butCalendar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butCalendar.ItemClick

        ' With no visible rows there is no focused task to copy, so nothing happens.
        If gvTasks.RowCount > 0 Then

            Dim sTaskText As String = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskDescription")
            Dim sTaskCase As String = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskCaseNumber")
            Dim sTaskClient As String = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskClient")

            ' A case number that is only whitespace is stored as empty text.
            If sTaskCase.Trim <> "" Then
                glbCaseNumber = sTaskCase
            Else
                glbCaseNumber = ""
            End If

            If sTaskClient.Length > 0 Then
                glbClientFromTask = sTaskClient
            Else
                glbClientFromTask = ""
            End If

            glbCaseText = sTaskText

            'New Appointment From Tasks
            glbAppointmentFromTask = True

            ' The scheduler reads glbAppointmentFromTask and the other globals set above, so they
            ' must be assigned before this call.
            ucScheduler.Instance.SchedulerControl1.CreateAppointment(False, False)

        End If


    End Sub

    Private Sub butEdit_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butEdit.ItemClick

        subShowProperties()

    End Sub

    Private Sub subShowProperties()

        ' The properties form gets the task through glbTaskID, so it is set before the form is
        ' created.
        glbTaskID = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskID")

        Dim frm As New frmTaskProperties()

        AddHandler frm.CustDataEvent, AddressOf evtFromFrmProperties

        Call frm.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed here once the
        ' dialog returns.
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Runs only when the properties form reports "Save". It refills TasksFull with the adapter's
    ''' current select command, then moves focus back to the saved task. For example, with visible
    ''' IDs 9, 7, 4 and glbTaskID 4, the check fails on 9 and 7 and stops on 4.
    ''' </summary>
    Private Sub evtFromFrmProperties(sender As Object, e As frmTaskProperties.CustDataEventArgs)

        If e.MyValue = "Save" Then

            dsToDoFull.Clear()

            Call taskDataAdapter.Fill(dsToDoFull, "TasksFull")

            Dim bTaskFound As Boolean = False

            gvTasks.MoveFirst()

            If gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskID") = glbTaskID Then
                bTaskFound = True
            End If

            Do Until bTaskFound = True Or gvTasks.RowCount = 0
                gvTasks.MoveNext()
                If gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskID") = glbTaskID Then
                    bTaskFound = True
                End If
                ' If the last row is reached without a match, focus goes back to the first row; with
                ' no rows shown (the saved task filtered out) the loop does not start.
                If bTaskFound = False And gvTasks.IsLastRow = True Then
                    gvTasks.MoveFirst()
                    Exit Do
                End If

            Loop

        End If

    End Sub

    Private Sub gvTasks_DoubleClick(sender As Object, e As EventArgs) Handles gvTasks.DoubleClick

        subShowProperties()

    End Sub

    Private Sub butNotes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butNotes.ItemClick

        glbSelectedTask = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskDescription")
        glbSelectedTaskID = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskID")
        glbNoteNew = True

        frmTaskNotesAdd.ShowDialog()

    End Sub

    ''' <summary>
    ''' Maps each of the eight on/off combinations of the three toggles to a filter string. For
    ''' example, Open on, On Hold off and Closed on gives "Open or Closed". With all three off, the
    ''' filter matches only the status text 'Nothing', which no other branch lists.
    ''' </summary>
    Sub subBuildFilter()

        If CBool(beOpen.EditValue) And CBool(beOnHold.EditValue) And CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Open' or taskStatus = 'On Hold' or taskStatus = 'Closed'"
        ElseIf CBool(beOpen.EditValue) And CBool(beOnHold.EditValue) And Not CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Open' or taskStatus = 'On Hold'"
        ElseIf CBool(beOpen.EditValue) And Not CBool(beOnHold.EditValue) And Not CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Open'"
        ElseIf CBool(beOpen.EditValue) And Not CBool(beOnHold.EditValue) And CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Open' or taskStatus = 'Closed'"
        ElseIf Not CBool(beOpen.EditValue) And CBool(beOnHold.EditValue) And CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'On Hold' or taskStatus = 'Closed'"
        ElseIf Not CBool(beOpen.EditValue) And CBool(beOnHold.EditValue) And Not CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'On Hold'"
        ElseIf Not CBool(beOpen.EditValue) And Not CBool(beOnHold.EditValue) And CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Closed'"
        ElseIf Not CBool(beOpen.EditValue) And Not CBool(beOnHold.EditValue) And Not CBool(beClosed.EditValue) Then
            gvTasks.ActiveFilterString = "taskStatus = 'Nothing'"
        End If

    End Sub

    ''' <summary>
    ''' All three toggle handlers rebuild the whole filter, so one change recomputes it from the
    ''' current state of every toggle.
    ''' </summary>
    Private Sub beOpen_EditValueChanged(sender As Object, e As EventArgs) Handles beOpen.EditValueChanged

        subBuildFilter()

    End Sub

    Private Sub beOnHold_EditValueChanged(sender As Object, e As EventArgs) Handles beOnHold.EditValueChanged

        subBuildFilter()

    End Sub

    Private Sub beClosed_EditValueChanged(sender As Object, e As EventArgs) Handles beClosed.EditValueChanged

        subBuildFilter()

    End Sub

    Private Sub gvTasks_RowStyle(sender As Object, e As RowStyleEventArgs) Handles gvTasks.RowStyle

        Dim View As GridView = sender

        ' Negative handles are group or special rows, which have no due date to read.
        If e.RowHandle >= 0 Then

            ' The due date comes from the cell's display text, which is converted implicitly to a
            ' Date.
            Dim dueDate As Date = View.GetRowCellDisplayText(e.RowHandle, View.Columns("taskDateDue"))

            If dueDate < Today Then

                e.Appearance.BackColor = Color.OrangeRed
                ' HighPriority makes this color take precedence over the grid's other row
                ' appearance settings.
                e.HighPriority = True

            ElseIf dueDate = Today Then

                e.Appearance.BackColor = Color.SpringGreen
                e.HighPriority = True

            End If

        End If

        ' Updated on every row style event, so the counter follows filtering as rows are redrawn.
        beiRows.EditValue = gvTasks.RowCount

    End Sub

    Public Sub subShowAlerts()

        ' When glbShowOverdue is off, neither the reload nor the alert happens.
        If glbShowOverdue = True Then

            lOverdue = 0

            Dim cnTasks As New SqlClient.SqlConnection(connectionString)

            dsToDo.Clear()

            taskDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM Tasks", cnTasks)
            taskDataAdapter.Fill(dsToDo, "Tasks")

            'COUNT NUMBER OF OVERDUE TASKS

            Dim r As DataRow

            For Each r In dsToDo.Tables(0).Rows

                ' Unlike subLoadTasks, this counts only tasks whose status is exactly "Open".
                If r.Item("taskStatus").ToString = "Open" Then
                    If CDate(r.Item("taskDateDue").ToString) < Today Then
                        lOverdue += 1
                    End If
                End If

            Next

            Dim myIcon As Image
            myIcon = My.Resources.onebit_47

            Dim sMessage As String

            ' For example, three open tasks due before today produce the plural message containing
            ' "3"; with none, no alert appears.
            If lOverdue > 0 Then

                If lOverdue = 1 Then
                    sMessage = "There is 1 open overdue task that requires immediate attention."
                Else
                    sMessage = "There is " & lOverdue & " open overdue tasks tha require immediate attention."
                End If

                acOverdue.Show(frmMain, "Overdue Tasks", sMessage, "", myIcon, True)

            End If

        End If

    End Sub

    Private Sub butSearchSyntax_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSearchSyntax.ItemClick

        frmSearchSyntax.ShowDialog()

    End Sub

    Private Sub cmsCopy_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCopy.Opening

        ' Copying is offered only when a row is focused and its case number is not blank.
        If gvTasks.RowCount = 0 Then
            butCopyNumber.Enabled = False
        Else

            butCopyNumber.Enabled = True

            If CStr(gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskCaseNumber")).Trim = "" Then
                butCopyNumber.Enabled = False
            Else
                butCopyNumber.Enabled = True
            End If

        End If

    End Sub

    Private Sub butCopyNumber_Click(sender As Object, e As EventArgs) Handles butCopyNumber.Click

        ' The clipboard is cleared first, so an empty case number leaves it empty instead of
        ' holding older text.
        My.Computer.Clipboard.Clear()

        glbCopiedCase = gvTasks.GetRowCellValue(gvTasks.FocusedRowHandle, "taskCaseNumber")

        If glbCopiedCase.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedCase)
        End If

    End Sub

End Class

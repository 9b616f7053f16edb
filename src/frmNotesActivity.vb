' Builds a single day's view of notes by loading the Notes, TaskNotes and Tasks tables and merging
' case notes and task notes into one grid table. The grid is then filtered to the date chosen in
' the date editor. Load fills the three source datasets, sets the date editor and then copies rows
' into dsAllNotes. The date filter set through the editor stays on the view, so it also applies to
' the rows added afterwards. View and View All hand the focused row's values, or the chosen date,
' to other dialogs through shared global variables.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls

Public Class frmNotesActivity
    ''' <summary>
    ''' The adapters are kept as fields and reused; each load replaces their SelectCommand before
    ''' calling Fill.
    ''' </summary>
    Public casesNotesDataAdapter As New SqlClient.SqlDataAdapter
    Public taskNotesDataAdapter As New SqlClient.SqlDataAdapter
    Public tasksDataAdapter As New SqlClient.SqlDataAdapter

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub frmNotesActivity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Forcing initialization first makes sure the grid's columns exist before the sort on
        ' colDateTime is applied, so the day's notes list in time order.
        gcAllNotes.ForceInitialize()
        gvAllNotes.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colDateTime, ColumnSortOrder.Ascending)})
        gcAllNotes.DataSource = dsAllNotes.Tables(0)

        Dim conn As New SqlConnection(connectionString)
        Dim dr As DataRow
        Dim drCaseNote As DataRow
        Dim drTaskNote As DataRow
        Dim drTask As DataRow
        Dim noteDateTime As DateTime

        ' Fill appends rows, so each dataset is cleared first to avoid duplicates when the form
        ' loads again.
        dsNotes.Clear()
        dsTaskNotes.Clear()
        dsToDo.Clear()

        casesNotesDataAdapter.SelectCommand = New SqlCommand("select * from Notes", conn)
        casesNotesDataAdapter.Fill(dsNotes, "Notes")

        taskNotesDataAdapter.SelectCommand = New SqlCommand("select * from TaskNotes", conn)
        taskNotesDataAdapter.Fill(dsTaskNotes, "TaskNotes")

        tasksDataAdapter.SelectCommand = New SqlCommand("select * from Tasks", conn)
        tasksDataAdapter.Fill(dsToDo, "Tasks")

        ' Setting the editor raises EditValueChanged when the value changes, which installs the
        ' date filter before dsAllNotes is rebuilt below.
        deActivity.EditValue = Now()

        dsAllNotes.Clear()

        For Each drCaseNote In dsNotes.Tables(0).Rows
            dr = dsAllNotes.Tables(0).NewRow
            noteDateTime = drCaseNote("notesDateTime").ToString
            dr("NoteID") = CInt(drCaseNote("notesID").ToString)
            ' NoteDate holds the short date text, because the date filter compares it with
            ' currentDate.ToShortDateString as strings.
            dr("NoteDate") = FormatDateTime(noteDateTime, DateFormat.ShortDate)
            dr("NoteDateTime") = drCaseNote("notesDateTime").ToString
            dr("NoteCaseNumber") = drCaseNote("notesCaseID").ToString
            dr("NoteType") = "Case"
            dr("NoteDescription") = drCaseNote("notesDescription").ToString
            dr("NoteDetail") = drCaseNote("notesDetails").ToString
            dsAllNotes.Tables(0).Rows.Add(dr)
        Next

        For Each drTaskNote In dsTaskNotes.Tables(0).Rows
            dr = dsAllNotes.Tables(0).NewRow
            noteDateTime = drTaskNote("tasknotesDateTime").ToString
            dr("NoteID") = CInt(drTaskNote("tasknotesID").ToString)
            dr("NoteDate") = FormatDateTime(noteDateTime, DateFormat.ShortDate)
            dr("NoteDateTime") = drTaskNote("tasknotesDateTime").ToString
            ' Each task note scans every task to find its case number. If no task matches,
            ' NoteCaseNumber stays unset. If several match, the last one wins.
            For Each drTask In dsToDo.Tables(0).Rows
                If CInt(drTaskNote("tasknotesTaskID").ToString) = CInt(drTask("taskID").ToString) Then
                    dr("NoteCaseNumber") = drTask("taskCaseNumber").ToString
                End If
            Next
            dr("NoteType") = "Task"
            dr("NoteDescription") = drTaskNote("tasknotesDescription").ToString
            dr("NoteDetail") = drTaskNote("tasknotesDetails").ToString
            dsAllNotes.Tables(0).Rows.Add(dr)
        Next

        ' RowCount counts only rows that pass the active date filter, so the buttons show only
        ' when the chosen day has notes.
        If gvAllNotes.RowCount > 0 Then
            butView.Visible = True
            butViewAll.Visible = True
        Else
            butView.Visible = False
            butViewAll.Visible = False
        End If

        If gvAllNotes.RowCount > 0 Then
            gvAllNotes.MoveFirst()
        End If

    End Sub

    Private Sub deActivity_EditValueChanged(sender As Object, e As EventArgs) Handles deActivity.EditValueChanged
        Dim currentDate As Date

        currentDate = CType(deActivity.EditValue.ToString, Date)

        Me.Text = "Activity for " & Date.Parse(deActivity.EditValue.ToString).ToString("dddd d MMM yyyy")
        lblFullDate.Text = Date.Parse(deActivity.EditValue.ToString).ToString("dddd d MMM yyyy")

        ' The filter is a string equality on the short date, so both sides depend on the same
        ' current culture format.
        gvAllNotes.ActiveFilterCriteria = CriteriaOperator.Parse("[NoteDate] = ?", currentDate.ToShortDateString)

        If gvAllNotes.RowCount > 0 Then
            butView.Visible = True
            butViewAll.Visible = True
        Else
            butView.Visible = False
            butViewAll.Visible = False
        End If

    End Sub

    Private Sub butView_Click(sender As Object, e As EventArgs) Handles butView.Click
        subOpenView()
    End Sub

    Private Sub subOpenView()
        ' These globals are what frmDisplayNote reads to find the note, so they must be set before
        ' ShowDialog.
        glbNote = gvAllNotes.GetRowCellValue(gvAllNotes.FocusedRowHandle, "NoteID")
        glbNoteType = gvAllNotes.GetRowCellValue(gvAllNotes.FocusedRowHandle, "NoteType")
        glbNoteDateTime = gvAllNotes.GetRowCellValue(gvAllNotes.FocusedRowHandle, "NoteDateTime")

        frmDisplayNote.ShowDialog()
    End Sub

    Private Sub gvAllNotes_DoubleClick(sender As Object, e As EventArgs) Handles gvAllNotes.DoubleClick
        ' The guard stops the dialog from opening when the filtered grid has no rows to focus.
        If gvAllNotes.RowCount > 0 Then
            subOpenView()
        End If
    End Sub

    Private Sub butViewAll_Click(sender As Object, e As EventArgs) Handles butViewAll.Click
        glbDateTime = CType(deActivity.EditValue.ToString, Date)
        frmNotesActivityAll.ShowDialog()
    End Sub

    Private Sub butCopyCaseNumber_Click(sender As Object, e As EventArgs) Handles butCopyCaseNumber.Click
        ' The clipboard is cleared first, so an empty case number leaves it empty rather than
        ' holding an older value.
        Call My.Computer.Clipboard.Clear()
        glbCopiedCase = gvAllNotes.GetRowCellValue(gvAllNotes.FocusedRowHandle, "NoteCaseNumber").ToString

        If glbCopiedCase.Length > 0 Then
            Call My.Computer.Clipboard.SetText(glbCopiedCase)
        End If
    End Sub

    Private Sub cnsCopy_Opening(sender As Object, e As EventArgs) Handles cnsCopy.Opening
        ' Copying is disabled when the filtered grid shows no rows, since no focused row would
        ' supply a case number.
        If gvAllNotes.RowCount = 0 Then
            butCopyCaseNumber.Enabled = False
        Else
            butCopyCaseNumber.Enabled = True
        End If
    End Sub
End Class

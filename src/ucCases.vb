' Shows a client's cases in a DevExpress grid and opens the case, note, schedule and settings
' dialogs from its toolbar and context menu. On load it fills three in-memory tables: the joined
' case list, which is bound to the grid, and the notes and case-document tables, which are used
' for counting. An unbound Notes column counts each case's notes from the notes table. Six status
' toggles are combined into the grid's filter string. Dialogs receive the focused case through
' shared glb variables, which must be set before each dialog is shown.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data

Public Class ucCases


    Private casesDataAdapter As New SqlClient.SqlDataAdapter
    Private notesDataAdapter As New SqlClient.SqlDataAdapter
    Private docDataAdapter As New SqlClient.SqlDataAdapter
    Private dsDocs As New DataSet
    Public binPos1 As String = "1"
    Public binPos2 As String = "1"
    Public binPos3 As String = "1"
    Public binPos4 As String = "1"
    Public binPos5 As String = "1"
    Public binPos6 As String = "1"
    Public strFullBinary As String

    ''' <summary>
    ''' Lazily created on the first read of Instance, after which every caller gets the same
    ''' control.
    ''' </summary>
    Private Shared _instance As ucCases
    Public Shared ReadOnly Property Instance() As ucCases
        Get
            If _instance Is Nothing Then
                _instance = New ucCases
            End If
            Return _instance
        End Get
    End Property

    Private Sub ucCases_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        frmMain.Text = "Manage Me - Cases"
    End Sub

    Private Sub ucCases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Builds a data set (dsCasesFull) of All cases for the client
        dsCasesFull.Clear()
        dsNotes.Clear()
        dsDocs.Clear()
        ' The three adapters share one connection that is never opened explicitly; ADO.NET's Fill
        ' opens a closed connection and closes it again when done.
        Dim casesConnection As New SqlClient.SqlConnection(connectionString)
        ' The WHERE clause is an inner join across five tables, so a case appears only when its
        ' client, contact, status and priority all have matching rows. casesDataAdapter keeps this
        ' command, and the refill after a properties save depends on it.
        casesDataAdapter.SelectCommand = New SqlClient.SqlCommand("select caseNumber, clientName, contactName, caseDescription, lbLabelDescription, stLabelDescription, stLabelColour from Cases, Clients, Contacts, LabelColour, StatusColour Where [caseClientID] = [clientID] and [contactID] = [caseClientContact] and [caseStatus] = [stLabelID] and [casePriority] = [lbLabelID]", casesConnection)
        casesDataAdapter.Fill(dsCasesFull, "CasesFull")
        notesDataAdapter.SelectCommand = New SqlClient.SqlCommand("select * from Notes", casesConnection)
        notesDataAdapter.Fill(dsNotes, "Notes")
        docDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM CaseDocuments", casesConnection)
        docDataAdapter.Fill(dsDocs, "Documents")
        gcCases.ForceInitialize()
        ' Sorting is set before binding so that the newest case number appears first.
        gvCases.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colCaseNumber, DevExpress.Data.ColumnSortOrder.Descending)})
        gcCases.DataSource = dsCasesFull.Tables(0)
        ' The Notes column has no backing field; its cells come from
        ' gvCases_CustomUnboundColumnData. It is fixed at 50 pixels and is read-only and
        ' unfilterable because its values are computed.
        Dim colUnbNotes As GridColumn = gvCases.Columns.AddField("Notes")
        colUnbNotes.VisibleIndex = 4
        colUnbNotes.Width = 50
        colUnbNotes.MinWidth = 50
        colUnbNotes.MaxWidth = 50
        colUnbNotes.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        colUnbNotes.UnboundType = UnboundColumnType.String
        colUnbNotes.OptionsColumn.AllowEdit = False
        colUnbNotes.OptionsFilter.AllowFilter = False
        ' Each assignment that changes a toggle raises its EditValueChanged handler, which
        ' rebuilds the filter, so the filter ends up matching the final state of all six toggles.
        beiScheduled.EditValue = True
        beiOnHold.EditValue = True
        beiWithCustomer.EditValue = True
        beiRequiringWork.EditValue = True
        beiTransferred.EditValue = True
        Dim row As DataRow
        ' Only the showClosedCases setting is acted on. The match is trimmed and case-insensitive
        ' against "true", and any other value hides Transferred and Completed. If the setting is
        ' absent, Transferred stays True and Completed keeps its current value.
        For Each row In dsSettings.Tables(0).Rows
            If row.Item("settingName").ToString() = "showClosedCases" Then
                If row.Item("settingValueString").ToString().Trim().ToLower = "true" Then
                    beiTransferred.EditValue = True
                    beiCompleted.EditValue = True
                Else
                    beiTransferred.EditValue = False
                    beiCompleted.EditValue = False
                End If
            End If
        Next

    End Sub

    Private Sub butAbout_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAbout.ItemClick
        frmAbout.ShowDialog()
    End Sub

    Private Sub butAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAdd.ItemClick
        frmCaseAdd.ShowDialog()
    End Sub

    Private Sub butProperties_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles butProperties.ItemClick
        subShowProperties()
    End Sub

    ''' <summary>
    ''' Reads the case number from the focused row, so callers check RowCount first. The
    ''' subscription to CustDataEvent lets the dialog report a save back while it is still open.
    ''' </summary>
    Private Sub subShowProperties()
        glbSelectedCase = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")
        Dim frmPropertiesForm As New frmCaseProperties 'Instance of the form you will open and read the data from.
        AddHandler frmPropertiesForm.CustDataEvent, AddressOf evtFromFrmProperties
        frmPropertiesForm.ShowDialog()
        ' Runs only after the modal dialog closes.
        frmPropertiesForm.Dispose()
    End Sub

    Private Sub evtFromFrmProperties(ByVal sender As Object, ByVal e As frmCaseProperties.CustDataEventArgs)
        ' Other messages from the properties form are ignored. Only "Save" causes the case list to
        ' be reloaded from the database.
        If e.MyValue = "Save" Then
            ' Refresh data and position in grid
            dsCasesFull.Clear()
            ' Reuses the select command set in Load, so Load must have run first. The notes and
            ' documents tables are not refreshed here.
            casesDataAdapter.Fill(dsCasesFull, "CasesFull")
            Dim positionFound As Boolean = False
            ' The walk follows the grid's sorted and filtered order, so a saved case hidden by the
            ' status filter is not found and focus falls back to the first row; with no row left
            ' there is nothing to walk.
            gvCases.MoveFirst()
            ' The first row is checked before the loop because the loop moves before it tests.
            ' Example: the grid shows 105, 104, 103 and the saved case is 103. Row 105 fails,
            ' MoveNext reaches 104 and fails, MoveNext reaches 103, which matches and is the last
            ' row, so the loop exits with focus on 103.
            If CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")) = glbSelectedCase Then positionFound = True
            While positionFound = False And gvCases.RowCount > 0
                gvCases.MoveNext()
                If CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")) = glbSelectedCase Then positionFound = True
                If gvCases.IsLastRow Then
                    If positionFound = False Then gvCases.MoveFirst()
                    Exit While
                End If
            End While
        End If
    End Sub

    Private Sub butSettings_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSettings.ItemClick
        frmSettings.ShowDialog()
    End Sub

    Private Sub butNotes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles butNotes.ItemClick
        ' Passes the focused case and its description to the note dialog through globals.
        ' glbNoteNew tells that dialog to create a note rather than edit one.
        glbSelectedCase = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")
        glbSelectedCaseDescription = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseDescription")
        glbNoteNew = True
        frmNoteAdd.ShowDialog()
    End Sub
    Private Sub gvCases_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gvCases.CustomUnboundColumnData
        ' Set the data which will be displayed in the "Notes" column. 
        If e.Column.FieldName = "Notes" Then
            ' The grid also raises this event for setting data. That case is skipped because the
            ' column is read-only.
            If e.IsGetData = True Then
                ' ListSourceRowIndex is an index into the bound table, not a view row handle, so
                ' the count is correct whatever the sort or filter.
                e.Value = getTotalValue(e.ListSourceRowIndex)
            End If
        End If
    End Sub

    Private Sub gvCases_DoubleClick(sender As Object, e As EventArgs) Handles gvCases.DoubleClick
        If gvCases.RowCount > 0 Then
            subShowProperties()
        End If
    End Sub

    Private Sub gvCases_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvCases.FocusedRowChanged
        ' Runs on every focus move, so the main window title always shows the focused case number
        ' and description.
        frmMain.Text = "Manage Me - Cases - " & CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")) & " - " & CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseDescription"))
    End Sub

    ''' <summary>
    ''' Makes a full pass over the notes table for every cell request, so the cost grows with rows
    ''' shown times total notes. Both sides are trimmed. Example: notes with notesCaseID "104 ",
    ''' "104" and "103" give case 104 a count of 2.
    ''' </summary>
    Private Function getTotalValue(ByVal listSourceRowIndex As Integer) As Integer
        Dim numberNotes As Integer = 0
        Dim row As DataRow
        Dim strCaseNumber As String = gvCases.GetListSourceRowCellValue(listSourceRowIndex, "caseNumber")
        For Each row In dsNotes.Tables(0).Rows
            If row.Item("notesCaseID").ToString().Trim = strCaseNumber.Trim Then
                numberNotes = numberNotes + 1
            End If
        Next
        Return numberNotes
    End Function

    ''' <summary>
    ''' Reloads the documents table from the database on every call. It then counts, for each note
    ''' of the case, the documents whose caseDocNoteID equals that note's notesID. The note ID is
    ''' trimmed, but the document's value is compared as stored.
    ''' </summary>
    Private Function getDocTotalValue(ByVal listSourceRowIndex As Integer) As Integer
        ' Attachments will be stored with the notes.
        dsDocs.Clear()
        docDataAdapter.Fill(dsDocs, "Documents")
        Dim numberDocs As Integer = 0
        Dim rowNote As DataRow
        Dim rowDoc As DataRow
        Dim strCaseNumber As String = gvCases.GetListSourceRowCellValue(listSourceRowIndex, "caseNumber")
        For Each rowNote In dsNotes.Tables(0).Rows
            If rowNote.Item("notesCaseID").ToString().Trim = strCaseNumber.Trim Then
                ' Hurrah - a note that matches a case! (Note case ID is the case Number).
                ' Now search the document list for a doc that has the right note ID
                For Each rowDoc In dsDocs.Tables(0).Rows
                    If rowNote.Item("notesID").ToString().Trim = rowDoc.Item("caseDocNoteID").ToString Then
                        numberDocs = numberDocs + 1
                    End If
                Next
            End If
        Next
        Return numberDocs
    End Function

    Private Sub beiCompleted_EditValueChanged(sender As Object, e As EventArgs) Handles beiCompleted.EditValueChanged
        subBuildFilter()
    End Sub

    Private Sub beiTransferred_EditValueChanged(sender As Object, e As EventArgs) Handles beiTransferred.EditValueChanged
        subBuildFilter()

    End Sub

    Private Sub beiOnHold_EditValueChanged(sender As Object, e As EventArgs) Handles beiOnHold.EditValueChanged
        subBuildFilter()

    End Sub

    Private Sub beiScheduled_EditValueChanged(sender As Object, e As EventArgs) Handles beiScheduled.EditValueChanged
        subBuildFilter()
    End Sub

    Private Sub beiRequiringWork_EditValueChanged(sender As Object, e As EventArgs) Handles beiRequiringWork.EditValueChanged
        subBuildFilter()
    End Sub

    Private Sub beiWithCustomer_EditValueChanged(sender As Object, e As EventArgs) Handles beiWithCustomer.EditValueChanged
        subBuildFilter()
    End Sub

    ''' <summary>
    ''' The checked statuses are joined with "or" in a fixed order. firstFilter decides whether a
    ''' term starts the string or is appended to it. Example: with only Scheduled and On Hold
    ''' checked, the result is "stLabelDescription = 'Scheduled' or stLabelDescription = 'On Hold'".
    ''' </summary>
    Sub subBuildFilter()
        Dim filterText As String = ""
        Dim firstFilter As Boolean = True
        ' EditValue is converted to Boolean here. An unset (Nothing) value converts to False.
        If beiScheduled.EditValue Then
            filterText = "stLabelDescription = 'Scheduled'"
            firstFilter = False
        End If
        If beiRequiringWork.EditValue Then
            If firstFilter Then
                filterText = "stLabelDescription = 'Requiring Work'"
                firstFilter = False
            Else
                filterText = filterText & " or stLabelDescription = 'Requiring Work'"
            End If
        End If
        If beiWithCustomer.EditValue Then
            If firstFilter Then
                filterText = "stLabelDescription = 'With Customer'"
                firstFilter = False
            Else
                filterText = filterText & " or stLabelDescription = 'With Customer'"
            End If
        End If
        If beiOnHold.EditValue Then
            If firstFilter Then
                filterText = "stLabelDescription = 'On Hold'"
                firstFilter = False
            Else
                filterText = filterText & " or stLabelDescription = 'On Hold'"
            End If
        End If
        If beiTransferred.EditValue Then
            If firstFilter Then
                filterText = "stLabelDescription = 'Transferred'"
                firstFilter = False
            Else
                filterText = filterText & " or stLabelDescription = 'Transferred'"
            End If
        End If
        If beiCompleted.EditValue Then
            If firstFilter Then
                filterText = "stLabelDescription = 'Completed'"
                firstFilter = False
            Else
                filterText = filterText & " or stLabelDescription = 'Completed'"
            End If
        End If
        ' When no toggle is checked, the filter matches only a status literally named 'Nothing'
        ' rather than being left empty, because an empty filter string would show every case.
        If firstFilter Then
            filterText = "stLabelDescription = 'Nothing'"
        End If
        gvCases.ActiveFilterString = filterText

    End Sub

    Private Sub butSearchSchedule_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSearchSchedule.ItemClick
        ' The schedule search dialog reads the focused case, its description and its client from
        ' these globals.
        glbSelectedCase = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")
        glbSelectedCaseDescription = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseDescription")
        glbSelectedClient = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "clientName")
        frmScheduleSearch.ShowDialog()
    End Sub

    Private Sub butActivity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butActivity.ItemClick
        frmNotesActivity.ShowDialog()
    End Sub

    Private Sub gvCases_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvCases.RowStyle
        ' RowStyle fires for each row as it is drawn, so the count label follows the current
        ' filter. RowCount counts only rows that pass the filter.
        beiRows.EditValue = gvCases.RowCount
    End Sub

    Private Sub butSearchSyntax_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSearchSyntax.ItemClick
        ' No need to give them another way to do the search if they don't use it.  Just give them a form on how to do it that way.
        frmSearchSyntax.ShowDialog()
    End Sub

    Private Sub butSchedueAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSchedueAdd.ItemClick
        ' These globals carry the focused case into the appointment that the scheduler control is
        ' asked to create next. glbAppointmentFromTask marks that appointment as coming from a
        ' case.
        glbCaseNumber = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")
        glbTaskPriority = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "lbLabelDescription")
        glbCaseText = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseDescription")
        glbClientFromTask = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "clientName")
        glbAppointmentFromTask = True
        ucScheduler.Instance.SchedulerControl1.CreateAppointment(False, False)
    End Sub

    Private Sub butCopyCaseNumber_Click(sender As Object, e As EventArgs) Handles butCopyCaseNumber.Click
        ' Copy case number to the clipboard
        My.Computer.Clipboard.Clear()
        glbCopiedCase = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")
        ' SetText is skipped for an empty string, which is why the length is checked.
        If glbCopiedCase.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedCase)
        End If
    End Sub

    Private Sub butCopyClientName_Click(sender As Object, e As EventArgs) Handles butCopyClientName.Click
        ' Copy client name to the clipboard
        My.Computer.Clipboard.Clear()
        glbCopiedClient = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "clientName")
        ' Same clear-then-copy order as the case number, applied to the client name.
        If glbCopiedClient.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedClient)
        End If
    End Sub

    Private Sub butCopyCaseDescription_Click(sender As Object, e As EventArgs) Handles butCopyCaseDescription.Click
        ' Copy case description to the clipboard
        My.Computer.Clipboard.Clear()
        glbCopiedDescription = gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseDescription")
        ' Same clear-then-copy order, applied to the description.
        If glbCopiedDescription.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedDescription)
        End If
    End Sub

    Private Sub butPropertiesFromMenu_Click(sender As Object, e As EventArgs) Handles butPropertiesFromMenu.Click
        ' The context menu can still be reached from an empty grid, so subShowProperties is
        ' guarded here just as it is for double-click.
        If gvCases.RowCount > 0 Then
            subShowProperties()
        End If

    End Sub

    Private Sub cmsCopy_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsCopy.Opening
        ' Menu items are enabled or disabled every time the menu opens, so they always match
        ' whether the filtered grid has any row to act on.
        If gvCases.RowCount > 0 Then
            butPropertiesFromMenu.Enabled = True
            butCopyCaseNumber.Enabled = True
            butCopyClientName.Enabled = True
            butCopyCaseDescription.Enabled = True
        Else
            butPropertiesFromMenu.Enabled = False
            butCopyCaseNumber.Enabled = False
            butCopyClientName.Enabled = False
            butCopyCaseDescription.Enabled = False
        End If
    End Sub

End Class

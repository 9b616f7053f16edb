' Edits one case, the one whose number is in glbSelectedCase. On load it fills datasets for cases,
' clients, contacts, priority and status labels, notes and note documents, loads display names
' into the combos, then selects the names that match the case row's ids. Saving maps the chosen
' names back to ids and writes the Cases table through a command builder. The form reports "Save"
' or "Close" through ReturnValue, which raises CustDataEvent. The notes grid is filtered to the
' case, and other dialogs, the scheduler and an Outlook draft receive their inputs through the
' shared glb globals.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook

Public Class frmCaseProperties
    ''' <summary>
    ''' Keeps its select command after load so butSave_Click can build update commands from it and
    ''' refill; contactDataAdapter and docDataAdapter are likewise refilled later by the dialog
    ''' callbacks.
    ''' </summary>
    Dim caseDataAdapter As New SqlClient.SqlDataAdapter
    Dim casesFullDataAdapter As New SqlClient.SqlDataAdapter
    Dim clientDataAdapter As New SqlClient.SqlDataAdapter
    Dim contactDataAdapter As New SqlClient.SqlDataAdapter
    Dim priorityDataAdapter As New SqlClient.SqlDataAdapter
    Dim statusDataAdapter As New SqlClient.SqlDataAdapter
    Dim notesDataAdapter As New SqlClient.SqlDataAdapter
    Dim docDataAdapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Holds only document id and note id pairs, which noteHasDocs scans to work out each note's
    ''' Docs value.
    ''' </summary>
    Dim dsDocs As New DataSet
    ''' <summary>
    ''' Stores the contact text from before the add-contact dialog opens, so it can be selected
    ''' again after the contact list is rebuilt.
    ''' </summary>
    Dim lSelectedContactName As String
    Public Class CustDataEventArgs : Inherits EventArgs
        Property MyValue As String
        Sub New(MyValue As String)
            Me.MyValue = MyValue
        End Sub
    End Class
    Public Event CustDataEvent As CustDataDelegate
    Public Delegate Sub CustDataDelegate(sender As Object, e As CustDataEventArgs)
    Dim _ReturnValue As String
    ''' <summary>
    ''' The setter raises CustDataEvent only when the new value differs from the stored one, and it
    ''' raises it before storing. Setting "Save" twice raises the event once, and a handler that
    ''' reads ReturnValue during the event still sees the old value.
    ''' </summary>
    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(value As String)
            If value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _ReturnValue = value
        End Set
    End Property
    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click

        ' Tells listeners that the form closed without saving.
        ReturnValue = "Close"
        Me.Close()

    End Sub

    Private Sub frmCaseProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCaseNumber.Text = ""
        cbeClient.SelectedText = ""
        txtDescription.Text = ""
        memDetails.Text = ""
        cbeContact.SelectedText = ""
        cbePriority.SelectedText = ""
        cbePriority.Properties.Items.Clear()
        cbeStatus.SelectedText = ""
        cbeStatus.Properties.Items.Clear()

        ' All the select commands share this connection; a data adapter opens a closed connection
        ' for the Fill and closes it again afterwards.
        Dim lconn As New SqlConnection(connectionString)

        dsCases.Clear()
        caseDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Cases", lconn)
        caseDataAdapter.Fill(dsCases, "Cases")

        casesFullDataAdapter.SelectCommand = New SqlCommand("select caseNumber, clientName, contactName, " _
            & "caseDescription, lbLabelDescription, stLabelDescription, stLabelColour from Cases, Clients, Contacts, LabelColour, " _
            & "StatusColour Where [caseClientID] = [clientID] and [contactID] = [caseClientContact] and [caseStatus] = [stLabelID] " _
            & "and [casePriority] = [lbLabelID]", lconn)

        ' Clients are fetched only when the client table is empty, so rows loaded earlier are
        ' reused, while every other dataset is cleared and refilled on each load. This needs
        ' dsClients to already have a first table.
        If dsClients.Tables(0).Rows.Count = 0 Then
            clientDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Clients", lconn)
            clientDataAdapter.Fill(dsClients, "Clients")
        End If

        dsContacts.Clear()
        contactDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Contacts", lconn)
        contactDataAdapter.Fill(dsContacts, "Contacts")

        dsPriority.Clear()
        priorityDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM LabelColour", lconn)
        priorityDataAdapter.Fill(dsPriority, "Priority")

        dsStatus.Clear()
        statusDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM StatusColour", lconn)
        statusDataAdapter.Fill(dsStatus, "Status")

        dsNotes.Clear()
        notesDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Notes", lconn)
        notesDataAdapter.Fill(dsNotes, "Notes")

        dsDocs.Clear()
        docDataAdapter.SelectCommand = New SqlCommand("SELECT caseDocID, caseDocNoteID FROM CaseDocuments", lconn)
        docDataAdapter.Fill(dsDocs, "Documents")

        ' Initialises the grid before binding, so the view can be filtered and sorted straight
        ' after the data source is set.
        gcNotes.ForceInitialize()
        gcNotes.DataSource = dsNotes.Tables(0)
        ' Compares notesCaseID as a quoted string with the trimmed case number.
        gvNotes.ActiveFilterString = "notesCaseID = " & "'" & glbSelectedCase.Trim & "'"

        ' Setting the case number to empty above cleared the client items through
        ' txtCaseNumber_TextChanged. This call adds the clients, and the assignment below clears
        ' and adds them again when the number is not blank, so the client list ends up with one
        ' copy of each name.
        subLoadCombos()

        txtCaseNumber.Text = glbSelectedCase

        ' The case is found by an exact, untrimmed string match. Ids are compared by converting
        ' both sides' text to Integer. Selecting the client fires cbeClient_SelectedIndexChanged,
        ' which rebuilds the contact list for that client. For that reason the contact is matched
        ' last, once its name is in the list.
        For Each drSelectedCase As DataRow In dsCases.Tables(0).Rows
            If drSelectedCase("caseNumber").ToString = glbSelectedCase Then
                For Each drClients As DataRow In dsClients.Tables(0).Rows
                    If CInt(drSelectedCase("caseClientID").ToString) = CInt(drClients("clientID").ToString) Then
                        cbeClient.SelectedItem = drClients("clientName").ToString
                        glbSelectedClientID = CInt(drSelectedCase("caseClientID").ToString)
                        glbSelectedClient = drClients("clientName").ToString
                        txtCaseEmail.Text = drSelectedCase("caseEmail").ToString
                    End If
                Next

                For Each drPriority As DataRow In dsPriority.Tables(0).Rows
                    If CInt(drSelectedCase("casePriority").ToString) = CInt(drPriority("lbLabelID").ToString) Then
                        cbePriority.SelectedItem = drPriority("lbLabelDescription").ToString
                    End If
                Next

                For Each drStatus As DataRow In dsStatus.Tables(0).Rows
                    If CInt(drSelectedCase("caseStatus").ToString) = CInt(drStatus("stLabelID").ToString) Then
                        cbeStatus.SelectedItem = drStatus("stLabelDescription").ToString
                    End If
                Next
                txtDescription.Text = drSelectedCase("caseDescription").ToString
                memDetails.Text = drSelectedCase("caseDetails").ToString
                For Each drContacts As DataRow In dsContacts.Tables(0).Rows
                    If CInt(drSelectedCase("caseClientContact").ToString) = CInt(drContacts("contactID").ToString) Then
                        cbeContact.SelectedItem = drContacts("contactName").ToString
                        glbSelectedContactID = CInt(drContacts("contactID").ToString)
                    End If
                Next
            End If
        Next

        ' The buttons are only made visible here; nothing in this method hides them when there are
        ' no notes.
        If gvNotes.RowCount > 0 Then
            butViewNote.Visible = True
            butEmail.Visible = True
        End If

        ' Sorts newest first, then focuses the top row, which is the most recent note.
        gvNotes.SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(colDateTime, DevExpress.Data.ColumnSortOrder.Descending)})
        gvNotes.MoveFirst()

    End Sub

    Private Sub txtCaseNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCaseNumber.TextChanged
        If txtCaseNumber.Text.Trim.Length > 0 Then
            cbeClient.Properties.Items.Clear()
            For Each drClients As DataRow In dsClients.Tables(0).Rows
                cbeClient.Properties.Items.Add(drClients("clientName").ToString)
            Next
        Else
            cbeClient.Properties.Items.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Resolves the chosen name to a client id, with the last row of that name winning. The id is
    ''' stored in the global, and only that client's contacts are listed.
    ''' </summary>
    Private Sub cbeClient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbeClient.SelectedIndexChanged
        cbeContact.Properties.Items.Clear()
        For Each drClients As DataRow In dsClients.Tables(0).Rows
            If drClients("clientName").ToString = cbeClient.SelectedItem.ToString Then
                glbSelectedClientID = CInt(drClients("clientID").ToString)
            End If
        Next
        For Each drContacts As DataRow In dsContacts.Tables(0).Rows
            If CInt(drContacts("contactClientID").ToString) = glbSelectedClientID Then
                cbeContact.Properties.Items.Add(drContacts("contactName").ToString)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds items without clearing them, so it relies on the load handler having emptied the
    ''' priority and status lists beforehand.
    ''' </summary>
    Private Sub subLoadCombos()
        For Each drClient As DataRow In dsClients.Tables(0).Rows
            cbeClient.Properties.Items.Add(drClient("clientName").ToString)
        Next
        For Each drPriority As DataRow In dsPriority.Tables(0).Rows
            cbePriority.Properties.Items.Add(drPriority("lbLabelDescription").ToString)
        Next
        For Each drStatus As DataRow In dsStatus.Tables(0).Rows
            cbeStatus.Properties.Items.Add(drStatus("stLabelDescription").ToString)
        Next
    End Sub

    Private Sub butViewNote_Click(sender As Object, e As EventArgs) Handles butViewNote.Click
        subViewNotes()
    End Sub

    ''' <summary>
    ''' The focused note's id and Docs flag go to frmNoteAdd through globals, and glbNoteNew False
    ''' marks the note as existing. Each dialog instance gets its own handler, so evtFromFrmNoteAdd
    ''' runs when that dialog raises its event.
    ''' </summary>
    Private Sub subViewNotes()
        If gvNotes.RowCount = 0 Then
            XtraMessageBox.Show("No notes to view.", "View Notes", MessageBoxButtons.OK)
        Else
            glbIsDocument = CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "Docs"), Boolean)
            glbSelectedNote = CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesID"), Integer)
            glbSelectedCase = txtCaseNumber.Text
            glbSelectedCaseDescription = txtDescription.Text
            glbNoteNew = False
            Dim lFormNoteAdd As New frmNoteAdd
            AddHandler lFormNoteAdd.CustDataEvent, AddressOf evtFromFrmNoteAdd
            lFormNoteAdd.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Names shown in the combos are mapped back to ids, the contact among the case client's
    ''' contacts. If two rows share a name, the last match wins.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        ' This lookup trims glbSelectedCase, whereas the load handler compares it untrimmed.
        For Each drCases As DataRow In dsCases.Tables(0).Rows
            If drCases("caseNumber").ToString = glbSelectedCase.Trim Then
                For Each drContacts As DataRow In dsContacts.Tables(0).Rows
                    ' Both conditions are evaluated because the operator is And. caseEmail is
                    ' written only when a contact matches, so with no match the email box's text
                    ' is not saved.
                    If CInt(drContacts("contactClientID").ToString) = glbSelectedClientID And drContacts("contactName").ToString = cbeContact.SelectedItem.ToString Then
                        drCases("caseClientContact") = CInt(drContacts("contactID").ToString)
                        drCases("caseEmail") = txtCaseEmail.Text
                    End If
                Next
                For Each drPriority As DataRow In dsPriority.Tables(0).Rows
                    If drPriority("lbLabelDescription").ToString = cbePriority.SelectedItem.ToString Then
                        drCases("casePriority") = CInt(drPriority("lbLabelID").ToString)
                    End If
                Next
                For Each drStatus As DataRow In dsStatus.Tables(0).Rows
                    If drStatus("stLabelDescription").ToString = cbeStatus.SelectedItem.ToString Then
                        drCases("caseStatus") = CInt(drStatus("stLabelID").ToString)
                    End If
                Next
            End If
        Next

        ' The builder derives the insert, update and delete commands from the "SELECT * FROM
        ' Cases" command, which needs that select to return a key column of Cases.
        Dim lCommandBuilder As New SqlCommandBuilder(caseDataAdapter)
        caseDataAdapter.Update(dsCases, "Cases")
        ' Refilling makes the dataset reflect what the database now holds, including any values it
        ' set.
        dsCases.Clear()
        caseDataAdapter.Fill(dsCases, "Cases")
        ReturnValue = "Save"
        Me.Close()
    End Sub

    Private Sub gvNotes_DoubleClick(sender As Object, e As EventArgs) Handles gvNotes.DoubleClick
        subViewNotes()
    End Sub

    ''' <summary>
    ''' Passes the focused note's id along with glbNoteNew True, so the dialog starts a new note for
    ''' the current case.
    ''' </summary>
    Private Sub butNoteAdd_Click(sender As Object, e As EventArgs) Handles butNoteAdd.Click
        glbSelectedCaseDescription = txtDescription.Text
        glbSelectedNote = CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesID"), Integer)
        glbNoteNew = True
        Dim lFormNoteAdd As New frmNoteAdd
        AddHandler lFormNoteAdd.CustDataEvent, AddressOf evtFromFrmNoteAdd
        lFormNoteAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs for any result the note dialog reports; only "Save" can show the buttons. It then
    ''' refocuses whichever note id glbSelectedNote holds when the event fires, and 0 means the
    ''' first row.
    ''' </summary>
    Private Sub evtFromFrmNoteAdd(sender As Object, e As frmNoteAdd.CustDataEventArgs)
        If e.MyValue = "Save" Then
            If gvNotes.RowCount > 0 Then
                butViewNote.Visible = True
                butEmail.Visible = True
            End If
        End If
        ' Reloads the document links, so the Docs column picks up attachments added in the dialog.
        dsDocs.Clear()
        docDataAdapter.Fill(dsDocs, "Documents")
        Dim lNoteFound As Boolean = False
        If glbSelectedNote = 0 Then
            gvNotes.MoveFirst()
        Else
            gvNotes.MoveFirst()
            If CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesID"), Integer) = glbSelectedNote Then
                lNoteFound = True
            End If
            ' Steps down from the first row, checking each focused row's notesID until it equals
            ' glbSelectedNote.
            Do Until lNoteFound
                gvNotes.MoveNext()
                If CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesID"), Integer) = glbSelectedNote Then
                    lNoteFound = True
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Resolves the contact id from the selected client and the trimmed contact name, then opens
    ''' the default frmContactDetails instance.
    ''' </summary>
    Private Sub butContactDetails_Click(sender As Object, e As EventArgs) Handles butContactDetails.Click
        For Each drContacts As DataRow In dsContacts.Tables(0).Rows
            If CInt(drContacts("contactClientID").ToString) = glbSelectedClientID Then
                If drContacts("contactName").ToString.Trim = cbeContact.SelectedItem.ToString.Trim Then
                    glbSelectedContactID = CInt(drContacts("contactID").ToString)
                End If
            End If
        Next

        frmContactDetails.ShowDialog()
    End Sub

    Private Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        If gvNotes.RowCount = 0 Then
            XtraMessageBox.Show("No notes to send.", "Email Note", MessageBoxButtons.OK)
        Else
            subCreateEmail()
        End If
    End Sub

    ''' <summary>
    ''' Only goes ahead when a process named Outlook is running, and then drives it through the
    ''' Outlook interop Application object.
    ''' </summary>
    Private Sub subCreateEmail()
        Dim lAllProcesses As Process() = Process.GetProcessesByName("Outlook")
        If lAllProcesses.Count = 0 Then
            XtraMessageBox.Show("Outlook is not running. Please launch Outlook and try again", "Microsoft Outlook", MessageBoxButtons.OK)
        Else
            Const olFolderDrafts As Integer = 16

            Dim oOutlook As Outlook.Application = New Outlook.Application
            Dim oMsg As Outlook.MailItem
            Dim oRecip As Outlook.Recipients
            Dim dContact As String = ""

            Dim oNamespace As Outlook._NameSpace
            Dim oFolder As Outlook.MAPIFolder

            oNamespace = oOutlook.Session
            oFolder = oNamespace.GetDefaultFolder(olFolderDrafts)

            Try
                ' The draft is addressed to the contact that matches the selected client and the
                ' trimmed contact name. Its subject is the case email text and its body opens with
                ' a greeting to that contact.
                oMsg = oOutlook.CreateItem(Outlook.OlItemType.olMailItem)
                oRecip = oMsg.Recipients
                oMsg.CC = "helpdesk@supplier.example"

                For Each drContacts As DataRow In dsContacts.Tables(0).Rows
                    If CInt(drContacts("contactClientID").ToString) = glbSelectedClientID Then
                        If drContacts("contactName").ToString.Trim = cbeContact.SelectedItem.ToString.Trim Then
                            oMsg.To = drContacts("contactEmail").ToString
                            dContact = drContacts("contactName").ToString
                        End If
                    End If
                Next

                oMsg.Subject = txtCaseEmail.Text.Trim
                ' Records the focused note's id in the global; the message body does not use it.
                glbSelectedNote = CType(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesID"), Integer)
                oMsg.Body = "Hi " & dContact
                oMsg.BodyFormat = Outlook.OlBodyFormat.olFormatHTML

                ' Display only opens the draft for the user; nothing here sends it.
                oMsg.Display()

            Finally
                ' These lines drop the local references only; Outlook and the open draft stay as
                ' they are.
                oMsg = Nothing
                oOutlook = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the on-screen case number, description and details, including unsaved edits, into
    ''' globals before opening the default frmCaseViewAll instance.
    ''' </summary>
    Private Sub tsmViewAll_Click(sender As Object, e As EventArgs) Handles tsmViewAll.Click
        glbSelectedCase = txtCaseNumber.Text
        glbSelectedCaseDescription = txtDescription.Text
        glbSelectedCaseDetails = memDetails.Text
        frmCaseViewAll.ShowDialog()
    End Sub

    Private Sub gvNotes_CustomUnboundColumnData(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles gvNotes.CustomUnboundColumnData
        ' Docs is an unbound column. Its value is computed whenever the grid asks for it, using
        ' the row's index in the data source rather than its position in the filtered and sorted
        ' view.
        If e.Column.FieldName = "Docs" AndAlso e.IsGetData Then
            e.Value = noteHasDocs(e.ListSourceRowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Counts the document rows whose note id matches this note. With document note ids 5, 5 and 7,
    ''' note 5 gets a count of 2 and returns True, while note 6 gets 0 and returns False.
    ''' </summary>
    Private Function noteHasDocs(ByVal listSourceRowIndex As Integer) As Boolean
        Dim lCount As Integer = 0
        Dim lNoteID As Integer = CType(gvNotes.GetListSourceRowCellValue(listSourceRowIndex, "notesID"), Integer)
        For Each drDocs As DataRow In dsDocs.Tables(0).Rows
            If CInt(drDocs("caseDocNoteID").ToString) = lNoteID Then
                lCount = lCount + 1
            End If
        Next
        If lCount = 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Loads the case number, priority text, description and client name into globals, sets the two
    ''' flags, and asks the shared scheduler control to create an appointment.
    ''' </summary>
    Private Sub butSchedule_Click(sender As Object, e As EventArgs) Handles butSchedule.Click
        glbCaseNumber = txtCaseNumber.Text.Trim
        glbTaskPriority = cbePriority.SelectedItem.ToString
        glbCaseText = txtDescription.Text
        glbClientFromTask = cbeClient.SelectedItem.ToString
        glbAppointmentFromTask = True
        glbCaseLoop = True
        ucScheduler.Instance.SchedulerControl1.CreateAppointment(False, False)
    End Sub

    Private Sub btnCopyTimesheetLine_Click(sender As Object, e As EventArgs) Handles btnCopyTimesheetLine.Click
        My.Computer.Clipboard.Clear()
        ' Builds a line such as "Case 1042 - ClientA - Called user" from the case number, the
        ' selected client and the focused note's description.
        glbCopiedTimesheetLine = "Case " & txtCaseNumber.Text & " - " & cbeClient.SelectedItem.ToString() & " - " & CStr(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "notesDescription"))
        If glbCopiedTimesheetLine.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedTimesheetLine)
        End If
    End Sub

    ''' <summary>
    ''' The copy item is enabled only when the filtered notes grid has at least one row.
    ''' </summary>
    Private Sub cmsForTimesheet_Opening(sender As Object, e As CancelEventArgs) Handles cmsForTimesheet.Opening
        If gvNotes.RowCount > 0 Then
            btnCopyTimesheetLine.Enabled = True
        Else
            btnCopyTimesheetLine.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the client properties dialog and subscribes evtFromFrmProperties to its result event.
    ''' </summary>
    Private Sub butClientDetails_Click(sender As Object, e As EventArgs) Handles butClientDetails.Click
        Dim lFormClientProperties As New frmClientProperties
        AddHandler lFormClientProperties.CustDataEvent, AddressOf evtFromFrmProperties
        lFormClientProperties.ShowDialog()
    End Sub

    Private Sub evtFromFrmProperties(sender As Object, e As frmClientProperties.CustDataEventArgs)
        If e.MyValue = "Save" Then
        End If
    End Sub

    ''' <summary>
    ''' Remembers the typed or selected contact before the add dialog runs, because the handler
    ''' below rebuilds the list.
    ''' </summary>
    Private Sub butUserAdd_Click(sender As Object, e As EventArgs) Handles butUserAdd.Click
        lSelectedContactName = cbeContact.Text
        Dim lContactAdd As New frmContactAdd
        AddHandler lContactAdd.CustDataEvent, AddressOf evtFromFrmContactAdd
        lContactAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reloads contacts for any result and lists only the currently selected client's contacts. It
    ''' then selects the remembered name, so a contact saved in the dialog becomes available to
    ''' pick.
    ''' </summary>
    Private Sub evtFromFrmContactAdd(ByVal sender As Object, ByVal e As frmContactAdd.CustDataEventArgs)
        dsContacts.Clear()
        contactDataAdapter.Fill(dsContacts, "Contacts")
        cbeContact.Properties.Items.Clear()
        For Each drContact As DataRow In dsContacts.Tables(0).Rows
            If CInt(drContact("contactClientID").ToString) = glbSelectedClientID Then
                cbeContact.Properties.Items.Add(drContact("contactName").ToString)
            End If
        Next
        cbeContact.SelectedItem = lSelectedContactName
    End Sub

End Class

Imports DevExpress.XtraEditors
Imports Microsoft.Office.Interop

Public Class CasesTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after every test, because xUnit makes a new instance of the class for each test and
    ''' disposes it afterwards. Clearing AutoAnswer keeps one test's canned dialog answers out of
    ''' the next test. Closing the main form lets the next StartMain begin from a new window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        XtraMessageBox.AutoAnswer = Nothing
        Ui.CloseMain()
    End Sub

    ''' <summary>Two clients with contacts, and case 1001 (Acme, Jane, Requiring Work) and 1002 (Bravo, Tom, Completed).</summary>
    Private Shared Sub Seed()
        TestDb.Exec("INSERT INTO Clients (clientName, clientLocation1, clientLocation2, clientAMS) VALUES ('Acme', 'New Zealand', '', 0), ('Bravo', 'New Zealand', '', 0)")
        ' Contact IDs follow insertion order, 1 to 3. The first client owns contacts 1 and 2 and
        ' the second client owns contact 3. Any contact a test adds later gets ID 4 or higher.
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName, contactEmail) VALUES (1, 'Jane', 'jane@acme.example'), (1, 'Bob', 'bob@acme.example'), (2, 'Tom', 'tom@bravo.example')")
        ' Cases rows are positional: number, client ID, contact ID, description, a second text,
        ' email subject, priority, status. Later tests read priority 1 as Urgent, 2 as High and 4
        ' as Low, and status 0 to 5 as Scheduled through Completed. So 1002, at status 5, only
        ' shows when closed cases are shown.
        TestDb.Exec("INSERT INTO Cases VALUES ('1001', 1, 1, 'Printer offline', 'Office printer', 'RE: 1001', 3, 1), ('1002', 2, 3, 'Email bounce', '', '', 3, 5)")
    End Sub

    Private Shared Sub AddNote(caseNumber As String, description As String, at As Date)
        ' The details column is built in SQL as 'details of ' joined to the description, so a test
        ' can check the details knowing only the description. The case number is stored exactly as
        ' passed, spaces included.
        TestDb.Exec("INSERT INTO Notes (notesCaseID, notesDateTime, notesDescription, notesDetails) VALUES (@p0, @p1, @p2, 'details of ' || @p2)", caseNumber, at, description)
    End Sub

    ''' <summary>Starts the program and opens Cases from the accordion; the section loads once, so each test makes it anew.</summary>
    Private Shared Function OpenCases(Optional focusCase As String = Nothing) As ucCases
        ' Reflection clears the private shared _instance so that ucCases.Instance builds a new
        ' control on this start. The new control loads its list from the database the test has
        ' just seeded. The previous control is not disposed here, unlike in OpenClients.
        GetType(ucCases).GetField("_instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, Nothing)
        StartMain().aceCases.PerformClick()
        ' Pumps pending window messages so that work queued by the accordion click finishes before
        ' the grid's rows are read.
        Application.DoEvents()
        Dim cases As ucCases = ucCases.Instance
        If focusCase IsNot Nothing Then
            ' Walks every visible row handle and focuses a row whose caseNumber text equals
            ' focusCase. If no row matches, for example because the status filter hides the case,
            ' the focus chosen on load stays as it was.
            For h = 0 To cases.gvCases.RowCount - 1
                If cases.gvCases.GetRowCellValue(h, "caseNumber").ToString = focusCase Then cases.gvCases.FocusedRowHandle = h
            Next
        End If
        Return cases
    End Function

    ''' <summary>Opens the focused case's properties from the ribbon and acts on them.</summary>
    Private Shared Sub InProperties(cases As ucCases, action As Action(Of frmCaseProperties))
        ' The handler is registered before the click because the form is shown during the click.
        ' Registering it afterwards would miss the form, and the click would wait on a form no
        ' code ever closes.
        OnShown(Of frmCaseProperties)(action)
        cases.butProperties.PerformClick()
    End Sub

    ''' <summary>Starts a process named Outlook the way stubs/Outlook/start-outlook.sh does.</summary>
    Private Shared Function StartOutlook() As Process
        ' A new directory under the temp path, named with a GUID in "N" format without dashes,
        ' keeps each run's executable separate. It also lets the test delete the whole directory
        ' when it is done.
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "outlook-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(dir)
        ' Splits PATH on colons and takes the first directory that holds a file named sleep. First
        ' throws when no such file exists, so this only works on a colon-separated PATH where
        ' sleep is installed.
        Dim sleep As String = Environment.GetEnvironmentVariable("PATH").Split(":"c).Select(Function(d) IO.Path.Combine(d, "sleep")).First(AddressOf IO.File.Exists)
        IO.File.Copy(sleep, IO.Path.Combine(dir, "Outlook"))
        ' chmod marks the copy executable before it is started. WaitForExit makes sure the mode
        ' change has finished before the Process.Start below runs.
        Process.Start("chmod", "+x " & IO.Path.Combine(dir, "Outlook")).WaitForExit()
        ' With the argument 600, sleep runs for 600 seconds. That keeps a process named Outlook
        ' alive until the test kills it.
        Return Process.Start(IO.Path.Combine(dir, "Outlook"), "600")
    End Function

    <Fact>
    Public Sub Case_list_newest_first_with_notes_count_row_count_and_title()
        TestDb.Fresh()
        Seed()
        ' A third case, for the second client, at priority 2 and status 3. It stays visible like
        ' 1001, while 1002 stays hidden as Completed.
        TestDb.Exec("INSERT INTO Cases VALUES ('1003', 2, 3, 'Backup failed', '', '', 2, 3)")
        AddNote("1001", "a", Now)
        ' This case number is padded with spaces, yet the assert below counts the note against
        ' 1001. So notes are matched to cases after trimming, which gives 1001 two notes and 1003
        ' one.
        AddNote(" 1001 ", "b", Now)
        AddNote("1003", "c", Now)

        Dim cases As ucCases = OpenCases()

        ' Three cases exist, but 1002 is Completed and the settings left by TestDb.Fresh do not
        ' show closed cases, so 2 rows remain.
        Assert.Equal(2, cases.gvCases.RowCount)
        ' 1003 comes ahead of 1001 in the list, which is the newest-first order the test name
        ' refers to.
        Assert.Equal("1003", cases.gvCases.GetRowCellValue(0, "caseNumber"))
        Assert.Equal({1, 2}, {cases.gvCases.GetRowCellValue(0, "Notes"), cases.gvCases.GetRowCellValue(1, "Notes")})
        Assert.Equal(2, cases.beiRows.EditValue)
        ' The title is built from the row focused after loading: program name, section, case
        ' number and description, joined by " - ".
        Assert.Equal("Manage Me - Cases - 1003 - Backup failed", ManageMe.My.MyProject.Forms.frmMain.Text)
    End Sub

    <Theory>
    <InlineData("true", 6)>
    <InlineData(" True ", 6)>
    <InlineData("false", 4)>
    <InlineData("yes", 4)>
    Public Sub Closed_statuses_show_only_when_showClosedCases_is_true(setting As String, shown As Integer)
        TestDb.Fresh()
        TestDb.Exec("UPDATE Settings SET settingValueString = @p0 WHERE settingName = 'showClosedCases'", setting)
        TestDb.Exec("INSERT INTO Clients (clientName) VALUES ('Acme')")
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName) VALUES (1, 'Jane')")
        For s = 0 To 5
            ' Creates case numbers 100 to 105, one for each status value from 0 to 5, all for
            ' client 1 and contact 1.
            TestDb.Exec("INSERT INTO Cases VALUES (@p0, 1, 1, 'd', '', '', 3, @p1)", "10" & s, s)
        Next

        Assert.Equal(shown, OpenCases().gvCases.RowCount)
    End Sub

    <Fact>
    Public Sub Each_status_box_shows_its_own_status_and_none_checked_shows_none()
        TestDb.Fresh()
        TestDb.Exec("UPDATE Settings SET settingValueString = 'true' WHERE settingName = 'showClosedCases'")
        TestDb.Exec("INSERT INTO Clients (clientName) VALUES ('Acme')")
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName) VALUES (1, 'Jane')")
        For s = 0 To 5
            TestDb.Exec("INSERT INTO Cases VALUES (@p0, 1, 1, 'd', '', '', 3, @p1)", "10" & s, s)
        Next
        Dim cases As ucCases = OpenCases()
        ' The boxes and the labels are listed in status-value order, 0 to 5. So box i alone should
        ' show exactly case "10" & i, labelled statuses(i).
        Dim boxes = {cases.beiScheduled, cases.beiRequiringWork, cases.beiWithCustomer, cases.beiOnHold, cases.beiTransferred, cases.beiCompleted}
        Dim statuses = {"Scheduled", "Requiring Work", "With Customer", "On Hold", "Transferred", "Completed"}

        ' With every box unchecked the grid must be empty; it must not fall back to showing all
        ' cases.
        For Each b In boxes
            b.EditValue = False
        Next
        Assert.Equal(0, cases.gvCases.RowCount)
        For i = 0 To 5
            ' Each box is checked alone and unchecked again before the next one. Each pass
            ' therefore isolates a single status and checks that exactly one row matches it.
            boxes(i).EditValue = True
            Assert.Equal(1, cases.gvCases.RowCount)
            Assert.Equal(statuses(i), cases.gvCases.GetRowCellValue(0, "stLabelDescription"))
            boxes(i).EditValue = False
        Next
    End Sub

    <Fact>
    Public Sub Add_case_with_a_new_client_and_contact_made_on_the_spot_and_the_next_starts_blank()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases()
        Dim picked As Object() = Nothing
        ' Each OnShown handler is registered before the button that opens its dialog is clicked,
        ' so it runs inside that click. The handler for the add form itself runs inside
        ' cases.butAdd.PerformClick below.
        OnShown(Of frmCaseAdd)(
            Sub(f)
                f.txtCaseNumber.Text = "2001"
                OnShown(Of frmClientsAdd)(Sub(c)
                                              c.txtClient.Text = "Kiwi Co"
                                              c.butSave.PerformClick()
                                          End Sub)
                ' The new client is saved with ID 3, after the two seeded clients, and becomes the
                ' client selected in the add form.
                f.butClientAdd.PerformClick()
                OnShown(Of frmContactAdd)(Sub(c)
                                              c.txtName.Text = "Ann"
                                              c.butSave.PerformClick()
                                          End Sub)
                ' The new contact is saved with ID 4 under the selected new client. picked records
                ' that both combo boxes now hold the new entries.
                f.butContactNew.PerformClick()
                picked = {f.cbeClient.SelectedItem, f.cbeContact.SelectedItem}
                f.txtDescription.Text = "New site"
                f.cbeStatus.SelectedItem = "Scheduled"
                f.cbePriority.SelectedItem = "High"
                f.butSave.PerformClick()
            End Sub)

        cases.butAdd.PerformClick()

        Assert.Equal({"Kiwi Co", "Ann"}, picked)
        ' "3|4|New site|2|0" traces as client 3, contact 4, the typed description, High stored as
        ' priority 2, and Scheduled stored as status 0.
        Assert.Equal("3|4|New site|2|0", TestDb.Scalar("SELECT caseClientID || '|' || caseClientContact || '|' || caseDescription || '|' || casePriority || '|' || caseStatus FROM Cases WHERE caseNumber = '2001'"))
        ' The new case is Scheduled, so the list shows it, and it is the first row.
        Assert.Equal("2001", cases.gvCases.GetRowCellValue(0, "caseNumber"))
        Assert.Equal("Kiwi Co", cases.gvCases.GetRowCellValue(0, "clientName"))

        Dim again As String = Nothing
        ' The answer function adds every message text to again and answers OK. OK closes the
        ' warning, so the refused save returns control to the form.
        XtraMessageBox.AutoAnswer = Function(text)
                                        again &= text
                                        Return DialogResult.OK
                                    End Function
        OnShown(Of frmCaseAdd)(Sub(f)
                                   ' again starts as the client and contact texts followed by "|".
                                   ' The expected value begins with "|", so the second add form
                                   ' opens with both combo boxes empty rather than still holding
                                   ' the previous client and contact.
                                   again = f.cbeClient.Text & f.cbeContact.Text & "|"
                                   f.txtCaseNumber.Text = "2002"
                                   f.txtDescription.Text = "Next site"
                                   f.butSave.PerformClick()
                               End Sub)
        cases.butAdd.PerformClick()
        ' A save with no client is refused with this message, so case 2002 is never written.
        Assert.Equal("|A client is required.", again)
    End Sub

    <Fact>
    Public Sub Choosing_a_client_lists_only_its_contacts_and_clears_the_contact()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases()
        Dim acme As String() = Nothing, bravo As String() = Nothing, contact As String = Nothing
        OnShown(Of frmCaseAdd)(Sub(f)
                                   f.txtCaseNumber.Text = "3001"
                                   ' Selecting a client fills the contact list with that client's
                                   ' contacts only, sorted by name. It also records the client's
                                   ' ID in glbSelectedClientID.
                                   f.cbeClient.SelectedItem = "Acme"
                                   acme = f.cbeContact.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
                                   f.cbeContact.SelectedItem = "Bob"
                                   ' Switching to another client after a contact was picked clears
                                   ' the contact text. That way a contact of the previous client
                                   ' cannot stay selected.
                                   f.cbeClient.SelectedItem = "Bravo"
                                   bravo = f.cbeContact.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
                                   contact = f.cbeContact.Text
                               End Sub)

        cases.butAdd.PerformClick()

        Assert.Equal({"Bob", "Jane"}, acme)
        Assert.Equal({"Tom"}, bravo)
        Assert.Equal("", contact)
        ' ID 2 is the second seeded client, the last one chosen. The form is never saved, so this
        ' shared value is the only record of the choice.
        Assert.Equal(2, modMain.glbSelectedClientID)
    End Sub

    <Theory>
    <InlineData(" ", "Acme", "Jane", "d", "A case number is required.")>
    <InlineData("9", "", "", "d", "A client is required.")>
    <InlineData("9", "Acme", "", "d", "A contact is required.")>
    <InlineData("9", "Acme", "Jane", "  ", "A case description is required.")>
    <InlineData(" AB-7 ", "Acme", "Jane", "d", "AB-7 already exists.")>
    Public Sub Add_case_refuses_blank_fields_and_a_number_already_there_in_any_case(number As String, client As String, contact As String, description As String, message As String)
        TestDb.Fresh()
        Seed()
        ' The existing number is lowercase. " AB-7 " is therefore caught as a duplicate only after
        ' trimming and comparing without regard to case. The message quotes the input trimmed,
        ' with its capitals kept.
        TestDb.Exec("INSERT INTO Cases VALUES ('ab-7', 1, 1, 'x', '', '', 3, 1)")
        Dim cases As ucCases = OpenCases()
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        Dim stillOpen As Boolean
        OnShown(Of frmCaseAdd)(Sub(f)
                                   f.txtCaseNumber.Text = number
                                   f.cbeClient.SelectedItem = client
                                   f.cbeContact.SelectedItem = contact
                                   f.txtDescription.Text = description
                                   f.butSave.PerformClick()
                                   ' Read straight after the refused save. The form must still be
                                   ' visible so the user can correct the field.
                                   stillOpen = f.Visible
                               End Sub)

        cases.butAdd.PerformClick()

        Assert.Equal(message, XtraMessageBox.LastText)
        Assert.True(stillOpen)
        ' Only the two seeded cases and ab-7 exist, so none of the refused saves added a row.
        Assert.Equal(3L, TestDb.Scalar("SELECT COUNT(*) FROM Cases"))
    End Sub

    <Fact>
    Public Sub Properties_save_contact_priority_status_and_email_subject_and_refocus_the_case()
        TestDb.Fresh()
        Seed()
        TestDb.Exec("INSERT INTO Cases VALUES ('1003', 2, 3, 'Backup failed', '', '', 2, 3)")
        ' This contact has the same name as the first client's second contact, but it belongs to
        ' client 2 and gets ID 4. The save must store ID 2, the contact of the same name under
        ' case 1001's client.
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName) VALUES (2, 'Bob')")
        Dim cases As ucCases = OpenCases("1001")

        InProperties(cases, Sub(p)
                                p.cbeContact.SelectedItem = "Bob"
                                p.cbePriority.SelectedItem = "Urgent"
                                p.cbeStatus.SelectedItem = "With Customer"
                                p.txtCaseEmail.Text = "RE: 1001 [ref:9]"
                                p.butSave.PerformClick()
                            End Sub)

        ' Traces as contact 2, Urgent stored as priority 1, With Customer stored as status 2, and
        ' the email subject saved exactly as typed.
        Assert.Equal("2|1|2|RE: 1001 [ref:9]", TestDb.Scalar("SELECT caseClientContact || '|' || casePriority || '|' || caseStatus || '|' || caseEmail FROM Cases WHERE caseNumber = '1001'"))
        ' After the save the list reloads, and the focus returns to 1001 instead of the first row,
        ' which is 1003.
        Assert.Equal("1001", cases.gvCases.GetRowCellValue(cases.gvCases.FocusedRowHandle, "caseNumber"))
        Assert.Equal("With Customer", cases.gvCases.GetRowCellValue(cases.gvCases.FocusedRowHandle, "stLabelDescription"))
    End Sub

    <Fact>
    Public Sub Closing_the_only_shown_case_saves_it_and_leaves_the_list_empty()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases("1001")

        InProperties(cases, Sub(p)
                                ' Completed is status 5, one of the statuses hidden while closed
                                ' cases are not shown.
                                p.cbeStatus.SelectedItem = "Completed"
                                p.butSave.PerformClick()
                            End Sub)

        Assert.Equal(5L, TestDb.Scalar("SELECT caseStatus FROM Cases WHERE caseNumber = '1001'"))
        ' 1002 was already hidden, so 1001 was the only row. Saving it as Completed leaves the
        ' reloaded list empty.
        Assert.Equal(0, cases.gvCases.RowCount)
    End Sub

    <Fact>
    Public Sub Add_a_note_from_the_ribbon_then_view_edit_and_save_it_from_properties()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases("1001")
        modMain.glbNoteNew = False ' as a note viewed earlier leaves it
        ' The ribbon's note button opens this form for the focused case, 1001, and the save stores
        ' the note against that case.
        OnShown(Of frmNoteAdd)(Sub(n)
                                   n.txtDescription.Text = "Rang Jane"
                                   n.memNotes.Text = "Reset the card."
                                   n.butSave.PerformClick()
                               End Sub)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture, us As New Globalization.CultureInfo("en-US")
        Threading.Thread.CurrentThread.CurrentCulture = us ' a month-first machine, whose tables take its culture
        ' The notes data set's Locale is switched together with the thread culture. Both are
        ' restored right after the click, so the rest of the test runs in the original culture.
        modMain.dsNotes.Locale = us
        cases.butNotes.PerformClick()
        Threading.Thread.CurrentThread.CurrentCulture = culture
        modMain.dsNotes.Locale = culture
        Assert.Equal("1001|Rang Jane|Reset the card.", TestDb.Scalar("SELECT notesCaseID || '|' || notesDescription || '|' || notesDetails FROM Notes"))
        ' Only the date part is compared, because the stored time is the moment the save ran.
        Assert.Equal(Today, CDate(TestDb.Scalar("SELECT notesDateTime FROM Notes")).Date)

        Dim viewed As Object() = Nothing
        InProperties(cases, Sub(p)
                                OnShown(Of frmNoteAdd)(Sub(n)
                                                           ' Viewing an existing note opens it read-only, with
                                                           ' Save hidden until Edit is clicked. The array
                                                           ' records the description with both of those states.
                                                           viewed = {n.txtDescription.Text, n.memNotes.ReadOnly, n.butSave.Visible}
                                                           n.butEdit.PerformClick()
                                                           n.memNotes.Text = "Reset the card. Works."
                                                           n.butSave.PerformClick()
                                                       End Sub)
                                p.butViewNote.PerformClick()
                            End Sub)

        Assert.Equal({"Rang Jane", True, False}, viewed)
        Assert.Equal("Reset the card. Works.", TestDb.Scalar("SELECT notesDetails FROM Notes"))
        ' A single row remains after the edit, so saving the viewed note updated it rather than
        ' adding a second note.
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM Notes"))
    End Sub

    <Fact>
    Public Sub Note_document_is_saved_once_reported_as_Save_and_shown_in_the_Docs_column()
        TestDb.Fresh()
        Seed()
        ' The notes get IDs 1 and 2 in insertion order. The newer one, ID 2, is listed first, so
        ' it is the note View Note opens.
        AddNote("1001", "older", Now.AddHours(-2))
        AddNote("1001", "newer", Now.AddHours(-1))
        Dim cases As ucCases = OpenCases("1001")
        Dim reported As String = Nothing, docs As Object() = Nothing
        InProperties(cases, Sub(p)
                                OnShown(Of frmNoteAdd)(Sub(n)
                                                           OnShown(Of frmCaseDocument)(Sub(d)
                                                                                           ' The document form reports back through
                                                                                           ' CustDataEvent; the handler keeps the last value it
                                                                                           ' reports.
                                                                                           AddHandler d.CustDataEvent, Sub(s, e) reported = e.MyValue
                                                                                           d.recCaseDocument.Text = "Card replaced."
                                                                                           ' The first save writes the document. The second
                                                                                           ' save, made after appending text, must update the
                                                                                           ' same row, as the count of 1 below confirms.
                                                                                           d.butSaveToDB.PerformClick()
                                                                                           d.recCaseDocument.AppendText(" Tested.")
                                                                                           d.butSaveAndClose.PerformClick()
                                                                                       End Sub)
                                                           n.butRTF.PerformClick()
                                                           n.butCancel.PerformClick()
                                                       End Sub)
                                p.butViewNote.PerformClick()
                                ' Read after the note and document forms have closed, so the grid
                                ' reflects the stored document: True for the newer note in row 0
                                ' and False for the older note in row 1.
                                docs = {p.gvNotes.GetRowCellValue(0, "Docs"), p.gvNotes.GetRowCellValue(1, "Docs")}
                            End Sub)

        Assert.Equal("Save", reported)
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM CaseDocuments WHERE caseDocNoteID = 2 AND caseDocDocument LIKE '%Card replaced. Tested.%'"))
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM CaseDocuments"))
        Assert.Equal({True, False}, docs)
    End Sub

    <Fact>
    Public Sub View_all_lists_every_note_of_the_case_newest_first()
        TestDb.Fresh()
        Seed()
        AddNote("1001", "first call", Now.AddHours(-2))
        ' A note on another case, and the newest of all, which must not appear in 1001's list.
        AddNote("1002", "other case", Now)
        AddNote("1001", "second call", Now.AddHours(-1))
        Dim cases As ucCases = OpenCases("1001")
        Dim all As String = Nothing
        InProperties(cases, Sub(p)
                                OnShown(Of frmCaseViewAll)(Sub(v) all = v.mmoNotes.Text)
                                p.tsmViewAll.PerformClick()
                            End Sub)

        Assert.DoesNotContain("other case", all)
        ' Newer notes come first in the text: the note made an hour ago appears before the one
        ' made two hours ago.
        Assert.True(all.IndexOf("second call") < all.IndexOf("first call"))
        ' Each entry includes the note's details, built by AddNote, not only its description.
        Assert.Contains("details of first call", all)
    End Sub

    <Fact>
    Public Sub Contact_edited_from_properties_then_the_case_still_saves()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases("1001")
        Dim shownName As String = Nothing
        InProperties(cases, Sub(p)
                                OnShown(Of frmContactDetails)(Sub(c)
                                                                  ' The contact details form opens on the case's
                                                                  ' current contact, the first seeded contact.
                                                                  shownName = c.txtName.Text
                                                                  c.txtPhone.Text = "09 555 0101"
                                                                  c.butSave.PerformClick()
                                                              End Sub)
                                p.butContactDetails.PerformClick()
                                p.cbePriority.SelectedItem = "Low"
                                p.butSave.PerformClick()
                            End Sub)

        Assert.Equal("Jane", shownName)
        Assert.Equal("09 555 0101", TestDb.Scalar("SELECT contactPhone FROM Contacts WHERE contactID = 1"))
        ' Low is stored as priority 4. This shows the case still saves after the contact form has
        ' closed.
        Assert.Equal(4L, TestDb.Scalar("SELECT casePriority FROM Cases WHERE caseNumber = '1001'"))
        ' The shared contacts data set still holds exactly the three seeded contacts; the edit
        ' added no duplicate row.
        Assert.Equal(3, modMain.dsContacts.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub Client_details_and_a_new_contact_from_properties()
        TestDb.Fresh()
        Seed()
        Dim cases As ucCases = OpenCases("1001")
        Dim client As String = Nothing, contacts As String() = Nothing, kept As Object = Nothing
        InProperties(cases, Sub(p)
                                ' The client properties form opens on the case's own client.
                                OnShown(Of frmClientProperties)(Sub(c) client = c.txtClient.Text)
                                p.butClientDetails.PerformClick()
                                OnShown(Of frmContactAdd)(Sub(c)
                                                              c.txtName.Text = "Zed"
                                                              c.butSave.PerformClick()
                                                          End Sub)
                                ' A contact added from the case properties is saved under the
                                ' case's client, ID 1, and appended to the contact list.
                                p.butUserAdd.PerformClick()
                                contacts = p.cbeContact.Properties.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray()
                                kept = p.cbeContact.SelectedItem
                            End Sub)

        Assert.Equal("Acme", client)
        ' In this list contacts appear in insertion order, not sorted by name as in the add form.
        Assert.Equal({"Jane", "Bob", "Zed"}, contacts)
        ' Adding a contact leaves the case's existing contact selected.
        Assert.Equal("Jane", kept)
        Assert.Equal(1L, TestDb.Scalar("SELECT contactClientID FROM Contacts WHERE contactName = 'Zed'"))
    End Sub

    <Fact>
    Public Sub Email_without_Outlook_running_says_so()
        TestDb.Fresh()
        Seed()
        AddNote("1001", "n", Now)
        Dim cases As ucCases = OpenCases("1001")
        ' The last displayed mail item is captured first. Assert.Same below then shows that no new
        ' draft was displayed.
        Dim before As Outlook.MailItem = Outlook.MailItem.LastDisplayed
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK

        InProperties(cases, Sub(p) p.butEmail.PerformClick())

        ' With no Outlook process running, the button shows this message and displays no draft.
        Assert.Equal("Outlook is not running. Please launch Outlook and try again", XtraMessageBox.LastText)
        Assert.Same(before, Outlook.MailItem.LastDisplayed)
    End Sub

    <Theory>
    <InlineData("Jane", "jane@acme.example")>
    <InlineData("Bob", "bob@acme.example")>
    Public Sub Email_with_Outlook_running_drafts_to_the_chosen_contact(contact As String, address As String)
        TestDb.Fresh()
        Seed()
        AddNote("1001", "n", Now)
        Dim cases As ucCases = OpenCases("1001")
        ' Started before the click so that the button's check finds a process named Outlook
        ' running.
        Dim outlookProcess As Process = StartOutlook()
        Try
            InProperties(cases, Sub(p)
                                    p.cbeContact.SelectedItem = contact
                                    p.butEmail.PerformClick()
                                End Sub)
        Finally
            ' The Finally block kills the sleeping process, waits for it to exit and deletes its
            ' temporary directory, even when the click throws.
            outlookProcess.Kill()
            outlookProcess.WaitForExit()
            IO.Directory.Delete(IO.Path.GetDirectoryName(outlookProcess.StartInfo.FileName), True)
        End Try

        Dim mail As Outlook.MailItem = Outlook.MailItem.LastDisplayed
        ' The draft's window is closed before the assertions, so a failing assertion does not
        ' leave it open.
        mail.Window.Close()
        ' To is the email of the contact chosen in the form, not the contact saved on the case. CC
        ' is a fixed helpdesk address. Subject is the case's email subject, and Body greets the
        ' chosen contact by name.
        Assert.Equal({address, "helpdesk@supplier.example", "RE: 1001", "Hi " & contact}, {mail.To, mail.CC, mail.Subject, mail.Body})
    End Sub

    <Fact>
    Public Sub Timesheet_line_names_the_case_client_and_newest_note()
        TestDb.Fresh()
        Seed()
        AddNote("1001", "Rang Jane", Now.AddHours(-1))
        AddNote("1001", "Emailed Bob", Now)
        Dim cases As ucCases = OpenCases("1001")

        InProperties(cases, Sub(p) p.btnCopyTimesheetLine.PerformClick())

        ' The line joins the case number, the client name and the description of the newest note.
        ' That is the note added now, not the one added an hour earlier.
        Assert.Equal("Case 1001 - Acme - Emailed Bob", modMain.glbCopiedTimesheetLine)
    End Sub

    <Fact>
    Public Sub Copy_number_client_and_description_from_the_list_menu_disabled_when_empty()
        TestDb.Fresh()
        Seed()
        ' Closed cases are shown so that the Completed case 1002 can be focused.
        TestDb.Exec("UPDATE Settings SET settingValueString = 'true' WHERE settingName = 'showClosedCases'")
        Dim cases As ucCases = OpenCases("1002")

        cases.butCopyCaseNumber.PerformClick()
        cases.butCopyClientName.PerformClick()
        cases.butCopyCaseDescription.PerformClick()
        ' The three buttons copy from the focused row into three separate shared fields.
        Assert.Equal({"1002", "Bravo", "Email bounce"}, {modMain.glbCopiedCase, modMain.glbCopiedClient, modMain.glbCopiedDescription})

        ' A find text that matches no row leaves the grid empty.
        cases.gvCases.FindFilterText = "nothing like it"
        ' The menu is opened so its items are read in the state a user would see. With no rows,
        ' all three items must be disabled.
        cases.cmsCopy.Show(cases, Point.Empty)
        Dim enabled As Boolean = cases.butCopyCaseNumber.Enabled OrElse cases.butCopyClientName.Enabled OrElse cases.butCopyCaseDescription.Enabled
        cases.cmsCopy.Close()
        Assert.False(enabled)
    End Sub

    <Fact>
    Public Sub Schedule_search_lists_the_cases_appointments_newest_first()
        TestDb.Fresh()
        Seed()
        ' Appointments are linked to a case by CustomField1, which holds the case number. Two
        ' belong to 1001, dated one day and three days ahead.
        TestDb.Exec("INSERT INTO Appointments (Type, StartDate, EndDate, Subject, Description, ResourceID, CustomField1) VALUES (0, @p0, @p0, 'Visit', 'first', 1, '1001'), (0, @p1, @p1, 'Revisit', 'second', 1, '1001'), (0, @p1, @p1, 'Other', '', 1, '1002')", Today.AddDays(1), Today.AddDays(3))
        Dim cases As ucCases = OpenCases("1001")
        Dim shown As Object() = Nothing
        OnShown(Of frmScheduleSearch)(Sub(s) shown = {s.txtCaseNumber.Text, s.txtClientName.Text, s.gvSearchCases.RowCount, s.gvSearchCases.GetRowCellValue(0, "Subject")})

        cases.butSearchSchedule.PerformClick()

        ' The search form is filled with the focused case's number and client. It lists that
        ' case's two appointments, with the later one, three days ahead, first.
        Assert.Equal({"1001", "Acme", 2, "Revisit"}, shown)
    End Sub

    <Fact>
    Public Sub Notes_activity_of_today_opens_a_note_shows_its_case_and_views_all()
        TestDb.Fresh()
        Seed()
        AddNote("1001", "Rang Jane", Today.AddHours(9))
        ' A task for case 1002. Its note at 10:00 today joins the case note at 9:00 in today's
        ' activity.
        TestDb.Exec("INSERT INTO Tasks (taskCaseNumber, taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES ('1002', 'Order toner', 'Open', @p0, @p0)", Today.AddDays(5))
        TestDb.Exec("INSERT INTO TaskNotes (tasknotesTaskID, tasknotesDateTime, tasknotesDescription, tasknotesDetails) VALUES (1, @p0, 'Toner ordered', 'PO 5521')", Today.AddHours(10))
        Dim cases As ucCases = OpenCases()
        Dim rows As Integer, display As String() = Nothing, shownCase As String = Nothing, all As String = Nothing
        OnShown(Of frmNotesActivity)(
            Sub(a)
                rows = a.gvAllNotes.RowCount
                ' Row 1 is the task note. The display form takes the case from the task, so it
                ' shows 1002, and it shows "<NONE>" as the client, since the task was inserted
                ' with no client.
                a.gvAllNotes.FocusedRowHandle = 1
                OnShown(Of frmDisplayNote)(Sub(d)
                                               ' The window title is built from the note type, the
                                               ' date as day/month/year, the 24-hour time and the
                                               ' description, as the expected text below spells
                                               ' out.
                                               display = {d.txtCase.Text, d.txtClient.Text, d.txtNoteDescription.Text, d.Text}
                                               OnShown(Of frmCaseProperties)(Sub(p) shownCase = p.txtCaseNumber.Text)
                                               ' Show Case opens the properties form for the task's
                                               ' case, 1002.
                                               d.butShowCase.PerformClick()
                                           End Sub)
                a.butView.PerformClick()
                OnShown(Of frmNotesActivityAll)(Sub(v) all = v.mmoNotesAll.Text)
                a.butViewAll.PerformClick()
                ' Copy Case Number takes its value from the focused task note's case, 1002.
                a.butCopyCaseNumber.PerformClick()
            End Sub)

        cases.butActivity.PerformClick()

        Assert.Equal(2, rows)
        Assert.Equal({"1002", "<NONE>", "Toner ordered", "Task - " & Today.ToString("dd/MM/yyyy") & " 10:00 - Toner ordered"}, display)
        Assert.Equal("1002", shownCase)
        ' In the view-all text, the 9:00 case note comes before the 10:00 task note, so this text
        ' runs earliest first.
        Assert.True(all.IndexOf("Case 1001 - Rang Jane") < all.IndexOf("Task - Toner ordered"))
        Assert.Equal("1002", modMain.glbCopiedCase)
    End Sub

    <Fact>
    Public Sub Copy_case_number_of_a_task_note_whose_task_is_gone_copies_nothing()
        TestDb.Fresh()
        Seed()
        ' No task with ID 9 exists, so the note's case cannot be looked up.
        TestDb.Exec("INSERT INTO TaskNotes (tasknotesTaskID, tasknotesDateTime, tasknotesDescription) VALUES (9, @p0, 'orphan')", Today)
        Dim cases As ucCases = OpenCases()
        ' Preset so that the assert shows the copy overwrote the value with an empty string
        ' instead of leaving it alone.
        modMain.glbCopiedCase = "1001"
        OnShown(Of frmNotesActivity)(Sub(a) a.butCopyCaseNumber.PerformClick())

        cases.butActivity.PerformClick()

        Assert.Equal("", modMain.glbCopiedCase)
    End Sub

    <Theory>
    <InlineData(0, 2)>
    <InlineData(-1, 1)>
    <InlineData(-3, 0)>
    Public Sub Activity_lists_only_the_notes_of_the_chosen_day(dayOffset As Integer, shown As Integer)
        TestDb.Fresh()
        Seed()
        ' One note a minute after midnight and one a minute before it test the day boundary. The
        ' task note at 23:00 also counts as today.
        AddNote("1001", "today early", Today.AddMinutes(1))
        AddNote("1001", "yesterday late", Today.AddMinutes(-1))
        TestDb.Exec("INSERT INTO Tasks (taskCaseNumber, taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES ('', 't', 'Open', @p0, @p0)", Today)
        TestDb.Exec("INSERT INTO TaskNotes (tasknotesTaskID, tasknotesDateTime, tasknotesDescription) VALUES (1, @p0, 'task today')", Today.AddHours(23))
        Dim cases As ucCases = OpenCases()
        Dim rows As Integer, viewShown As Boolean
        OnShown(Of frmNotesActivity)(Sub(a)
                                         ' Setting the date reloads the grid. An offset of 0 gives
                                         ' two rows, -1 gives one row, and -3 gives none.
                                         a.deActivity.EditValue = Today.AddDays(dayOffset)
                                         rows = a.gvAllNotes.RowCount
                                         viewShown = a.butView.Visible
                                     End Sub)

        cases.butActivity.PerformClick()

        Assert.Equal(shown, rows)
        ' The View button is visible only when the chosen day has notes.
        Assert.Equal(shown > 0, viewShown)
    End Sub

    <Theory>
    <InlineData("", "Case Number is not a valid number.")>
    <InlineData("4242", "Case Number is not found.")>
    Public Sub Show_Case_from_a_task_note_needs_a_known_case_number(taskCase As String, message As String)
        TestDb.Fresh()
        Seed()
        ' Task 1 carries the case number under test: either empty or one that no case has.
        TestDb.Exec("INSERT INTO Tasks (taskCaseNumber, taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES (@p0, 't', 'Open', @p1, @p1)", taskCase, Today)
        TestDb.Exec("INSERT INTO TaskNotes (tasknotesTaskID, tasknotesDateTime, tasknotesDescription) VALUES (1, @p0, 'n')", Now)
        Dim cases As ucCases = OpenCases()
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        OnShown(Of frmNotesActivity)(Sub(a)
                                         OnShown(Of frmDisplayNote)(Sub(d) d.butShowCase.PerformClick())
                                         a.butView.PerformClick()
                                     End Sub)

        cases.butActivity.PerformClick()

        ' An empty number is refused as not valid. 4242 passes that check but matches no case.
        Assert.Equal(message, XtraMessageBox.LastText)
    End Sub

End Class

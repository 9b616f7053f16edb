Imports DevExpress.XtraEditors

Public Class ClientsTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test. It clears the canned dialog answer and closes the main form so the
    ''' next test starts from a new window.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        XtraMessageBox.AutoAnswer = Nothing
        Ui.CloseMain()
    End Sub

    ''' <summary>
    ''' The defaults cover the usual case, one country with no second location; clientAMS is always
    ''' 0.
    ''' </summary>
    Private Shared Sub AddClient(name As String, Optional location1 As String = "New Zealand", Optional location2 As String = "")
        TestDb.Exec("INSERT INTO Clients (clientName, clientLocation1, clientLocation2, clientAMS) VALUES (@p0, @p1, @p2, 0)", name, location1, location2)
    End Sub

    ''' <summary>
    ''' Starts the program and opens Clients from the accordion, then lets the grid paint. The section
    ''' loads its list once, when first shown, so each test makes it anew as a fresh start does.
    ''' </summary>
    Private Shared Function OpenClients() As ucCLients
        ' Reflection reaches the private shared _instance. Any control already there is disposed
        ' and the field is cleared, so ucCLients.Instance builds a new one that loads from the
        ' freshly seeded database.
        Dim field As Reflection.FieldInfo = GetType(ucCLients).GetField("_instance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        CType(field.GetValue(Nothing), ucCLients)?.Dispose()
        field.SetValue(Nothing, Nothing)
        StartMain().aceClients.PerformClick()
        Application.DoEvents()
        Return ucCLients.Instance
    End Function

    ''' <summary>
    ''' Reads the main form's caption, which the Clients section sets from the focused client.
    ''' </summary>
    Private Shared Function Title() As String
        Return ManageMe.My.MyProject.Forms.frmMain.Text
    End Function

    ''' <summary>
    ''' Returns a field of whichever row has focus. Tests use it to check where a save or a pick
    ''' left the focus.
    ''' </summary>
    Private Shared Function Focused(view As DevExpress.XtraGrid.Views.Grid.GridView, field As String) As Object
        Return view.GetRowCellValue(view.FocusedRowHandle, field)
    End Function

    <Fact>
    Public Sub Client_list_is_sorted_by_name_with_row_count_and_title()
        TestDb.Fresh()
        AddClient("Zulu Ltd")
        ' This client is added second and so has the larger ID, yet it is listed first, so the
        ' list is ordered by name.
        AddClient("Acme")

        Dim clients As ucCLients = OpenClients()

        Assert.Equal(2, clients.gvClients.RowCount)
        Assert.Equal("Acme", clients.gvClients.GetRowCellValue(0, "clientName"))
        Assert.Equal(2, clients.beiRows.EditValue)
        ' The title carries the first row's name, because that row is focused after loading.
        Assert.Equal("Manage Me - Clients - Acme", Title())
    End Sub

    <Theory>
    <InlineData("Australia", "Victoria", "Victoria, Australia")>
    <InlineData("Other", "Fiji", "Fiji")>
    <InlineData("Malaysia", "", "Malaysia")>
    Public Sub Location_shows_the_state_in_Australia_the_country_for_Other_else_the_location(location1 As String, location2 As String, shown As String)
        TestDb.Fresh()
        AddClient("Acme", location1, location2)

        ' Traces: Australia with Victoria shows the state followed by the country. Other with Fiji
        ' shows only the second location. Any other country shows the first location alone,
        ' ignoring an empty second one.
        Assert.Equal(shown, OpenClients().gvClients.GetRowCellValue(0, "Location"))
    End Sub

    <Theory>
    <InlineData("Australia", "Tasmainia", True, False)>
    <InlineData("Other", "Tonga", False, True)>
    Public Sub Add_client_shows_states_or_other_list_saves_and_focuses_the_new_client_the_find_text_hid(location As String, where As String, states As Boolean, others As Boolean)
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Zulu")
        Dim clients As ucCLients = OpenClients()
        ' The find text hides the first client, and will hide the new one too. Focusing the new
        ' client afterwards therefore requires clearing it.
        clients.gvClients.FindFilterText = "zulu"
        Dim shown As Boolean() = Nothing
        OnShown(Of frmClientsAdd)(Sub(f)
                                      f.txtClient.Text = "Kiwi Co"
                                      f.cbeLocation.SelectedItem = location
                                      ' Visibility is read after the location is chosen: Australia
                                      ' shows the state list and Other shows the list of other
                                      ' countries.
                                      shown = {f.cbeState.Visible, f.cbeOther.Visible}
                                      If states Then f.cbeState.SelectedItem = where Else f.cbeOther.SelectedItem = where
                                      f.butSave.PerformClick()
                                  End Sub)

        clients.butAdd.PerformClick()

        Assert.Equal({states, others}, shown)
        Assert.Equal(location & "|" & where, TestDb.Scalar("SELECT clientLocation1 || '|' || clientLocation2 FROM Clients WHERE clientName = 'Kiwi Co'"))
        ' After the save the find text is cleared, all three clients show, and the new client is
        ' focused and named in the title.
        Assert.Equal("", clients.gvClients.FindFilterText)
        Assert.Equal(3, clients.gvClients.RowCount)
        Assert.Equal("Kiwi Co", Focused(clients.gvClients, "clientName"))
        Assert.Equal("Manage Me - Clients - Kiwi Co", Title())
    End Sub

    <Theory>
    <InlineData("  ", "A client name is required.")>
    <InlineData(" acme LTD ", "acme LTD already exists.")>
    Public Sub Add_client_refuses_a_blank_name_and_a_name_already_there_in_any_case(name As String, message As String)
        TestDb.Fresh()
        ' The stored name differs from the entered one in case and padding. " acme LTD " is
        ' therefore a duplicate only after trimming and comparing without regard to case. The
        ' message quotes the input trimmed.
        AddClient("Acme Ltd")
        Dim clients As ucCLients = OpenClients()
        ' Reset so that a message left by an earlier test cannot satisfy the assert.
        XtraMessageBox.LastText = Nothing
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        OnShown(Of frmClientsAdd)(Sub(f)
                                      f.txtClient.Text = name
                                      f.butSave.PerformClick()
                                  End Sub)

        clients.butAdd.PerformClick()

        Assert.Equal(message, XtraMessageBox.LastText)
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM Clients"))
    End Sub

    <Fact>
    Public Sub Client_properties_by_double_click_saves_and_refocuses_the_client_the_find_text_hid()
        TestDb.Fresh()
        AddClient("Acme", "Australia", "Victoria")
        AddClient("Beta")
        Dim clients As ucCLients = OpenClients()
        ' The find text leaves only the first client visible, so the double-click opens that
        ' client.
        clients.gvClients.FindFilterText = "acme"
        OnShown(Of frmClientProperties)(Sub(f)
                                            f.txtClient.Text = "Delta Group"
                                            f.cbeLocation.SelectedItem = "Other"
                                            f.cbeOther.SelectedItem = "Fiji"
                                            f.butSave.PerformClick()
                                        End Sub)

        clients.gvClients.PerformDoubleClick()

        ' The renamed client, with Other and Fiji, is found by its unchanged ID, 1.
        Assert.Equal("Delta Group|Other|Fiji", TestDb.Scalar("SELECT clientName || '|' || clientLocation1 || '|' || clientLocation2 FROM Clients WHERE clientID = 1"))
        ' The save clears the find text that would hide the new name, then focuses the same client
        ' ID and puts the new name in the title.
        Assert.Equal("", clients.gvClients.FindFilterText)
        Assert.Equal(1, Focused(clients.gvClients, "clientID"))
        Assert.Equal("Manage Me - Clients - Delta Group", Title())
    End Sub

    <Fact>
    Public Sub Client_moved_to_Australia_without_a_state_saves_and_the_refocus_ends_when_a_column_filter_hides_it()
        TestDb.Fresh()
        AddClient("Acme")
        Dim clients As ucCLients = OpenClients()
        clients.gvClients.ActiveFilterString = "[Location] = 'New Zealand'" ' the user's filter on the Location column
        OnShown(Of frmClientProperties)(Sub(f)
                                            f.cbeLocation.SelectedItem = "Australia"
                                            f.butSave.PerformClick()
                                        End Sub)

        clients.butProperties.PerformClick()

        ' With Australia chosen and no state picked, the save still goes through and stores an
        ' empty second location.
        Assert.Equal("Australia|", TestDb.Scalar("SELECT clientLocation1 || '|' || clientLocation2 FROM Clients"))
        ' The client's Location no longer matches the user's filter, which is kept, so the grid is
        ' empty and no row takes the focus.
        Assert.Equal(0, clients.gvClients.RowCount)
    End Sub

    <Theory>
    <InlineData(" ", "A client name is required.")>
    <InlineData("BETA", "BETA already exists.")>
    <InlineData("Acme", Nothing)>
    Public Sub Client_properties_refuse_a_blank_name_and_another_clients_name_but_keep_its_own(name As String, message As String)
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta")
        Dim clients As ucCLients = OpenClients()
        XtraMessageBox.LastText = Nothing
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        OnShown(Of frmClientProperties)(Sub(f)
                                            f.txtClient.Text = name
                                            f.butSave.PerformClick()
                                        End Sub)

        clients.butProperties.PerformClick()

        Assert.Equal(message, XtraMessageBox.LastText)
        ' When no message appears, the entered name is saved; for the client's own name this
        ' leaves it unchanged. "BETA" is refused because it matches the other client regardless of
        ' case.
        Assert.Equal(If(message Is Nothing, name, "Acme"), TestDb.Scalar("SELECT clientName FROM Clients WHERE clientID = 1"))
    End Sub

    <Fact>
    Public Sub Notes_grid_shows_only_the_clients_notes_newest_first_and_which_have_a_document()
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta")
        ' Two notes for client 1, a day apart, and one for client 2. Note 1, the older one, gets a
        ' document row below.
        TestDb.Exec("INSERT INTO ClientNotes (clientID, clientDateTime, clientNoteDescription, clientDocDetails) VALUES (1, @p0, 'older', ''), (1, @p1, 'newer', ''), (2, @p1, 'other client', '')", Today.AddDays(-1), Today)
        TestDb.Exec("INSERT INTO ClientDocuments (clientDocNoteID, clientDocDocument) VALUES (1, 'x')")
        Dim clients As ucCLients = OpenClients()
        Dim notes As New List(Of String)
        OnShown(Of frmClientProperties)(Sub(f)
                                            For h = 0 To f.gvNotes.RowCount - 1
                                                notes.Add(f.gvNotes.GetRowCellValue(h, "clientNoteDescription") & "=" & f.gvNotes.GetRowCellValue(h, "clientDocs"))
                                            Next
                                        End Sub)

        clients.butProperties.PerformClick()

        ' Only client 1's notes appear, newest first, and clientDocs is True only for note 1, the
        ' one with a document.
        Assert.Equal({"newer=False", "older=True"}, notes)
    End Sub

    <Fact>
    Public Sub Client_note_is_added_then_viewed_read_only_and_its_details_edited()
        TestDb.Fresh()
        AddClient("Acme")
        Dim clients As ucCLients = OpenClients()
        Dim viewed As String = Nothing
        OnShown(Of frmClientProperties)(
            Sub(p)
                OnShown(Of frmClientNoteAdd)(Sub(n)
                                                 n.txtDescription.Text = "Site visit"
                                                 n.memNotes.Text = "Met IT"
                                                 n.butSave.PerformClick()
                                             End Sub)
                p.butNoteAdd.PerformClick()
                OnShown(Of frmClientNoteAdd)(Sub(n)
                                                 ' Records how the saved note reopens: description,
                                                 ' read-only memo, and Save hidden until Edit is
                                                 ' clicked.
                                                 viewed = n.txtDescription.Text & "|" & n.memNotes.ReadOnly & "|" & n.butSave.Visible
                                                 n.butEdit.PerformClick()
                                                 n.memNotes.Text = "Met IT again"
                                                 n.butSave.PerformClick()
                                             End Sub)
                p.butViewNote.PerformClick()
            End Sub)

        clients.butProperties.PerformClick()

        Assert.Equal("Site visit|True|False", viewed)
        ' One row for client 1, with the same description and the edited details, so the edit
        ' updated the note rather than adding one.
        Assert.Equal("1|Site visit|Met IT again", TestDb.Scalar("SELECT clientID || '|' || clientNoteDescription || '|' || clientDocDetails FROM ClientNotes"))
    End Sub

    <Fact>
    Public Sub Note_document_is_saved_once_per_note_and_the_note_hears_of_it()
        TestDb.Fresh()
        AddClient("Acme")
        TestDb.Exec("INSERT INTO ClientNotes (clientID, clientDateTime, clientNoteDescription, clientDocDetails) VALUES (1, @p0, 'Site visit', '')", Today)
        Dim clients As ucCLients = OpenClients()
        ' Starts as a string so that Assert.Null fails if the handler never reaches the line that
        ' reads the icon.
        Dim icon As Object = "unchanged"
        OnShown(Of frmClientProperties)(
            Sub(p)
                OnShown(Of frmClientNoteAdd)(
                    Sub(n)
                        ' Given a non-null image first, so a null read afterwards shows that the
                        ' save replaced the button's icon.
                        n.butRTF.ImageOptions.SvgImage = New DevExpress.Utils.Svg.SvgImage()
                        OnShown(Of frmClientDocument)(Sub(d)
                                                          d.recClientDocument.Text = "Backup plan"
                                                          ' The first save writes the document. The second,
                                                          ' after the text changes, must update that row, so
                                                          ' exactly one row exists for note 1.
                                                          d.butSaveToDB.PerformClick()
                                                          d.recClientDocument.Text = "Backup plan, reviewed"
                                                          d.butSaveAndClose.PerformClick()
                                                      End Sub)
                        n.butRTF.PerformClick()
                        icon = n.butRTF.ImageOptions.SvgImage
                    End Sub)
                p.butViewNote.PerformClick()
            End Sub)

        clients.butProperties.PerformClick()

        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM ClientDocuments WHERE clientDocNoteID = 1"))
        Assert.Contains("Backup plan, reviewed", CStr(TestDb.Scalar("SELECT clientDocDocument FROM ClientDocuments")))
        ' The saved document swaps the icon for RtfFound, which is missing art (Nothing) here.
        Assert.Null(icon)
    End Sub

    ''' <summary>
    ''' Role, email, mobile and phone are stored as empty strings.
    ''' </summary>
    Private Shared Sub AddContact(clientID As Integer, name As String)
        TestDb.Exec("INSERT INTO Contacts (contactClientID, contactName, contactRole, contactEmail, contactMobile, contactPhone) VALUES (@p0, @p1, '', '', '', '')", clientID, name)
    End Sub

    <Fact>
    Public Sub Contacts_lists_the_clients_contacts_adds_one_and_edits_it()
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta")
        ' Only the second client has a contact, so the list opened for the first, focused client
        ' starts empty.
        AddContact(2, "Kim Lee")
        Dim clients As ucCLients = OpenClients()
        Dim before As Integer = -1
        Dim after As String = Nothing
        OnShown(Of frmContactList)(
            Sub(l)
                before = l.gvContacts.RowCount
                OnShown(Of frmContactAdd)(Sub(a)
                                              a.txtName.Text = "Jane Smith"
                                              a.txtEmail.Text = "jane@acme.example"
                                              a.butSave.PerformClick()
                                          End Sub)
                ' The new contact is saved under client 1 and gets ID 2, after the seeded contact.
                l.butContactAdd.PerformClick()
                OnShown(Of frmContactDetails)(Sub(d)
                                                  d.txtRole.Text = "IT Manager"
                                                  d.butSave.PerformClick()
                                              End Sub)
                ' The double-click opens the details of the list's single row. The list then
                ' reloads with the new role.
                l.gvContacts.PerformDoubleClick()
                after = l.gvContacts.RowCount & "|" & l.gvContacts.GetRowCellValue(0, "contactName") & "|" & l.gvContacts.GetRowCellValue(0, "contactRole")
            End Sub)

        clients.butContacts.PerformClick()

        Assert.Equal(0, before)
        Assert.Equal("1|Jane Smith|IT Manager", after)
        Assert.Equal("1|Jane Smith|IT Manager|jane@acme.example", TestDb.Scalar("SELECT contactClientID || '|' || contactName || '|' || contactRole || '|' || contactEmail FROM Contacts WHERE contactID = 2"))
    End Sub

    <Theory>
    <InlineData(" ", "A contact name is required.", 2)>
    <InlineData(" jane SMITH ", "jane SMITH already exists for this client.", 2)>
    <InlineData("Kim Lee", Nothing, 3)>
    Public Sub Add_contact_refuses_a_blank_name_and_a_name_the_client_has_but_not_one_another_client_has(name As String, message As String, count As Long)
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta")
        ' Names are checked only against the focused first client's contacts. A padded, re-cased
        ' copy of its own contact's name is refused. The second client's contact name is accepted,
        ' which makes 3 contacts.
        AddContact(1, "Jane Smith")
        AddContact(2, "Kim Lee")
        Dim clients As ucCLients = OpenClients()
        XtraMessageBox.LastText = Nothing
        XtraMessageBox.AutoAnswer = Function(text) DialogResult.OK
        OnShown(Of frmContactList)(Sub(l)
                                       OnShown(Of frmContactAdd)(Sub(a)
                                                                     a.txtName.Text = name
                                                                     a.butSave.PerformClick()
                                                                 End Sub)
                                       l.butContactAdd.PerformClick()
                                   End Sub)

        clients.butContacts.PerformClick()

        Assert.Equal(message, XtraMessageBox.LastText)
        Assert.Equal(count, TestDb.Scalar("SELECT COUNT(*) FROM Contacts"))
    End Sub

    <Fact>
    Public Sub Client_cases_lists_the_clients_cases_newest_first_opens_one_and_copies_its_number()
        TestDb.Fresh()
        ' The first client's name holds an apostrophe and an ampersand, yet the case list still
        ' finds its cases.
        AddClient("O'Neil & Co")
        AddClient("Zulu")
        AddContact(1, "Pat")
        AddContact(2, "Kim")
        ' C1 and C3 belong to client 1 and C2 to client 2.
        TestDb.Exec("INSERT INTO Cases VALUES ('C1', 1, 1, 'one', '', '', 2, 1), ('C2', 2, 2, 'two', '', '', 2, 1), ('C3', 1, 1, 'three', '', '', 2, 1)")
        Dim clients As ucCLients = OpenClients()
        Dim cases As String = Nothing, opened As String = Nothing
        OnShown(Of frmClientCases)(
            Sub(f)
                ' Two cases are listed, with C3, the later one inserted, first.
                cases = f.gvCases.RowCount & "|" & f.gvCases.GetRowCellValue(0, "caseNumber")
                ' glbSelectedCase is already set when the properties form appears, so the
                ' double-click opened C3.
                OnShown(Of frmCaseProperties)(Sub(c) opened = modMain.glbSelectedCase)
                f.gvCases.PerformDoubleClick()
                ' The copy button takes the focused case, still C3 after the properties form has
                ' closed.
                f.btnCopyNumber1.PerformClick()
            End Sub)

        clients.butCasesView.PerformClick()

        Assert.Equal("2|C3", cases)
        Assert.Equal("C3", opened)
        Assert.Equal("C3", modMain.glbCopiedCase)
    End Sub

    <Fact>
    Public Sub Client_tasks_lists_only_the_clients_tasks_newest_first()
        TestDb.Fresh()
        AddClient("O'Neil & Co")
        ' Tasks are linked to a client by the name text, not by ID. Two of the three carry the
        ' first client's name, one Open and one Closed, and all share the same dates.
        TestDb.Exec("INSERT INTO Tasks (taskClient, taskDescription, taskStatus, taskDateDue, taskDateAdded) VALUES (@p0, 'first', 'Open', @p1, @p1), ('Zulu', 'other', 'Open', @p1, @p1), (@p0, 'second', 'Closed', @p1, @p1)", "O'Neil & Co", Today.AddDays(5))
        Dim clients As ucCLients = OpenClients()
        Dim tasks As String = Nothing
        OnShown(Of frmClientTasks)(Sub(f) tasks = f.gvTasks.RowCount & "|" & f.gvTasks.GetRowCellValue(0, "taskDescription"))

        clients.butTasksView.PerformClick()

        ' The Closed task is listed too. With equal dates, the later-added task comes first.
        Assert.Equal("2|second", tasks)
    End Sub

    <Fact>
    Public Sub All_contacts_picks_a_contact_and_its_client_is_focused()
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta")
        AddClient("Gamma")
        AddContact(1, "Jane Smith")
        AddContact(3, "Kim Lee")
        Dim clients As ucCLients = OpenClients()
        OnShown(Of frmContactsAll)(Sub(f)
                                       ' Typing in the find box narrows the list to the third
                                       ' client's contact, which the double-click then picks.
                                       f.gcContacts.FindBox.Text = "kim"
                                       f.gvContacts.PerformDoubleClick()
                                   End Sub)

        clients.butContactList.PerformClick()

        ' The main grid focuses the picked contact's client, and the title follows it.
        Assert.Equal("Gamma", Focused(clients.gvClients, "clientName"))
        Assert.Equal("Manage Me - Clients - Gamma", Title())
    End Sub

    <Fact>
    Public Sub Picking_a_contact_whose_client_a_column_filter_hides_leaves_the_focus_as_it_is()
        TestDb.Fresh()
        AddClient("Acme")
        AddClient("Beta", "Australia", "Victoria")
        AddContact(2, "Kim Lee")
        Dim clients As ucCLients = OpenClients()
        ' Hides the second client, which is in Australia.
        clients.gvClients.ActiveFilterString = "[Location] = 'New Zealand'"
        OnShown(Of frmContactsAll)(Sub(f) f.gvContacts.PerformDoubleClick())

        clients.butContactList.PerformClick()

        ' The only contact belongs to the hidden client, so the focus stays on the first client.
        Assert.Equal("Acme", Focused(clients.gvClients, "clientName"))
    End Sub

    <Theory>
    <InlineData("samoa", "Beta Traders")>
    <InlineData("south wales", "Acme Holdings,South Seas Trading")>
    <InlineData("""south wales""", "Acme Holdings")>
    <InlineData("+south fiji", "South Seas Trading")>
    <InlineData("-samoa", "Acme Holdings,South Seas Trading")>
    <InlineData("Client:south", "South Seas Trading")>
    Public Sub Find_panel_in_the_client_list_takes_keywords_phrases_plus_minus_and_columns(find As String, names As String)
        TestDb.Fresh()
        ' The locations give the find panel words beyond the names: New South Wales, Samoa and
        ' Fiji.
        AddClient("Acme Holdings", "Australia", "New South Wales")
        AddClient("Beta Traders", "Other", "Samoa")
        AddClient("South Seas Trading", "Other", "Fiji")
        Dim clients As ucCLients = OpenClients()

        ' DoEvents lets the find text take effect before the rows are read.
        clients.gcClients.FindBox.Text = find
        Application.DoEvents()

        ' "samoa" matches a location only. "south wales" keeps rows with either word. The quoted
        ' phrase keeps only the New South Wales row. The plus form keeps only the row with south
        ' in its name. "-samoa" drops the Samoa row. "Client:south" searches the Client column
        ' alone.
        Assert.Equal(names, String.Join(",", Enumerable.Range(0, clients.gvClients.RowCount).Select(Function(h) clients.gvClients.GetRowCellValue(h, "clientName"))))
        ' The row-count box follows the filtered count, not the total number of clients.
        Assert.Equal(clients.gvClients.RowCount, clients.beiRows.EditValue)
    End Sub

End Class

' A form for entering a new case. On load it refills the case, client, contact, status and
' priority datasets plus a joined cases query, then fills the client, status and priority combo
' boxes from them. Picking a client stores that client's ID and name in globals and lists only
' that client's contacts; the save path later reads those globals. Saving checks required fields,
' rejects a case number that already exists, builds a Cases row by turning the selected names into
' IDs, inserts it and refetches both case datasets. The outcome reaches the opener through
' ReturnValue, whose setter raises CustDataEvent with "Save" or "Cancel".
Imports System.Data.SqlClient

Public Class frmCaseAdd

    Public caseDataAdapter As New SqlDataAdapter
    Public clientDataAdapter As New SqlDataAdapter
    Public contactDataAdapter As New SqlDataAdapter
    Public statusDataAdapter As New SqlDataAdapter
    Public priorityDataAdapter As New SqlDataAdapter
    Public casesFullDataAdapter As New SqlDataAdapter

    ''' <summary>
    ''' Reset to True at the start of each save and set False by any failed check, so only a save
    ''' that passes every check reports "Save" and closes the form.
    ''' </summary>
    Public isSuccessful As Boolean = True

    ''' <summary>
    ''' Carries the string this form reports to whoever handles CustDataEvent.
    ''' </summary>
    Public Class CustDataEventArgs
        Inherits EventArgs

        Public Sub New(MyValue As String)
            Me.MyValue = MyValue
        End Sub

        Public Property MyValue() As String

    End Class
    Public Event CustDataEvent As CustDataDelegate

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    Private _ReturnValue As String
    ''' <summary>
    ''' The setter raises CustDataEvent before storing the value, and only when it differs from the
    ''' stored one. Setting "Cancel" twice raises the event once. An unset value compares equal to
    ''' "", so the first "Save" or "Cancel" always fires.
    ''' </summary>
    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal Value As String)

            'Check if changed.
            If Value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(Value))
            End If
            'Set value
            _ReturnValue = Value
        End Set
    End Property

    ''' <summary>
    ''' The datasets are filled before subFillCombos runs because the combo lists are read from
    ''' them. Each adapter keeps its SelectCommand, so later Fill calls in subAddCase reuse the same
    ''' query. The connection is never opened here; Fill opens a closed connection and closes it
    ''' again.
    ''' </summary>
    Private Sub frmCaseAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.txtCaseNumber.Text = ""
        Me.cbeClient.Properties.Items.Clear()
        Me.cbeClient.SelectedIndex = 0
        Me.txtDescription.Text = ""
        Me.memDetails.Text = ""
        Me.txtEmail.Text = ""
        Me.cbeContact.Properties.Items.Clear()
        Me.cbeContact.SelectedIndex = 0
        Me.cbePriority.SelectedText = ""
        Me.cbeStatus.SelectedText = ""

        Dim connection As New SqlConnection(connectionString)

        'CASES
        'Get the data from the Cases Table
        dsCases.Clear()
        ' subAddCase builds its insert command from this select of every column, so the adapter
        ' must keep this command.
        caseDataAdapter.SelectCommand =
            New SqlCommand("SELECT * FROM Cases", connection)
        'Use data adapter to fill the dsCases Dataset
        caseDataAdapter.Fill(dsCases, "Cases")

        'CLIENTS
        'Get the data from the Clients Table
        dsClients.Clear()
        clientDataAdapter.SelectCommand =
            New SqlCommand("SELECT * FROM Clients", connection)
        'Use data adapter to fill the dsClients Dataset
        clientDataAdapter.Fill(dsClients, "Clients")

        'CONTACTS
        'Get the data from the Contacts Table
        dsContacts.Clear()
        contactDataAdapter.SelectCommand =
            New SqlCommand("SELECT * FROM Contacts", connection)
        'Use data adapter to fill the dsContacts Dataset
        contactDataAdapter.Fill(dsContacts, "Contacts")

        'STATUS
        'Get the data from the StatusColour Table
        dsStatus.Clear()
        statusDataAdapter.SelectCommand =
            New SqlCommand("SELECT * FROM StatusColour", connection)
        'Use data adapter to fill the dsStatus Dataset
        statusDataAdapter.Fill(dsStatus, "Status")

        'PRIORITY
        'Get the data from the LabelColour Table
        dsPriority.Clear()
        priorityDataAdapter.SelectCommand =
            New SqlCommand("SELECT * FROM LabelColour", connection)
        'Use data adapter to fill the dsPriority Dataset
        priorityDataAdapter.Fill(dsPriority, "Priority")

        'CASES FULL - This query is executed to update the gridview in main form
        dsCasesFull.Clear()
        ' The WHERE clause acts as an inner join, so a case with no matching client, contact,
        ' status or priority row is left out of CasesFull.
        casesFullDataAdapter.SelectCommand =
            New SqlCommand("select caseNumber, clientName, contactName, caseDescription, lbLabelDescription, stLabelDescription from Cases, Clients, Contacts, LabelColour, StatusColour Where [caseClientID] = [clientID] and [contactID] = [caseClientContact] and [caseStatus] = [stLabelID] and [casePriority] = [lbLabelID]", connection)
        'Use data adapter to fill the dsCasesFull Dataset
        casesFullDataAdapter.Fill(dsCasesFull, "CasesFull")

        subFillCombos()

    End Sub
    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        'Close without saving.
        Me.ReturnValue = "Cancel"
        Me.Close()
    End Sub
    ''' <summary>
    ''' The contact form is shown modally, and its CustDataEvent is routed to evtFromFrmContactAdd
    ''' while it is open.
    ''' </summary>
    Private Sub butContactNew_Click(sender As Object, e As EventArgs) Handles butContactNew.Click
        Dim frmAdd As New frmContactAdd
        AddHandler frmAdd.CustDataEvent, AddressOf evtFromFrmContactAdd
        frmAdd.ShowDialog()

    End Sub
    ''' <summary>
    ''' Only "Yes" rebuilds the list; any other value leaves the contact combo as it was. The list
    ''' shows the contacts in dsContacts whose contactClientID matches glbSelectedClientID at the
    ''' moment the event fires, and then selects glbSelectedContact.
    ''' </summary>
    Private Sub evtFromFrmContactAdd(ByVal sender As Object, ByVal e As frmContactAdd.CustDataEventArgs)

        If e.MyValue = "Yes" Then

            'Populate cbeContact
            'Clear the contact combobox
            Me.cbeContact.Properties.Items.Clear()

            For Each currentRow As DataRow In dsContacts.Tables(0).Rows

                If CInt(currentRow("contactClientID").ToString) = glbSelectedClientID Then
                    Me.cbeContact.Properties.Items.Add(currentRow("contactName").ToString)
                End If

            Next

            Me.cbeContact.SelectedItem = glbSelectedContact

        End If
    End Sub

    Private Sub butClientAdd_Click(sender As Object, e As EventArgs) Handles butClientAdd.Click
        Dim frmAdd As New frmClientsAdd
        AddHandler frmAdd.CustDataEvent, AddressOf evtFromFrmClientsAdd
        frmAdd.ShowDialog()

    End Sub

    ''' <summary>
    ''' Works like evtFromFrmContactAdd but lists every client with no filter, then selects
    ''' glbSelectedClient.
    ''' </summary>
    Private Sub evtFromFrmClientsAdd(ByVal sender As Object, ByVal e As frmClientsAdd.CustDataEventArgs)

        If e.MyValue = "Yes" Then

            'Populate cbeClient
            'Clear the client combobox
            Me.cbeClient.Properties.Items.Clear()

            For Each currentRow As DataRow In dsClients.Tables(0).Rows

                Me.cbeClient.Properties.Items.Add(currentRow("clientName").ToString)

            Next

            Me.cbeClient.SelectedItem = glbSelectedClient

        End If

    End Sub
    ''' <summary>
    ''' Contacts depend on the client, so choosing a client unlocks the contact controls and
    ''' rebuilds the contact list.
    ''' </summary>
    Private Sub cbeClient_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeClient.SelectedIndexChanged

        Me.cbeContact.Enabled = True
        Me.butContactNew.Enabled = True

        'Populate cbeContact
        subFillContactCombo()

    End Sub
    ''' <summary>
    ''' Finds the client row whose name equals the selected text and stores its ID and name in the
    ''' globals. If several rows share a name, the last one wins; if none match, the globals keep
    ''' their earlier values. For example, with clients A (ID 1) and B (ID 2), picking B sets
    ''' glbSelectedClientID to 2 and lists only contacts whose contactClientID is 2.
    ''' </summary>
    Public Sub subFillContactCombo()

        'Clear the contact combobox
        Me.cbeContact.Properties.Items.Clear()
        Me.cbeContact.Properties.Items.Add("")
        Me.cbeContact.SelectedIndex = 0

        'Clear the contact combobox
        Me.cbeContact.Properties.Items.Clear()
        Dim ClientsDataRow As DataRow

        For Each ClientsDataRow In dsClients.Tables(0).Rows

            If ClientsDataRow("clientName").ToString = Me.cbeClient.SelectedItem.ToString Then

                glbSelectedClientID = CInt(ClientsDataRow("clientID").ToString)
                glbSelectedClient = ClientsDataRow("clientName").ToString

            End If

        Next

        For Each ClientsDataRow In dsContacts.Tables(0).Rows

            If CInt(ClientsDataRow("contactClientID").ToString) = glbSelectedClientID Then
                Me.cbeContact.Properties.Items.Add(ClientsDataRow("contactName").ToString)
            End If

        Next

    End Sub
    ''' <summary>
    ''' Each list follows the row order of its table. Index 3 then selects the fourth status and the
    ''' fourth priority entry as defaults.
    ''' </summary>
    Private Sub subFillCombos()

        Dim currentDataRow As DataRow

        Me.cbePriority.Properties.Items.Clear()
        Me.cbeStatus.Properties.Items.Clear()
        Me.cbeClient.Properties.Items.Clear()

        For Each currentDataRow In dsClients.Tables(0).Rows
            Me.cbeClient.Properties.Items.Add(currentDataRow("clientName").ToString)
        Next

        For Each currentDataRow In dsStatus.Tables(0).Rows
            Me.cbeStatus.Properties.Items.Add(currentDataRow("stLabelDescription").ToString)
        Next

        For Each currentDataRow In dsPriority.Tables(0).Rows
            Me.cbePriority.Properties.Items.Add(currentDataRow("lbLabelDescription").ToString)
        Next

        Me.cbeStatus.SelectedIndex = 3
        Me.cbePriority.SelectedIndex = 3

    End Sub
    ''' <summary>
    ''' Checks run in field order, and the first empty field shows a message, takes focus and ends
    ''' the save. The duplicate check runs only after all four fields pass.
    ''' </summary>
    Private Sub subAddCase()

        isSuccessful = True

        If Me.txtCaseNumber.Text.Trim = "" Then
            'Case number is blank so stop  
            DevExpress.XtraEditors.XtraMessageBox.Show("A case number is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Me.txtCaseNumber.Focus()
            Exit Sub
        End If
        If Convert.ToString(Me.cbeClient.EditValue).Trim = "" Then
            'Client is blank so stop  
            DevExpress.XtraEditors.XtraMessageBox.Show("A client is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Me.cbeClient.Focus()
            Exit Sub
        End If

        If Convert.ToString(Me.cbeContact.EditValue).Trim = "" Then
            'Contact is blank so stop  
            DevExpress.XtraEditors.XtraMessageBox.Show("A contact is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Me.cbeContact.Focus()
            Exit Sub
        End If

        If Me.txtDescription.Text.Trim = "" Then
            'Description is blank so stop  
            DevExpress.XtraEditors.XtraMessageBox.Show("A case description is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Me.txtDescription.Focus()
            Exit Sub
        End If

        'Check case exists
        'Check Cases.
        Dim currentDataRow As DataRow

        For Each currentDataRow In dsCases.Tables(0).Rows
            ' The comparison ignores case and surrounding spaces, so " ab1 " counts as a duplicate
            ' of "AB1".
            If currentDataRow("caseNumber").ToString.ToLower.Trim = (Me.txtCaseNumber.Text).ToLower.Trim Then
                DevExpress.XtraEditors.XtraMessageBox.Show((Me.txtCaseNumber.Text).Trim + " already exists.", "Duplicate", MessageBoxButtons.OK)
                isSuccessful = False
                Exit Sub
            End If
        Next

        Dim myDataRow As DataRow
        myDataRow = dsCases.Tables(0).NewRow

        myDataRow("caseNumber") = Me.txtCaseNumber.Text.Trim

        ' The client ID comes from the global set when the client was chosen, not from the combo
        ' text.
        myDataRow("caseClientID") = glbSelectedClientID

        'Get contactID / finding the Selected Contact in the Contacts table and getting the contactID for it.
        For Each currentDataRow In dsContacts.Tables(0).Rows
            ' Contacts are matched on both name and client ID because the same name can appear
            ' under different clients. If no row matches, caseClientContact stays unset.
            If currentDataRow("contactName").ToString = Me.cbeContact.SelectedItem.ToString Then
                If CInt(currentDataRow("contactClientID").ToString) = glbSelectedClientID Then
                    myDataRow("caseClientContact") = CInt(currentDataRow("contactID").ToString)
                End If
            End If
        Next

        'get lbLabelID
        For Each currentDataRow In dsLabelColour.Tables(0).Rows
            ' Priority and status IDs are looked up by their description text in dsLabelColour and
            ' dsStatusColour.
            If currentDataRow("lbLabelDescription").ToString = Me.cbePriority.SelectedItem.ToString Then
                myDataRow("casePriority") = CInt(currentDataRow("lbLabelID").ToString)
            End If
        Next

        'get stLabelID
        For Each currentDataRow In dsStatusColour.Tables(0).Rows
            If currentDataRow("stLabelDescription").ToString = Me.cbeStatus.SelectedItem.ToString Then
                myDataRow("caseStatus") = CInt(currentDataRow("stLabelID").ToString)
            End If
        Next

        myDataRow("caseDescription") = Me.txtDescription.Text.Trim
        myDataRow("caseDetails") = Me.memDetails.Text.Trim
        myDataRow("caseEmail") = Me.txtEmail.Text.Trim

        'Add record row
        'Add a new row to the Cases Table in the Dataset
        dsCases.Tables(0).Rows.Add(myDataRow)

        'Add a New Row builder
        Dim cmdAddNew As New SqlCommandBuilder(caseDataAdapter)
        'Update the data adapter
        caseDataAdapter.Update(dsCases, "Cases")

        ' The refetch replaces the local rows with what the database now holds, including the new
        ' case, and dsCasesFull is refilled so the joined view includes it too.
        dsCases.Clear()
        caseDataAdapter.Fill(dsCases, "Cases")

        dsCasesFull.Clear()
        casesFullDataAdapter.Fill(dsCasesFull, "CasesFull")

        ' Every failed check exits early, so reaching this point with isSuccessful True means the
        ' insert ran.
        If isSuccessful = True Then
            ' Fire the event to pass data back
            Me.ReturnValue = "Save"
            Me.Close()
        End If


    End Sub
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        subAddCase()

    End Sub
    ''' <summary>
    ''' The client controls stay locked until a case number is typed. Length counts spaces, so "  "
    ''' unlocks them even though the save still rejects a number that is blank after trimming.
    ''' </summary>
    Private Sub txtCaseNumber_EditValueChanged(sender As Object, e As EventArgs) Handles txtCaseNumber.EditValueChanged

        If Me.txtCaseNumber.Text.Length > 0 Then
            Me.cbeClient.Enabled = True
            Me.butClientAdd.Enabled = True
        Else
            Me.cbeClient.Enabled = False
            Me.butClientAdd.Enabled = False
        End If

    End Sub

End Class

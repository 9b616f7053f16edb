Public Class frmContactList

    Public contactsDataAdapter As New SqlClient.SqlDataAdapter

    Private Sub frmContactList_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' glbSelectedClient and glbSelectedClientID must be set before this form loads.
        txtClientName.Text = glbSelectedClient

        'Empty the dataset so it can be refilled with the updated data
        dsContacts.Clear()

        Dim sqlConn As New SqlClient.SqlConnection(connectionString)
        ' Every client's contacts are loaded here; the grid filter set below limits the view to
        ' the selected client.
        contactsDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM Contacts", sqlConn)
        contactsDataAdapter.Fill(dsContacts, "Contacts")

        gcContacts.ForceInitialize()

        'Bind the contacts datatable to the gridcontrol 
        gcContacts.DataSource = dsContacts.Tables(0)

        'Add an initial sort order by contact name (ascending)
        gvContacts.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() _
                                               {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colContactName,
                                                    DevExpress.Data.ColumnSortOrder.Ascending)})

        'Apply a filter to only show contacts for the selected client
        gvContacts.ActiveFilterString = "[contactClientID] = " & glbSelectedClientID

    End Sub

    Private Sub butContactAdd_Click(sender As Object, e As EventArgs) Handles butContactAdd.Click
        'Open the form to add a contact to the client
        frmContactAdd.ShowDialog()

    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub butView_Click(sender As Object, e As EventArgs) Handles butView.Click
        subViewContact()
    End Sub

    Private Sub gvContacts_DoubleClick(sender As Object, e As EventArgs) Handles gvContacts.DoubleClick
        subViewContact()
    End Sub

    Private Sub subViewContact()

        ' RowCount counts only rows passing the client filter, so nothing opens when the client
        ' has no contacts.
        If gvContacts.RowCount > 0 Then

            'Make the selected contactID a global variable so it can be accessed by the Edit form
            glbSelectedContactID = gvContacts.GetRowCellValue(gvContacts.FocusedRowHandle, "contactID")

            'View the contact details - if required, they can be edited here
            Dim dlgEditContact = New frmContactDetails
            ' The list reloads only when the details form raises CustDataEvent.
            AddHandler dlgEditContact.CustDataEvent, AddressOf Me.evtFromFrmContactDetailsEdit
            dlgEditContact.ShowDialog()

        End If

    End Sub

    Private Sub evtFromFrmContactDetailsEdit(ByVal sender As Object, ByVal e As frmContactDetails.CustDataEventArgs)
        'The contact has been edited via the contact details form.
        'Clear the dataset and re-fill it from the database
        dsContacts.Clear()
        ' This reuses the SelectCommand set on load, so it only works once the form has loaded.
        ' Fill opens and closes the connection itself.
        contactsDataAdapter.Fill(dsContacts, "Contacts")
        gvContacts.MoveFirst()

    End Sub


End Class

' A dialog that adds one contact to the client held in glbSelectedClient and glbSelectedClientID.
' Load fills dsContacts with every Contacts row through the shared adapter. Save checks the name
' against those rows, appends a new row, writes it to the database and reloads. On success it sets
' RefreshGrid to "Yes", which raises CustDataEvent for any listener before the form closes.
Imports DevExpress.XtraEditors

Public Class frmContactAdd
    ''' <summary>
    ''' Carries the new RefreshGrid value to CustDataEvent handlers.
    ''' </summary>
    Public Class CustDataEventArgs
        Inherits EventArgs
        Public Sub New(ByVal MyValue As String)
            Me._MyValue = MyValue
        End Sub
        Private _MyValue As String

        Public Property MyValue() As String
            Get
                Return Me._MyValue
            End Get
            Set(ByVal value As String)
                Me._MyValue = value
            End Set
        End Property
    End Class
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate

    Public Property RefreshGrid() As String
        Get
            Return Me._RefreshGrid
        End Get
        Set(ByVal value As String)
            ' The event fires only when the value changes, so setting "Yes" twice in a row raises
            ' it once.
            If Not value = _RefreshGrid Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _RefreshGrid = value
        End Set
    End Property
    Private _RefreshGrid As String

    Private isSuccessful As Boolean = True
    ''' <summary>
    ''' Shared by Load, which sets its SelectCommand, and subAddContact, which relies on that
    ''' command for Update.
    ''' </summary>
    Public contactsDataAdapter As New SqlClient.SqlDataAdapter


    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butCancel.Click
        Close()
    End Sub

    Private Sub frmContactAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtClient.Text = glbSelectedClient
        txtName.Text = ""
        txtRole.Text = ""
        txtEmail.Text = ""
        txtMobile.Text = ""
        txtPhone.Text = ""

        dsContacts.Clear()
        Dim SQLConnection As New SqlClient.SqlConnection(connectionString)
        contactsDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM Contacts", SQLConnection)
        ' The connection is closed here, so Fill opens it and closes it again after loading.
        contactsDataAdapter.Fill(dsContacts, "Contacts")
    End Sub

    Private Sub subAddContact()
        isSuccessful = True
        ' A name made only of spaces trims to empty and is rejected.
        If txtName.Text.Trim = "" Then
            XtraMessageBox.Show("A contact name is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Exit Sub
        Else
            Dim row As DataRow
            For Each row In dsContacts.Tables(0).Rows
                ' Both sides are trimmed and lowercased, so " Ann " matches "ann". The same name
                ' under another client ID is still allowed.
                If row("contactName").ToString.ToLower.Trim = txtName.Text.ToLower.Trim Then
                    If CInt(row("contactClientID").ToString) = glbSelectedClientID Then
                        XtraMessageBox.Show(txtName.Text.Trim & " already exists for this client.", "Duplicate", MessageBoxButtons.OK)
                        isSuccessful = False
                        Exit Sub
                    End If
                End If
            Next

            Dim row1 As DataRow = dsContacts.Tables(0).NewRow
            row1.Item("contactID") = 0  'New contact, so always 0
            row1.Item("contactClientID") = glbSelectedClientID
            row1.Item("contactName") = txtName.Text.Trim
            row1.Item("contactRole") = txtRole.Text.Trim
            row1.Item("contactEmail") = txtEmail.Text.Trim
            row1.Item("contactMobile") = txtMobile.Text.Trim
            row1.Item("contactPhone") = txtPhone.Text.Trim
            dsContacts.Tables(0).Rows.Add(row1)

            glbSelectedContact = txtName.Text.Trim

            ' The builder creates the INSERT that Update needs from the adapter's SELECT, so it
            ' must exist before Update runs.
            Dim cbContacts As New SqlClient.SqlCommandBuilder(contactsDataAdapter)

            contactsDataAdapter.Update(dsContacts, "Contacts")
            ' Clearing and refilling makes dsContacts match the database after the insert.
            dsContacts.Clear()
            contactsDataAdapter.Fill(dsContacts, "Contacts")

            If isSuccessful Then
                RefreshGrid = "Yes"
                Close()
            End If
        End If
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        subAddContact()
    End Sub


End Class

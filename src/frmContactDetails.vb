' Shows one contact in editable text boxes and saves the edits back to the Contacts table. Load
' fills the shared dataset with every Contacts row through contactsDataAdapter and copies out the
' row whose contactID equals glbSelectedContactID. Save writes the boxes into that same row,
' updates the database, refills the dataset, then sets RefreshGrid to raise CustDataEvent before
' closing. Save relies on Load having set the adapter's select command and filled the dataset.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Public Class frmContactDetails

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate
    Private _RefreshGrid As String
    Public Property RefreshGrid() As String
        Get
            Return _RefreshGrid
        End Get
        Set(value As String)
            ' The event fires only when the value changes, so setting the same text twice raises
            ' it once.
            If value <> _RefreshGrid Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _RefreshGrid = value
        End Set
    End Property

    Public Class CustDataEventArgs
        Inherits System.EventArgs
        Public Sub New(MyValue As String)
            _MyValue = MyValue
        End Sub
        Private _MyValue As String

        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal Value As String)
                _MyValue = Value
            End Set
        End Property

    End Class

    Dim isSuccessful As Boolean = True

    Public contactsDataAdapter As New SqlClient.SqlDataAdapter

    Private Sub frmContactDetails_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtClient.Text = glbSelectedClient
        txtName.Text = ""
        txtRole.Text = ""
        txtEmail.Text = ""
        txtMobile.Text = ""
        txtPhone.Text = ""

        Dim drowContacts As DataRow
        Dim cnContacts As New SqlConnection(connectionString)
        contactsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Contacts", cnContacts)
        dsContacts.Clear()
        contactsDataAdapter.Fill(dsContacts, "Contacts")
        For Each drowContacts In dsContacts.Tables(0).Rows
            ' CInt throws if an ID is not numeric. If no row matches, the boxes stay blank; if
            ' several match, the last one wins.
            If CInt(drowContacts("contactID").ToString.Trim) = glbSelectedContactID Then
                txtName.Text = drowContacts("contactName").ToString.Trim
                txtRole.Text = drowContacts("contactRole").ToString.Trim
                txtEmail.Text = drowContacts("contactEmail").ToString.Trim
                txtMobile.Text = drowContacts("contactMobile").ToString.Trim
                txtPhone.Text = drowContacts("contactPhone").ToString.Trim
            End If
        Next
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub butCopyEmail_Click(sender As Object, e As EventArgs) Handles butCopyEmail.Click
        My.Computer.Clipboard.SetText(txtEmail.Text)
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim drowContacts As DataRow
        For Each drowContacts In dsContacts.Tables(0).Rows
            If CInt(drowContacts("contactID").ToString.Trim) = glbSelectedContactID Then
                drowContacts("contactName") = txtName.Text
                drowContacts("contactRole") = txtRole.Text
                drowContacts("contactEmail") = txtEmail.Text
                drowContacts("contactMobile") = txtMobile.Text
                drowContacts("contactPhone") = txtPhone.Text
            End If
        Next
        ' The builder derives the UPDATE from the adapter's SELECT, which needs a primary key or
        ' unique column in the table.
        Dim subCommandsBuilder As New SqlClient.SqlCommandBuilder(contactsDataAdapter)
        contactsDataAdapter.Update(dsContacts, "Contacts")

        ' Clearing first stops Fill from appending duplicate rows.
        dsContacts.Clear()
        contactsDataAdapter.Fill(dsContacts, "Contacts")

        ' The field starts as Nothing, so the first "Save" differs and notifies listeners.
        RefreshGrid = "Save"
        Me.Close()
    End Sub
End Class

' Loads every contact joined to its client's name into a grid when the form opens, and lets the
' user pick one with the Select button or a double-click. Picking stores the focused row's client
' ID in ReturnValue and closes the form. Close stores "Nothing" instead. Any change to ReturnValue
' raises CustDataEvent, so callers should subscribe before showing the form.
Imports System.Data.SqlClient

Public Class frmContactsAll
    Public contactDataAdapter As New SqlDataAdapter

    ' Class object
    ' This has to be put outside any Subs/Functions. ie at the start
    Public Class CustDataEventArgs : Inherits System.EventArgs
        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal value As String)
                _MyValue = value
            End Set
        End Property
        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub
    End Class

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    ' Events
    Public Event CustDataEvent As CustDataDelegate
    Private _ReturnValue As String
    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal value As String)
            ' The event is raised before the field is updated, so a handler that reads ReturnValue
            ' still sees the old value. Setting the same value again raises nothing.
            If value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _ReturnValue = value
        End Set
    End Property

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        ' This is the literal text "Nothing", not a null reference, so subscribers receive it as
        ' an ordinary string.
        ReturnValue = "Nothing"
        Me.Close()
    End Sub

    Private Sub frmContactsAll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim contactDataSet = New DataSet
        Dim contactConnection = New SqlConnection(connectionString)

        contactDataSet.Clear()
        contactDataAdapter.SelectCommand = New SqlCommand("select a.contactName, a.contactRole, a.contactClientID, b.clientName from Contacts a, Clients b where a.contactClientID = b.clientID order by a.contactName asc", contactConnection)
        ' The grid binds to Tables(0), so the "Tasks" name plays no part in what is shown.
        contactDataAdapter.Fill(contactDataSet, "Tasks")
        gcContacts.DataSource = contactDataSet.Tables(0)

    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        subReturnClientID()
    End Sub

    Private Sub gvContacts_DoubleClick(sender As Object, e As EventArgs) Handles gvContacts.DoubleClick
        subReturnClientID()
    End Sub

    Public Sub subReturnClientID()
        ' This reads the client ID, not the contact's name, from the focused row, so several
        ' contacts of one client return the same value.
        ReturnValue = CStr(gvContacts.GetRowCellValue(gvContacts.FocusedRowHandle, "contactClientID"))

        Me.Close()
    End Sub
End Class

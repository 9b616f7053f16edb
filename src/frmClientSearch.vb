' Lets the user find a client by name and hands the chosen client's ID to whoever handles
' CustDataEvent. On load, every client row is cached in dsClients and the grid is bound to an
' emptied dsClientSearch table. Each search refills that table from the cache with
' case-insensitive substring matches, so the database is not queried again. Choosing a row by
' button or double-click sets ReturnID, which raises the event, and then closes the form.
Imports System.Data.SqlClient
Imports System.Data
Imports DevExpress

Public Class frmClientSearch
    Public clientsDataAdapter As SqlDataAdapter = New SqlDataAdapter
    Public clientSearchDataAdapter As SqlDataAdapter = New SqlDataAdapter

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate

    Public Class CustDataEventArgs
        Inherits System.EventArgs
        ' Properties

        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal Value As String)
                _MyValue = Value
            End Set
        End Property

        ' Constructor
        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub
    End Class

    Private _ReturnID As String
    Public Property ReturnID As String
        Get
            Return _ReturnID
        End Get
        Set(ByVal value As String)
            ' The event fires before the new value is stored, and only when the value differs, so
            ' choosing the same client twice on one instance raises it once.
            If value <> _ReturnID Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _ReturnID = value
        End Set
    End Property

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    Private Sub frmClientSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtSearchString.Text = ""

        dsClientSearch.Clear()
        dsClients.Clear()

        Dim sqlConnection1 As New SqlClient.SqlConnection(connectionString)

        clientsDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT * FROM Clients", sqlConnection1)
        clientsDataAdapter.Fill(dsClients, "Clients")

        clientSearchDataAdapter.SelectCommand = New SqlClient.SqlCommand("SELECT clientID, clientName FROM Clients", sqlConnection1)
        clientSearchDataAdapter.Fill(dsClientSearch, "ClientSearch")

        ' The fill gives the ClientSearch table its clientID and clientName columns. Clearing it
        ' afterwards leaves the grid empty until a search but keeps the schema that NewRow in
        ' butSearch_Click depends on.
        gcClients.DataSource = dsClientSearch.Tables(0)
        dsClientSearch.Clear()

        txtSearchString.Focus()

    End Sub

    Private Sub butSearch_Click(sender As Object, e As EventArgs) Handles butSearch.Click

        Dim sourceDataRow As DataRow
        Dim searchString As String = txtSearchString.Text.Trim.ToLower

        dsClientSearch.Clear()

        ' A blank or whitespace-only search leaves the grid empty instead of listing every client.
        ' For example, "  SMI " becomes "smi" and matches "Smith Ltd".
        If searchString.Length > 0 Then
            For Each sourceDataRow In dsClients.Tables(0).Rows
                If sourceDataRow.Item("clientName").ToString.ToLower.Contains(searchString) Then
                    Dim dr As DataRow = dsClientSearch.Tables(0).NewRow
                    dr.Item("clientID") = CInt(sourceDataRow.Item("clientID").ToString)
                    dr.Item("clientName") = sourceDataRow.Item("clientName").ToString
                    dsClientSearch.Tables(0).Rows.Add(dr)
                End If
            Next
        End If

        ' With results, Enter triggers Select; typing again switches Enter back to Search.
        If gvClients.RowCount > 0 Then Me.AcceptButton = butSelect


    End Sub

    Private Sub subReturnID()
        ' With an empty grid nothing is returned and the form stays open.
        If gvClients.RowCount > 0 Then
            ReturnID = CStr(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"))
            Me.Close()
        End If
    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        subReturnID()
    End Sub

    Private Sub gvClients_DoubleClick(sender As Object, e As EventArgs) Handles gvClients.DoubleClick
        subReturnID()
    End Sub

    Private Sub txtSearchString_EditValueChanged(sender As Object, e As EventArgs) Handles txtSearchString.EditValueChanged
        Me.AcceptButton = butSearch
    End Sub
End Class

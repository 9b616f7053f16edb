' A form for adding a client: it takes a name, a location, an optional second location and a
' checkbox flag, and checks the name against the rows in dsClients. It then inserts a new row into
' the Clients table through clientsDataAdapter. Save runs subClientAdd and closes the form only
' when that succeeds. Save and Cancel both set RefreshCombo, whose setter raises CustDataEvent so
' a listener learns whether the form ended with "Yes" or "Cancel". After a save, dsClients is
' refilled and glbSelectedClient and glbSelectedClientID point at the new client.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmClientsAdd
    Public Class CustDataEventArgs
        Inherits EventArgs
        Public Property MyValue() As [String]
            Get
                Return m_MyValue
            End Get
            Set(ByVal value As [String])
                m_MyValue = value
            End Set
        End Property
        Private m_MyValue As [String]
        ' Constructor.
        Public Sub New(ByVal MyValue As [String])
            Me.m_MyValue = MyValue
        End Sub
    End Class 'CustDataEventArgs
    Public Event CustDataEvent As CustDataDelegate
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Private _RefreshCombo As String
    Public Property RefreshCombo() As String
        Get
            Return _RefreshCombo
        End Get
        Set(ByVal value As String)
            ' The event fires only when the value changes. The field is assigned after RaiseEvent,
            ' so a handler that reads RefreshCombo still sees the previous value.
            If value <> _RefreshCombo Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _RefreshCombo = value
        End Set
    End Property
    Public clientsDataAdapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Carries the outcome of subClientAdd to butSave_Click; each attempt resets it to True.
    ''' </summary>
    Dim isSuccessful As Boolean = True

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        RefreshCombo = "Cancel"
        Me.Close()

    End Sub

    Private Sub frmClientsAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cbAMS.Checked = False
        txtClient.Text = ""
        cbeLocation.SelectedItem = "New Zealand"

        cbeState.SelectedItem = "Queensland"

        Dim clientsConnection As New SqlClient.SqlConnection(connectionString)

        ' Only the select command is set here. The insert command is generated later by
        ' SqlCommandBuilder from this query.
        clientsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Clients", clientsConnection)

    End Sub


    Private Sub cbeLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeLocation.SelectedIndexChanged
        ' The state combo is shown only for Australia, and the extra combo only for Other, which
        ' matches how clientLocation2 is filled on save.
        If cbeLocation.SelectedItem.ToString = "Australia" Then
            lblState.Visible = True
            cbeState.Visible = True
        Else
            lblState.Visible = False
            cbeState.Visible = False
        End If

        If cbeLocation.SelectedItem.ToString = "Other" Then
            cbeOther.Visible = True
        Else
            cbeOther.Visible = False
        End If
    End Sub

    Private Sub subClientAdd()

        Dim dirClients As DataRow
        Dim newClientsRow As DataRow
        isSuccessful = True

        If txtClient.Text.Trim = "" Then
            XtraMessageBox.Show("A client name is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
        Else

            ' Check for duplicates
            For Each dirClients In dsClients.Tables(0).Rows
                ' The comparison ignores case and surrounding spaces, so " acme " is a duplicate
                ' of "Acme".
                If dirClients("clientName").ToString.ToLower.Trim = txtClient.Text.ToLower.Trim Then
                    XtraMessageBox.Show(txtClient.Text.Trim & " already exists.", "Duplicate", MessageBoxButtons.OK)
                    isSuccessful = False
                    Exit Sub
                End If
            Next

            newClientsRow = dsClients.Tables(0).NewRow

            ' Add new row data to dataset

            newClientsRow("clientId") = 0
            newClientsRow("clientName") = txtClient.Text.Trim
            newClientsRow("clientLocation1") = cbeLocation.SelectedItem.ToString

            If cbeLocation.SelectedItem.ToString = "Australia" Then
                newClientsRow("clientLocation2") = cbeState.SelectedItem.ToString
            ElseIf cbeLocation.SelectedItem.ToString = "Other" Then
                ' An unselected Other combo stores an empty string rather than failing on Nothing.
                newClientsRow("clientLocation2") = If(cbeOther.SelectedItem Is Nothing, "", cbeOther.SelectedItem.ToString)
            Else
                newClientsRow("clientLocation2") = ""
            End If
            newClientsRow("clientAMS") = cbAMS.Checked

            dsClients.Tables(0).Rows.Add(newClientsRow)

            'Update changes to source database
            Dim clientsCommandBuilder As New SqlCommandBuilder(clientsDataAdapter)
            ' The builder must exist before Update, because it supplies the INSERT command derived
            ' from the adapter's SELECT.
            clientsDataAdapter.Update(dsClients, "Clients")

            ' Refresh data in dataset
            dsClients.Clear()
            ' Refilling replaces the placeholder clientId of 0 with the values now stored in the
            ' database.
            clientsDataAdapter.Fill(dsClients, "Clients")
            glbSelectedClient = txtClient.Text.Trim

            For Each dirClients In dsClients.Tables(0).Rows
                ' This match is exact, unlike the duplicate check. If several rows match, the last
                ' one wins.
                If dirClients("clientName").ToString = txtClient.Text.Trim Then
                    glbSelectedClientID = CInt(dirClients("clientId").ToString)
                End If
            Next

        End If

    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        subClientAdd()

        ' On failure the form stays open so the user can correct the input.
        If isSuccessful Then
            RefreshCombo = "Yes"
            Me.Close()
        End If


    End Sub
End Class

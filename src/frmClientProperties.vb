Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Shows and edits one client, the one whose ID is in glbSelectedClientID, and that client's notes.
''' On load, three datasets are filled: clients, client notes, and the note IDs that documents link
''' to. The notes grid is filtered to this client and sorted newest first. Saving checks the name,
''' copies the editors back into the client's row, writes changes through a command builder and
''' refills the table. Notes open in a modal frmClientNoteAdd, whose event refreshes document links
''' and refocuses the previously focused note. ButtonPressed raises CustDataEvent so the caller
''' learns which button closed this form.
''' </summary>
Public Class frmClientProperties

    ''' <summary>
    ''' Cleared by subSaveClient when a check fails; butSave_Click reads it to decide whether to
    ''' close.
    ''' </summary>
    Dim isSuccessful As Boolean = True

    Private clientsDataAdapter As New SqlDataAdapter
    Private clientNotesDataAdapter As New SqlDataAdapter
    Private docDataAdapter As New SqlDataAdapter
    Private dsDocs As New DataSet

    Public Class CustDataEventArgs
        Inherits System.EventArgs
        Public Property MyValue As String
        Public Sub New(MyValue As String)
            Me.MyValue = MyValue
        End Sub
    End Class
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate
    Private _ButtonPressed As String
    Public Property ButtonPressed As String
        Get
            Return _ButtonPressed
        End Get
        Set(ByVal vdata As String)
            ' Raises CustDataEvent only when the value changes, so setting "Save" twice notifies
            ' once; the new value is stored either way.
            If vdata <> _ButtonPressed Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(vdata))
            End If
            _ButtonPressed = vdata
        End Set
    End Property

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        ' Subscribers receive "Cancel" before the form closes, and nothing is saved.
        ButtonPressed = "Cancel"
        Close()
    End Sub

    Private Sub frmClientProperties_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        isSuccessful = True

        ' Fill appends rows to a table that already holds data, so each dataset is cleared before
        ' it is filled.
        dsClientProperties.Clear()

        ' The connection is not opened here; SqlDataAdapter.Fill opens a closed connection and
        ' closes it again afterwards.
        Dim mySqlConnection As New SqlConnection(connectionString)

        clientsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Clients", mySqlConnection)

        clientsDataAdapter.Fill(dsClientProperties, "Clients")

        dsClientNotes.Clear()

        clientNotesDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM ClientNotes", mySqlConnection)
        clientNotesDataAdapter.Fill(dsClientNotes, "clientNotes")

        dsClientDocs.Clear()

        ' Only the two ID columns are loaded, because noteHasDocs needs nothing more than which
        ' note each document belongs to.
        docDataAdapter.SelectCommand = New SqlCommand("SELECT clientDocID, clientDocNoteID FROM ClientDocuments", mySqlConnection)

        docDataAdapter.Fill(dsClientDocs, "Documents")

        gcNotes.ForceInitialize()
        gcNotes.DataSource = dsClientNotes.Tables(0)

        ' Builds a grid filter from the selected ID, so an ID of 7 gives "clientID = 7".
        gvNotes.ActiveFilterString = "clientID = " & glbSelectedClientID

        ' Scans every client row for the selected ID and fills the editors from the matching row.
        For Each row As DataRow In dsClientProperties.Tables(0).Rows
            If CInt(row.Item("clientID").ToString) = glbSelectedClientID Then
                txtClient.Text = row.Item("clientName").ToString
                cbeLocation.SelectedItem = row.Item("clientLocation1").ToString

                ' clientLocation2 is read as the state for Australia, as the free entry for Other,
                ' and is otherwise not shown.
                If cbeLocation.SelectedItem.ToString = "Australia" Then
                    lblState.Visible = True
                    cbeState.Visible = True
                    cbeState.SelectedItem = row.Item("clientLocation2").ToString
                Else
                    lblState.Visible = False
                    cbeState.Visible = False
                End If

                If cbeLocation.SelectedItem.ToString = "Other" Then
                    cbeOther.Visible = True
                    cbeOther.SelectedText = row.Item("clientLocation2").ToString
                Else
                    cbeOther.Visible = False
                End If

                ' clientAMS is converted through its string form, so the stored text "True" or
                ' "False" decides the checkbox.
                If CBool(row.Item("clientAMS").ToString) Then
                    cbAMS.Checked = True
                Else
                    cbAMS.Checked = False
                End If
            End If
        Next

        ' The view button is only ever shown here, never hidden, once the filtered grid has at
        ' least one note.
        If gvNotes.RowCount > 0 Then
            butViewNote.Visible = True
        End If

        gvNotes.SortInfo.ClearAndAddRange(New GridColumnSortInfo() _
                {New GridColumnSortInfo(colClientDateTime, ColumnSortOrder.Descending)})

        ' With the descending date sort in place, the first row is the newest note.
        gvNotes.MoveFirst()

    End Sub
    Public Sub subSaveClient()

        isSuccessful = True

        If txtClient.Text.Trim = "" Then
            XtraMessageBox.Show("A client name is required.", "Blank Field", MessageBoxButtons.OK)
            isSuccessful = False
            Exit Sub
        End If

        Dim dsRow As DataRow

        For Each dsRow In dsClientProperties.Tables(0).Rows
            ' Rejects a name that matches any row after trimming and ignoring case, unless the
            ' typed text equals the client's current name. Renaming "Acme" to "Beta" fails when a
            ' row "beta" exists, while keeping "Acme" passes.
            If dsRow.Item("clientName").ToString.ToLower.Trim = txtClient.Text.ToLower.Trim And txtClient.Text.Trim <> glbSelectedClient.Trim Then
                XtraMessageBox.Show(txtClient.Text.Trim & " already exists.", "Duplicate", MessageBoxButtons.OK)
                isSuccessful = False
                Exit Sub
            End If
        Next

        For Each dsRow In dsClientProperties.Tables(0).Rows
            If CInt(dsRow.Item("clientID").ToString) = glbSelectedClientID Then
                dsRow.Item("clientName") = txtClient.Text

                dsRow.Item("clientLocation1") = cbeLocation.SelectedItem.ToString
                ' Reset first, so a client moved from Australia to another location loses the old
                ' state value.
                dsRow.Item("clientLocation2") = ""

                If cbeLocation.SelectedItem.ToString = "Australia" Then
                    dsRow.Item("clientLocation2") = cbeState.Text
                End If

                If cbeLocation.SelectedItem.ToString = "Other" Then
                    dsRow.Item("clientLocation2") = cbeOther.Text
                End If

                dsRow.Item("clientAMS") = cbAMS.Checked
            End If

        Next

        ' Creating the builder attaches generated INSERT, UPDATE and DELETE commands to the
        ' adapter, so Update can send the edited row back.
        Dim commandBuilder = New SqlCommandBuilder(clientsDataAdapter)
        clientsDataAdapter.Update(dsClientProperties, "Clients")

        ' Refilled so the dataset matches the database after the write.
        dsClientProperties.Clear()
        clientsDataAdapter.Fill(dsClientProperties, "Clients")

    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        ' Success is reported through isSuccessful rather than a return value.
        subSaveClient()

        If isSuccessful Then
            ' The caller is notified with "Save" only after a save that passed every check.
            ButtonPressed = "Save"

            Close()
        End If
    End Sub

    ''' <summary>
    ''' lblState labels whichever second combo is visible: "State: " for Australia, "Select: " for
    ''' Other.
    ''' </summary>
    Private Sub cbeLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbeLocation.SelectedIndexChanged

        If cbeLocation.SelectedItem.ToString = "Australia" Then
            lblState.Visible = True
            lblState.Text = "State: "
            cbeState.Visible = True
            cbeOther.Visible = False
        ElseIf cbeLocation.SelectedItem.ToString = "Other" Then
            lblState.Visible = True
            lblState.Text = "Select: "
            cbeOther.Visible = True
            cbeState.Visible = False
        Else
            lblState.Visible = False
            cbeState.Visible = False
            cbeOther.Visible = False
        End If
    End Sub

    Private Sub butNoteAdd_Click(sender As Object, e As EventArgs) Handles butNoteAdd.Click

        ' Remembers the focused note so evtFromFrmClientNoteAdd can refocus it. With an empty grid
        ' the cell value is Nothing, CInt gives 0, and the handler then just moves to the first
        ' row.
        glbSelectedNote = CInt(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "clientNotesID"))

        ' Pass variable True for updating the datasets later
        glbNoteNew = True

        Dim myFrmClientNoteAdd As New frmClientNoteAdd
        AddHandler myFrmClientNoteAdd.CustDataEvent, AddressOf evtFromFrmClientNoteAdd
        myFrmClientNoteAdd.ShowDialog()

    End Sub

    Private Sub butViewNote_Click(sender As Object, e As EventArgs) Handles butViewNote.Click
        subViewNotes()
    End Sub

    Private Sub subViewNotes()

        If gvNotes.RowCount = 0 Then
            XtraMessageBox.Show("No notes to view.", "View Notes", MessageBoxButtons.OK)
            Exit Sub
        Else
            ' clientDocs is the unbound column computed by noteHasDocs; its value is passed to the
            ' note form through glbIsDocument.
            glbIsDocument = CBool(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "clientDocs"))
            glbSelectedNote = CInt(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "clientNotesID"))

            'Pass variable False for updating the datasets later
            glbNoteNew = False

            Dim myFrmClientNoteAdd As New frmClientNoteAdd
            AddHandler myFrmClientNoteAdd.CustDataEvent, AddressOf evtFromFrmClientNoteAdd
            myFrmClientNoteAdd.ShowDialog()

        End If

    End Sub

    ''' <summary>
    ''' Runs when frmClientNoteAdd raises its event.
    ''' </summary>
    Private Sub evtFromFrmClientNoteAdd(sender As Object, e As frmClientNoteAdd.CustDataEventArgs)

        If e.MyValue = "Save" Then
            If gvNotes.RowCount > 0 Then
                butViewNote.Visible = True
            End If
        End If

        ' Document links are reloaded so the unbound clientDocs column reflects documents added in
        ' the dialog.
        dsClientDocs.Clear()

        docDataAdapter.Fill(dsClientDocs, "Documents")

        Dim selected As Boolean = False

        If glbSelectedNote = 0 Then
            gvNotes.MoveFirst()
            Exit Sub
        End If

        gvNotes.MoveFirst()

        ' Starts at the top and checks each row in turn until the focused row carries
        ' glbSelectedNote.
        If CInt(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "clientNotesID")) = glbSelectedNote Then
            selected = True
        End If

        While selected = False
            gvNotes.MoveNext()
            If CInt(gvNotes.GetRowCellValue(gvNotes.FocusedRowHandle, "clientNotesID")) = glbSelectedNote Then
                selected = True
            End If
        End While

    End Sub

    Private Sub gvNotes_DoubleClick(sender As Object, e As EventArgs) Handles gvNotes.DoubleClick
        subViewNotes()
    End Sub

    Private Sub gvNotes_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles gvNotes.CustomUnboundColumnData
        ' Only the clientDocs column is computed here; all other columns come from the bound
        ' table.
        If Not e.Column.FieldName = "clientDocs" Then
            Exit Sub
        End If

        ' Set requests are ignored, because the value is always derived and never stored.
        If Not e.IsGetData Then Return
        e.Value = noteHasDocs(e.ListSourceRowIndex)
    End Sub

    ''' <summary>
    ''' Checks every loaded document row against this note's ID. With documents on notes 3 and 5,
    ''' note 5 returns True and note 4 returns False.
    ''' </summary>
    Private Function noteHasDocs(ByVal listSourceRowIndex As Integer) As Boolean

        Dim hasDocs As Boolean = False
        Dim clientNoteID As Integer = CInt(gvNotes.GetListSourceRowCellValue(listSourceRowIndex, "clientNotesID"))
        Dim dsRow As DataRow

        For Each dsRow In dsClientDocs.Tables(0).Rows
            If CInt(dsRow.Item("clientDocNoteID").ToString) = clientNoteID Then
                hasDocs = True
            End If
        Next

        If Not hasDocs = True Then
            Return False
        End If

        Return True
    End Function
End Class

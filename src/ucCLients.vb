' Shows the Clients table in a DevExpress grid, adds a computed Location column, and opens dialogs
' for the focused client. Before a dialog opens, the focused row's name and ID are copied into the
' modMain globals glbSelectedClient and glbSelectedClientID. Dialogs that raise CustDataEvent
' report back to a handler here, which walks the grid row by row to refocus a client. The
' adapter's SelectCommand is set only in Load, so the refill after a properties save relies on
' Load having run first.
Imports ManageMe.modMain
Imports System.Data.SqlClient

Public Class ucCLients
    Inherits DevExpress.XtraEditors.XtraUserControl


#Region "Singleton pattern property"
    ''' <summary>
    ''' Created on first access of Instance and returned on every later access.
    ''' </summary>
    Private Shared _instance As ucCLients

    Public Shared ReadOnly Property Instance() As ucCLients
        Get
            If _instance Is Nothing Then
                _instance = New ucCLients
            End If
            Return _instance
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Keeps the SELECT command set in Load so evtFromFrmProperties can refill the dataset with the
    ''' same query.
    ''' </summary>
    Public clientsDataAdapter As New SqlDataAdapter

    Private Sub ucCLients_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim clientsCommand As SqlCommand

        ' Emptying the dataset first keeps rows from being added twice if Load runs again.
        dsClients.Clear()
        Dim conn As SqlConnection = New SqlConnection(modMain.connectionString)
        clientsCommand = New SqlCommand("SELECT * FROM Clients", conn)
        clientsDataAdapter.SelectCommand = clientsCommand

        ' Fill opens and closes the connection itself when it is closed, so conn is never opened
        ' explicitly.
        clientsDataAdapter.Fill(dsClients, "Clients")

        ' Forces the grid to build its columns now, so AddField and the sort on colClient work on
        ' a ready view.
        gcClients.ForceInitialize()
        ' Location has no database field; its values come from gvClients_CustomUnboundColumnData.
        Dim ColLoc As DevExpress.XtraGrid.Columns.GridColumn = gvClients.Columns.AddField("Location")
        ColLoc.VisibleIndex = 1
        ColLoc.Width = 350
        ColLoc.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        ColLoc.OptionsColumn.AllowEdit = False
        ColLoc.OptionsFilter.AllowFilter = False

        gvClients.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colClient, DevExpress.Data.ColumnSortOrder.Ascending)})

        gcClients.DataSource = dsClients.Tables(0)

    End Sub

    Private Sub butAbout_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAbout.ItemClick
        frmAbout.ShowDialog()
    End Sub

    Private Sub butSettings_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSettings.ItemClick
        frmSettings.ShowDialog()
    End Sub

    Private Sub butContacts_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butContacts.ItemClick
        ' These globals are the channel by which the opened dialog learns which client is focused.
        glbSelectedClient = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String)
        glbSelectedClientID = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer)
        frmContactList.ShowDialog()
    End Sub

    Private Sub gvClients_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles gvClients.CustomUnboundColumnData
        ' IsGetData is true when the grid asks for a value, as opposed to posting an edited one
        ' back.
        If (e.Column.FieldName = "Location" And e.IsGetData = True) Then
            e.Column.OptionsColumn.AllowEdit = False
            ' ListSourceRowIndex indexes the data table, not the visible order, so sorting or
            ' filtering the grid does not shift which row is read.
            e.Value = getLocationFromIndex(CType(sender, DevExpress.XtraGrid.Views.Base.ColumnView), e.ListSourceRowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Builds the Location text from two columns: "Australia" with Location2 "NSW" gives "NSW,
    ''' Australia"; "Other" with Location2 "Fiji" gives "Fiji"; any other Location1 is shown alone.
    ''' </summary>
    Private Function getLocationFromIndex(ByVal view As DevExpress.XtraGrid.Views.Base.ColumnView, ByVal listSourceRowIndex As Integer) As String
        Dim row As DataRow = dsClients.Tables(0).Rows(listSourceRowIndex)
        Dim loc As String

        If (row("clientLocation1").ToString = "Australia") Then
            loc = row("clientLocation2").ToString & ", " & row("clientLocation1").ToString
        ElseIf (row("clientLocation1").ToString = "Other") Then
            loc = row("clientLocation2").ToString
        Else
            loc = row("clientLocation1").ToString
        End If
        Return loc
    End Function

    Private Sub butAdd_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butAdd.ItemClick
        ' Sets the selected ID to -1 so no existing client's ID remains in the global while the
        ' add form is open.
        glbSelectedClientID = -1

        Dim frm As New frmClientsAdd
        ' The handler must be attached before ShowDialog, because the modal form raises its event
        ' while it is still shown.
        AddHandler frm.CustDataEvent, AddressOf evtFromFrmClientAdd
        frm.ShowDialog()

    End Sub

    Private Sub evtFromFrmClientAdd(sender As Object, ByVal e As frmClientsAdd.CustDataEventArgs)
        If e.MyValue = "Yes" Then
            ' Clearing the find filter makes every row visible, so the scan below can reach the
            ' client.
            gvClients.FindFilterText = ""
            Dim foundRecord As Boolean = False
            ' Linear scan from the first row: it stops on the first name that matches the trimmed
            ' glbSelectedClient, or at the last row, where focus stays if nothing matched.
            gvClients.MoveFirst()
            If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String) = glbSelectedClient.Trim Then foundRecord = True
            While foundRecord = False And gvClients.RowCount > 0 And Not gvClients.IsLastRow
                ' Each move fires gvClients_FocusedRowChanged, so the main window title follows
                ' the scan.
                gvClients.MoveNext()
                If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String) = glbSelectedClient.Trim Then foundRecord = True
            End While

        End If

    End Sub

    Private Sub butProperties_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butProperties.ItemClick
        subLookupProperties()
    End Sub

    Private Sub subLookupProperties()
        glbSelectedClient = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String)
        glbSelectedClientID = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer)

        Dim frm As New frmClientProperties
        AddHandler frm.CustDataEvent, AddressOf evtFromFrmProperties
        frm.ShowDialog()

    End Sub

    Private Sub evtFromFrmProperties(ByVal sender As Object, ByVal e As frmClientProperties.CustDataEventArgs)

        If e.MyValue = "Save" Then
            ' Refills through the adapter set up in Load, so the saved changes appear in the grid.
            dsClients.Clear()
            clientsDataAdapter.Fill(dsClients, "Clients")

            gvClients.FindFilterText = ""
            Dim foundClient As Boolean = False
            gvClients.MoveFirst()
            ' Matches on clientID rather than name, so a client renamed in the properties form is
            ' still found.
            If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer) = glbSelectedClientID Then foundClient = True
            While foundClient = False And gvClients.RowCount > 0 And Not gvClients.IsLastRow
                gvClients.MoveNext()
                If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer) = glbSelectedClientID Then foundClient = True

            End While
        End If

    End Sub

    Private Sub butCasesView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butCasesView.ItemClick
        glbSelectedClient = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String)
        glbSelectedClientID = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer)
        frmClientCases.ShowDialog()

    End Sub

    Private Sub gvClients_DoubleClick(sender As Object, e As EventArgs) Handles gvClients.DoubleClick
        subLookupProperties()
    End Sub

    ''' <summary>
    ''' Same pattern as the other dialogs: subscribe, then show modally, and the handler refocuses
    ''' the returned client.
    ''' </summary>
    Private Sub butSearch_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim frm As New frmClientSearch
        AddHandler frm.CustDataEvent, AddressOf evtFromFrmClientSearch
        frm.ShowDialog()
    End Sub

    Private Sub evtFromFrmClientSearch(ByVal sender As Object, ByVal e As frmClientSearch.CustDataEventArgs)
        Dim foundClient As Boolean = False

        gvClients.MoveFirst()
        ' The ID is converted to a string because MyValue is compared as text; ID 42 matches "42".
        If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), String) = e.MyValue Then foundClient = True
        While foundClient = False And gvClients.RowCount > 0 And Not gvClients.IsLastRow
            gvClients.MoveNext()
            If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), String) = e.MyValue Then foundClient = True
        End While

    End Sub

    Private Sub butTasksView_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butTasksView.ItemClick
        glbSelectedClient = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String)
        glbSelectedClientID = CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), Integer)
        frmClientTasks.ShowDialog()

    End Sub

    Private Sub gvClients_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvClients.FocusedRowChanged
        ' Uses the focused row's clientName, so the window title names the client under the
        ' cursor.
        frmMain.Text = "Manage Me - Clients - " & CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientName"), String)
    End Sub

    Private Sub gvClients_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gvClients.RowStyle
        ' RowStyle fires for each row as it is drawn, so the shown count is refreshed on every
        ' repaint and reflects the current filter.
        beiRows.EditValue = gvClients.RowCount
    End Sub

    Private Sub butSearchSyntax_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butSearchSyntax.ItemClick
        frmSearchSyntax.ShowDialog()
    End Sub

    Private Sub butContactList_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles butContactList.ItemClick
        ' Clears the grid's find filter before the dialog opens, so the scan in
        ' evtFromFrmContactSearch can reach any client.
        gvClients.FindFilterText = ""
        Dim frm As New frmContactsAll
        AddHandler frm.CustDataEvent, AddressOf evtFromFrmContactSearch
        frm.ShowDialog()
    End Sub

    Private Sub evtFromFrmContactSearch(ByVal sender As Object, ByVal e As frmContactsAll.CustDataEventArgs)
        ' The text "Nothing" is the value that means no contact was chosen, so focus is left
        ' unchanged.
        If e.MyValue <> "Nothing" Then
            Dim foundClient As Boolean = False
            gvClients.MoveFirst()
            If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), String) = e.MyValue Then foundClient = True
            ' Same scan as the search handler: stops on a clientID match or at the last row.
            While foundClient = False And gvClients.RowCount > 0 And Not gvClients.IsLastRow
                gvClients.MoveNext()
                If CType(gvClients.GetRowCellValue(gvClients.FocusedRowHandle, "clientID"), String) = e.MyValue Then foundClient = True
            End While
        End If

    End Sub

End Class

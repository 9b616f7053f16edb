' Loads every case, joined to its client, contact, priority label and status label, into
' dsCasesFull and shows it with the highest case number first, filtered to the client in
' glbSelectedClient. Double-click, the Select button or the context menu stores the focused case
' number in glbSelectedCase and opens a modal frmCaseProperties. When that dialog raises
' CustDataEvent with "Save", the data is reloaded and focus is moved back to that case. Context
' menu items are enabled only while the grid has rows.
Imports System.Data.SqlClient
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns

Public Class frmClientCases

    ''' <summary>
    ''' Kept as a field so evtFromFrmProperties can refill with the select command set in Load,
    ''' which must run first.
    ''' </summary>
    Public casesDataAdapter As New SqlClient.SqlDataAdapter

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click

        Me.Close()

    End Sub

    Private Sub frmClientCases_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtClient.Text = glbSelectedClient
        dsCasesFull.Clear()    'clears out the dataset so we aren't doubling up any numbers
        Dim conn2 As New SqlConnection(connectionString)
        ' The joins are written in the Where clause, so a case with no matching client, contact,
        ' status or priority row is left out.
        casesDataAdapter.SelectCommand = New SqlCommand("select caseNumber, clientName, contactName, caseDescription, lbLabelDescription, stLabelDescription from Cases, Clients, Contacts, LabelColour, StatusColour Where [caseClientID] = [clientID] and [contactID] = [caseClientContact] and [caseStatus] = [stLabelID] and [casePriority] = [lbLabelID]", conn2)
        casesDataAdapter.Fill(dsCasesFull, "CasesFull")
        gcCases.ForceInitialize()                                 ' Link CaseNumbers datagrid to the main dataset (dsCasesFull)
        gcCases.DataSource = dsCasesFull.Tables(0)
        gvCases.SortInfo.ClearAndAddRange(
            New GridColumnSortInfo() {
            New GridColumnSortInfo(colCaseNumber, DevExpress.Data.ColumnSortOrder.Descending)
            })
        ' Single quotes are doubled so a client name containing an apostrophe stays one string
        ' literal in the filter.
        gvCases.ActiveFilterString = "[clientName] = '" & Replace(glbSelectedClient, "'", "''") & "'"

    End Sub

    Private Sub gcCases_DoubleClick(sender As Object, e As EventArgs) Handles gcCases.DoubleClick
        If gvCases.RowCount > 0 Then
            subShowProperties()
        End If
    End Sub

    Private Sub subShowProperties()

        glbSelectedCase = CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber"))

        Dim newPopupWindow As New frmCaseProperties()

        ' Wire up the custom event handler so that this PopupWindowForm knows
        ' how to handle information sent back from the frmCaseProperties's CustDataEvent event...
        AddHandler newPopupWindow.CustDataEvent, AddressOf Me.evtFromFrmProperties
        newPopupWindow.ShowDialog()
        newPopupWindow.Dispose()

    End Sub

    ''' <summary>
    ''' Any value other than "Save" leaves the grid as it is.
    ''' </summary>
    Private Sub evtFromFrmProperties(sender As Object, e As frmCaseProperties.CustDataEventArgs)
        If e.MyValue = "Save" Then
            dsCasesFull.Clear()
            casesDataAdapter.Fill(dsCasesFull, "CasesFull")
            Dim caseFound As Boolean = False
            ' Walks rows from the top, comparing case numbers. If the last row is reached with no
            ' match, focus goes back to the first row.
            gvCases.MoveFirst()
            If CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")) = glbSelectedCase Then caseFound = True
            Do While caseFound = False
                gvCases.MoveNext()
                If CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber")) = glbSelectedCase Then caseFound = True
                If Not caseFound AndAlso gvCases.IsLastRow Then
                    gvCases.MoveFirst()
                    Exit Do
                End If
            Loop
        End If
    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        If gvCases.RowCount > 0 Then
            subShowProperties()
        End If
    End Sub

    Private Sub btnCopyNumber1_Click(sender As Object, e As EventArgs) Handles btnCopyNumber1.Click
        ' Clearing first means an empty case number leaves nothing on the clipboard instead of an
        ' older value.
        My.Computer.Clipboard.Clear()
        glbCopiedCase = CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber"))
        If glbCopiedCase.Length > 0 Then
            My.Computer.Clipboard.SetText(glbCopiedCase)
        End If
    End Sub

    Private Sub butProperties1_Click(sender As Object, e As EventArgs) Handles butProperties1.Click
        ' No row check here. It relies on cmsCaseNumber_Opening disabling this item when the grid
        ' is empty.
        subShowProperties()
    End Sub

    Private Sub cmsCaseNumber_Opening(sender As Object, e As EventArgs) Handles cmsCaseNumber.Opening
        If gvCases.RowCount > 0 Then
            btnCopyNumber1.Enabled = True
            butProperties1.Enabled = True
        Else
            btnCopyNumber1.Enabled = False
            butProperties1.Enabled = False
        End If
    End Sub
End Class

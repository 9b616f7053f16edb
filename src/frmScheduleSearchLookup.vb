' Lets the user pick a case and see its description, client and location, then lists that case's
' appointments in a grid with the newest first. Choosing a row sends its start date out through
' ReturnValue and closes the form. On load, the cases and clients tables are filled into dsCases
' and dsClients, which the case-search callback later scans. Each change to the case number
' re-queries the appointments into dsCaseAppointments, the table the grid is bound to.
Imports System.Data.SqlClient
Public Class frmScheduleSearchLookup
    ''' <summary>
    ''' This adapter serves both the Cases query and the appointments query. Its SelectCommand is
    ''' replaced each time, so the last assignment decides what the next Fill reads.
    ''' </summary>
    Public casesDataAdapter As New SqlClient.SqlDataAdapter
    Public clientsDataAdapter As New SqlClient.SqlDataAdapter

    Public Class CustDataEventArgs
        Inherits EventArgs
        Public Property MyValue As String

        Sub New(MyValue As String)
            Me.MyValue = MyValue
        End Sub
    End Class
    Public Delegate Sub CustDataDelegate(sender As Object, e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate

    Private _ReturnValue As String
    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal Value As String)
            ' The event is raised before the field is updated, so a handler that reads ReturnValue
            ' still sees the old value. Setting the same value twice raises nothing.
            If Value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(Value))
            End If
            _ReturnValue = Value
        End Set
    End Property

    Private Sub butCaseLookup_Click(sender As Object, e As EventArgs) Handles butCaseLookup.Click
        Dim fSearchCase As New frmCaseSearch
        ' The handler is attached before ShowDialog so the chosen case arrives while the dialog is
        ' open. The dialog is disposed once it closes.
        AddHandler fSearchCase.CustDataEvent, AddressOf evtFromFrmCaseSearch
        fSearchCase.ShowDialog()
        fSearchCase.Dispose()
    End Sub

    Private Sub evtFromFrmCaseSearch(sender As Object, e As frmCaseSearch.CustDataEventArgs)
        ' Changing this text raises EditValueChanged, which reloads the appointment grid for the
        ' new case.
        txtCaseNumber.Text = e.MyValue
        For Each rowCases As DataRow In dsCases.Tables(0).Rows
            If rowCases("caseNumber").ToString = e.MyValue Then
                txtCaseDescription.Text = rowCases("caseDescription").ToString
                For Each rowClient As DataRow In dsClients.Tables(0).Rows
                    ' IDs are compared as integers, so a non-numeric value throws here. Every
                    ' client row is scanned, so if a clientID appears twice the last match wins.
                    If CInt(rowCases("caseClientID").ToString) = CInt(rowClient("clientID").ToString) Then
                        txtClientName.Text = rowClient("clientName").ToString
                        ' With "Australia" and a location2 of "Sydney", this gives "Sydney,
                        ' Australia". "Other" shows location2 alone, and any other value shows
                        ' location1 alone.
                        If rowClient("clientLocation1").ToString = "Australia" Then
                            txtLocation.Text = rowClient("clientLocation2").ToString & ", " & rowClient("clientLocation1").ToString
                        ElseIf rowClient("clientLocation1").ToString = "Other" Then
                            txtLocation.Text = rowClient("clientLocation2").ToString
                        Else
                            txtLocation.Text = rowClient("clientLocation1").ToString
                        End If
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub frmScheduleSearchLookup_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim caseConnection2 As New SqlConnection(connectionString)

        dsCases.Clear()

        casesDataAdapter.SelectCommand = New SqlCommand("select * from Cases", caseConnection2)

        casesDataAdapter.Fill(dsCases, "Cases")

        dsClients.Clear()

        clientsDataAdapter.SelectCommand = New SqlCommand("select * from Clients", caseConnection2)

        clientsDataAdapter.Fill(dsClients, "Clients")

        dsCaseAppointments.Clear()

        casesDataAdapter.SelectCommand = New SqlCommand("select StartDate, Subject, Description, TimeZoneId from Appointments where CustomField1 = @caseNumber", caseConnection2)
        ' The trimmed case number is matched against CustomField1.
        casesDataAdapter.SelectCommand.Parameters.AddWithValue("@caseNumber", txtCaseNumber.Text.Trim)

        ' fill the datatset
        casesDataAdapter.Fill(dsCaseAppointments, "CaseApointments")

        ' Force view initialization and assign the data source.
        gcSearchCases.ForceInitialize()

        ' The sort is set after ForceInitialize and before binding, so the latest StartDate shows
        ' on top.
        gvSearchCases.SortInfo.ClearAndAddRange({New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colStartDate, DevExpress.Data.ColumnSortOrder.Descending)})

        gcSearchCases.DataSource = dsCaseAppointments.Tables(0)

    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        ' This is the literal text "Nothing", not a null reference, and listeners receive it as
        ' the chosen value.
        ReturnValue = "Nothing"
        Me.Close()
    End Sub

    Private Sub txtCaseNumber_EditValueChanged(sender As Object, e As EventArgs) Handles txtCaseNumber.EditValueChanged

        Dim caseConnection2 As New SqlConnection(connectionString)

        dsCaseAppointments.Clear()

        casesDataAdapter.SelectCommand = New SqlCommand("select StartDate, Subject, Description, TimeZoneId from Appointments where CustomField1 = @caseNumber", caseConnection2)
        casesDataAdapter.SelectCommand.Parameters.AddWithValue("@caseNumber", txtCaseNumber.Text.Trim)

        ' fill the datatset
        casesDataAdapter.Fill(dsCaseAppointments, "CaseApointments")

    End Sub

    Private Sub subGoTo()
        ' Callers check RowCount > 0 first, so a focused row exists. The date is formatted as
        ' day/month/year.
        Dim caseDate As DateTime = gvSearchCases.GetRowCellValue(gvSearchCases.FocusedRowHandle, "StartDate")
        ReturnValue = Format(caseDate, "dd/MM/yyyy")
        Me.Close()
    End Sub

    Private Sub butGoTo_Click(sender As Object, e As EventArgs) Handles butGoTo.Click
        If gvSearchCases.RowCount > 0 Then
            subGoTo()
        End If
    End Sub

    Private Sub gvSearchCases_DoubleClick(sender As Object, e As EventArgs) Handles gvSearchCases.DoubleClick
        If gvSearchCases.RowCount > 0 Then
            subGoTo()
        End If
    End Sub
End Class

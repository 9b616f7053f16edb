' Lets the user pick a case from a grid and passes the chosen case number back through an event.
' On load, the form fills a dataset by joining cases with clients, contacts, status and priority
' labels. It then sorts the grid by case number, newest first. Go or a double-click stores the
' focused row's caseNumber in ReturnValue, which raises CustDataEvent before the form closes, so
' listeners must subscribe first.
Imports System.Data.SqlClient

Public Class frmCaseSearch

    Public casesDataAdapter As New SqlDataAdapter

#Region " Declarations "

    Public Class CustDataEventArgs
        Inherits EventArgs
        Public Property MyValue As String

        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub

    End Class

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)

    Public Event CustDataEvent As CustDataDelegate

    Private _ReturnValue As String
    Public Property ReturnValue As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal value As String)
            ' The event fires only on a change, so picking the same case number twice raises it
            ' once.
            If value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If

            _ReturnValue = value
        End Set
    End Property

#End Region

#Region " Form appearance and buttons "

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Close()
    End Sub

    Private Sub frmCaseSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fill appends rows, so clearing first stops a reload from duplicating cases.
        dsCasesFull.Clear()
        Dim cn As New SqlConnection(connectionString)

        ' The WHERE joins act as inner joins, so a case missing any matching client, contact,
        ' status or priority row is left out.
        casesDataAdapter.SelectCommand = New SqlCommand("select caseNumber, clientName, contactName, caseDescription, lbLabelDescription, stLabelDescription, stLabelColour " & _
                                               "from Cases, Clients, Contacts, LabelColour, StatusColour " & _
                                               "Where [caseClientID] = [clientID] and [contactID] = [caseClientContact] and [caseStatus] = [stLabelID] and [casePriority] = [lbLabelID]", cn)
        casesDataAdapter.Fill(dsCasesFull, "CasesFull")

        gcCases.ForceInitialize()
        gvCases.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCaseNumber, DevExpress.Data.ColumnSortOrder.Descending)})
        gcCases.DataSource = dsCasesFull.Tables(0)
    End Sub

#End Region

#Region " Button Go "

    Private Sub butGo_Click(sender As Object, e As EventArgs) Handles butGo.Click
        ReturnValue = CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber"))
        Me.Close()
    End Sub

    Private Sub gcCases_DoubleClick(sender As Object, e As EventArgs) Handles gcCases.DoubleClick
        ReturnValue = CStr(gvCases.GetRowCellValue(gvCases.FocusedRowHandle, "caseNumber"))
        Me.Close()
    End Sub

#End Region

End Class

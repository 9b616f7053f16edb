' Shows the appointments stored for the selected case. On load it copies the case number,
' description and client into text boxes, fills a dataset with appointments whose CustomField1
' matches the case number, and binds them to a grid with the newest first.
Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class frmScheduleSearch
    Public casesDataAdapter As New SqlDataAdapter

    Private Sub frmScheduleSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtCaseNumber.Text = glbSelectedCase
        txtCaseDescription.Text = glbSelectedCaseDescription
        txtClientName.Text = glbSelectedClient
        Dim casesConnection As SqlConnection = New SqlConnection(connectionString)
        ' Clear objects
        dsCaseAppointments.Clear()
        ' When the connection is closed, Fill opens it and closes it again itself.
        casesDataAdapter.SelectCommand = New SqlCommand("select StartDate, Subject, Description, TimeZoneId from Appointments where CustomField1 = @caseNumber", casesConnection)
        ' Spaces around the case number are dropped before it is matched.
        casesDataAdapter.SelectCommand.Parameters.AddWithValue("@caseNumber", glbSelectedCase.Trim())
        casesDataAdapter.Fill(dsCaseAppointments, "CaseApointments")
        ' The sort is set before the data is bound, with StartDate descending as the only sort
        ' column.
        gcSearchCases.ForceInitialize()
        gvSearchCases.SortInfo.ClearAndAddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(colStartDate, DevExpress.Data.ColumnSortOrder.Descending)})
        gcSearchCases.DataSource = dsCaseAppointments.Tables(0)
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Close()
    End Sub
End Class

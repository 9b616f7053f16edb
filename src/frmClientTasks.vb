' Loads every row of the Tasks table into dsToDoFull and shows it in a grid, sorted by task ID
' with the newest first and filtered to the client in glbSelectedClient.
Imports System.Data.SqlClient

Public Class frmClientTasks
    Public taskDataAdapter As New SqlDataAdapter

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub frmClientTasks_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtClient.Text = glbSelectedClient
        Dim connection As New SqlConnection(connectionString)

        taskDataAdapter.SelectCommand = New SqlCommand("select * FROM Tasks", connection)
        ' Clearing first stops repeated loads of the form from piling rows on top of earlier ones.
        dsToDoFull.Clear()
        taskDataAdapter.Fill(dsToDoFull, "TasksFull")


        Me.gcTasks.ForceInitialize()

        Me.gcTasks.DataSource = dsToDoFull.Tables(0)

        Me.gvTasks.SortInfo.ClearAndAddRange({
        New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colTaskID, DevExpress.Data.ColumnSortOrder.Descending)
  })

        ' Doubling single quotes keeps a name like O'Brien a valid filter literal. The grid
        ' filters rows that are already loaded; the SQL query itself is not limited to this
        ' client.
        gvTasks.ActiveFilterString = "[taskClient] = '" & glbSelectedClient.Trim().Replace("'", "''") & "'"

    End Sub

End Class

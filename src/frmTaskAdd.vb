Imports System.Data.SqlClient

Public Class frmTaskAdd

    Public taskDataAdapter As New SqlDataAdapter

    Private Sub frmTaskAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The default instance is shown again for every new task, so the fields start blank each time.
        txtCaseNumber.Text = ""
        txtClient.Text = ""
        txtContact.Text = ""
        txtDescription.Text = ""
        mmoDetails.Text = ""
        cbePriority.SelectedItem = "Medium"
        cbeStatus.SelectedItem = "Open"
        deDateDue.EditValue = Nothing

        'TASKS
        'Get the data from the Tasks Table into the dataset the task list shows
        dsToDo.Clear()
        taskDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Tasks", New SqlConnection(connectionString))
        taskDataAdapter.Fill(dsToDo, "Tasks")

    End Sub

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click

        If txtDescription.Text.Trim = "" Then
            'Description is blank so stop
            DevExpress.XtraEditors.XtraMessageBox.Show("A task description is required.", "Blank Field", MessageBoxButtons.OK)
            txtDescription.Focus()
            Exit Sub
        End If

        ' The task list reads the due date of every open task, so a task cannot be saved without one.
        If Convert.ToString(deDateDue.EditValue) = "" Then
            'Due date is blank so stop
            DevExpress.XtraEditors.XtraMessageBox.Show("A due date is required.", "Blank Field", MessageBoxButtons.OK)
            deDateDue.Focus()
            Exit Sub
        End If

        Dim myDataRow As DataRow = dsToDo.Tables(0).NewRow

        myDataRow("taskCaseNumber") = txtCaseNumber.Text.Trim
        myDataRow("taskClient") = txtClient.Text.Trim
        myDataRow("taskContact") = txtContact.Text.Trim
        myDataRow("taskDescription") = txtDescription.Text.Trim
        myDataRow("taskDetails") = mmoDetails.Text
        myDataRow("taskPriority") = Convert.ToString(cbePriority.SelectedItem)
        myDataRow("taskStatus") = Convert.ToString(cbeStatus.SelectedItem)
        myDataRow("taskDateDue") = CDate(deDateDue.EditValue).Date
        myDataRow("taskDateAdded") = Today

        'Add a new row to the Tasks Table in the Dataset
        dsToDo.Tables(0).Rows.Add(myDataRow)

        Dim cmdAddNew As New SqlCommandBuilder(taskDataAdapter)
        taskDataAdapter.Update(dsToDo, "Tasks")

        ' The reload gives the new task its taskID, and the task list shows it at once.
        dsToDo.Clear()
        taskDataAdapter.Fill(dsToDo, "Tasks")

        Me.Close()

    End Sub

End Class

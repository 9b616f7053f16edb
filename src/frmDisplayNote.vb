' Loads the Tasks, Clients, Cases, Notes and Tasknotes tables in full, finds the note whose ID
' equals glbNote, and shows its case, client, descriptions and detail. glbNoteType picks the
' table: "Task" means a task note joined to its task; any other value means a case note joined to
' its case and that case's client. The window title is then built from glbNoteType,
' glbNoteDateTime and the note description. The Show Case button checks the case number in txtCase
' against a fresh read of Cases and opens frmCaseProperties, passing the number through
' glbSelectedCase.
Imports DevExpress.Utils
Imports System.Data.SqlClient

Public Class frmDisplayNote
    Public tasknotesDataAdapter As New SqlDataAdapter
    Public tasksDataAdapter As New SqlDataAdapter
    Public notesDataAdapter As New SqlDataAdapter
    Public casesDataAdapter As New SqlDataAdapter
    Public clientDataAdapter As New SqlDataAdapter
    ''' <summary>
    ''' Used only by butShowCase_Click, which fills a new local dataset on each click.
    ''' </summary>
    Dim caseDataAdapter As New SqlDataAdapter

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub frmDisplayNote_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' All five adapters share this connection; Fill opens and closes it when it is closed.
        Dim connection As New SqlConnection(connectionString)

        tasksDataAdapter.SelectCommand = New SqlCommand("select * FROM Tasks", connection)

        ' Clearing before each Fill stops rows from piling up if the form loads again.
        dsToDoFull.Clear()
        tasksDataAdapter.Fill(dsToDoFull, "TasksFull")

        clientDataAdapter.SelectCommand = New SqlCommand("select * FROM Clients", connection)
        dsClients.Clear()
        clientDataAdapter.Fill(dsClients, "Clients")

        casesDataAdapter.SelectCommand = New SqlCommand("select * FROM Cases", connection)
        dsCases.Clear()
        casesDataAdapter.Fill(dsCases, "Cases")

        notesDataAdapter.SelectCommand = New SqlCommand("select * FROM Notes", connection)
        dsNotes.Clear()
        notesDataAdapter.Fill(dsNotes, "Notes")

        tasknotesDataAdapter.SelectCommand = New SqlCommand("select * FROM Tasknotes", connection)
        dsTaskNotes.Clear()
        tasknotesDataAdapter.Fill(dsTaskNotes, "TaskNotes")

        Dim drN As System.Data.DataRow
        Dim drT As System.Data.DataRow
        Dim drC As System.Data.DataRow

        ' Comparison is exact, so "task" or any other text takes the case-note branch.
        If glbNoteType = "Task" Then

            '**LIST ALL VALUES IN DATABASE
            For Each drN In dsTaskNotes.Tables(0).Rows
                ' CInt throws on an empty or non-numeric ID. If no row matches, the fields keep
                ' their current text. If several rows match, the last match overwrites the earlier
                ' ones.
                If CInt(drN("tasknotesID").ToString) = glbNote Then
                    For Each drT In dsToDoFull.Tables(0).Rows
                        If CInt(drN("tasknotesTaskID").ToString) = CInt(drT("taskID").ToString) Then

                            ' A blank case shows "<NONE>". butShowCase_Click later rejects this
                            ' because it is not numeric.
                            If drT("taskCaseNumber").ToString.Trim = "" Then
                                txtCase.Text = "<NONE>"
                            Else
                                txtCase.Text = drT("taskCaseNumber").ToString.Trim
                            End If

                            If drT("taskClient").ToString.Trim = "" Then
                                txtClient.Text = "<NONE>"
                            Else
                                txtClient.Text = drT("taskClient").ToString.Trim
                            End If

                            txtDescription.Text = drT("taskDescription").ToString.Trim

                            txtNoteDescription.Text = drN("tasknotesDescription").ToString
                            mmoDetail.Text = drN("tasknotesDetails").ToString.Trim

                        End If
                    Next
                End If
            Next

        Else

            '**LIST ALL VALUES IN DATABASE
            For Each drN In dsNotes.Tables(0).Rows
                If CInt(drN("notesID").ToString) = glbNote Then
                    For Each drT In dsCases.Tables(0).Rows
                        ' Cases are matched by trimmed text, not by number, so " 12" matches "12"
                        ' but "012" does not.
                        If drN("notesCaseID").ToString.Trim = drT("caseNumber").ToString.Trim Then

                            txtCase.Text = drT("caseNumber").ToString.Trim
                            ' If no client has the case's caseClientID, txtClient keeps whatever
                            ' text it had before.
                            For Each drC In dsClients.Tables(0).Rows
                                If CInt(drT("caseClientID").ToString) = CInt(drC("clientID").ToString) Then
                                    txtClient.Text = drC("clientName").ToString.Trim
                                End If
                            Next

                            txtDescription.Text = drT.Item("caseDescription").ToString

                            txtNoteDescription.Text = drN("notesDescription").ToString.Trim
                            mmoDetail.Text = drN("notesDetails").ToString.Trim

                        End If
                    Next
                End If
            Next

        End If
        Me.Text = glbNoteType
        ' The date uses day/month/year and a 24-hour clock. The description comes from the
        ' textbox, so it is empty when no note matched.
        Me.Text = Me.Text & " - " & Format(glbNoteDateTime, "dd/MM/yyyy HH:mm") & " - " & txtNoteDescription.Text

    End Sub

    Private Sub butShowCase_Click(sender As Object, e As EventArgs) Handles butShowCase.Click
        Dim dsCaseRead As New DataSet
        Dim conCase As New SqlConnection(connectionString)
        caseDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Cases", conCase)
        caseDataAdapter.Fill(dsCaseRead, "Cases")

        Dim boolCase As Boolean
        boolCase = False

        ' The number is checked only after the whole Cases table has been read.
        If Not IsNumeric(txtCase.Text) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Case Number is not a valid number.", "Invalid Number", MessageBoxButtons.OK)
            Exit Sub
        End If

        '**LIST EACH ROW TO CHECK CASE IS IN DB
        For Each drCaseRead As DataRow In dsCaseRead.Tables(0).Rows
            ' The dialog opens once for every row with this case number.
            If drCaseRead("caseNumber").ToString.Trim = txtCase.Text.Trim Then
                boolCase = True
                glbSelectedCase = txtCase.Text.Trim
                frmCaseProperties.ShowDialog()
            End If
        Next

        ' This shows only when no row matched, including when the table is empty.
        If boolCase = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Case Number is not found.", "Not Found", MessageBoxButtons.OK)
        End If
    End Sub
End Class

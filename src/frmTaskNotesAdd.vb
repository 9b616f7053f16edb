' Lets the user add a note to the selected task, or view an existing note and then edit its
' details. On load the whole TaskNotes table is read into dsTaskNotes, and the global glbNoteNew
' decides between add mode and read-only view mode. The Edit button unlocks only the details box
' and sets isEdit, which tells the save handler to update the matching row instead of adding a new
' one. Setting ReturnValue raises CustDataEvent, which tells the opener how the form was closed.
Imports System.Data.SqlClient

Public Class frmTaskNotesAdd

    Public notesDataAdapter As New SqlDataAdapter
    Dim isEdit As Boolean = False

#Region " App Specific Events "
    Private Sub butCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCancel.Click
        ' Assigning ReturnValue raises CustDataEvent before the form closes.
        ReturnValue = "Cancel"
        Me.Close()
    End Sub

    Private Sub frmTaskNotesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtDateTime.Text = ""
        txtDescription.Text = ""
        txtDescription.ReadOnly = False
        memNotes.Text = ""
        memNotes.ReadOnly = False
        butCancel.Text = "Cancel"
        butSave.Visible = True


        'Set Instance Variables
        Dim currSelectedTaskText As String
        ' Titles of 56 or more characters are cut: for a 60-character task, the first 55
        ' characters plus "..." make 58.
        If glbSelectedTask.Length < 56 Then
            currSelectedTaskText = glbSelectedTask
        Else
            currSelectedTaskText = glbSelectedTask.Substring(0, 55) + "..."
        End If

        ' This layout must match the ParseExact format in butSave_Click, or saving throws.
        txtDateTime.Text = DateTime.Now.ToString("dd/MM/yyyy HH:mm")
        Me.Text = "Add a Note - Task - " + currSelectedTaskText

        Dim dRow As DataRow

        Dim conn As New SqlConnection(connectionString)

        dsTaskNotes.Clear()
        notesDataAdapter.SelectCommand = New SqlCommand("select * from Tasknotes", conn)
        notesDataAdapter.Fill(dsTaskNotes, "TaskNotes")

        ' View mode shows the note whose tasknotesID equals glbSelectedNote, with its fields
        ' locked, then resets glbNoteNew so the next opening defaults to add mode.
        If glbNoteNew = False Then
            Me.Text = "Note - Task - " + currSelectedTaskText
            butSave.Visible = False
            butEdit.Visible = True
            butCancel.Text = "Close"
            For Each dRow In dsTaskNotes.Tables(0).Rows()
                If CInt(dRow("tasknotesID").ToString) = glbSelectedNote Then
                    txtDateTime.Text = dRow("tasknotesDateTime").ToString
                    txtDescription.Text = dRow("tasknotesDescription").ToString
                    txtDescription.ReadOnly = True
                    memNotes.Text = dRow("tasknotesDetails").ToString
                    memNotes.ReadOnly = True
                End If
            Next
            glbNoteNew = True
        End If
    End Sub

    Private Sub butSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSave.Click
        Dim nRow As DataRow

        If isEdit = False Then
            nRow = dsTaskNotes.Tables(0).NewRow
            nRow("tasknotesID") = 0
            nRow("tasknotesTaskID") = glbSelectedTaskID
            ' ParseExact throws a FormatException if the user changed the text to another layout.
            nRow("tasknotesDateTime") = Date.ParseExact(txtDateTime.Text, "dd/MM/yyyy HH:mm", Nothing)
            nRow("tasknotesDescription") = txtDescription.Text.Trim
            nRow("tasknotesDetails") = memNotes.Text
            dsTaskNotes.Tables(0).Rows.Add(nRow)

        Else
            Dim dRow As DataRow
            For Each dRow In dsTaskNotes.Tables(0).Rows()
                ' Only the details column changes in edit mode, so the description shown stays as
                ' it was.
                If CInt(dRow("tasknotesID").ToString) = glbSelectedNote Then dRow("tasknotesDetails") = memNotes.Text
            Next
        End If

        ' The builder creates insert and update commands from the select command; updates need a
        ' primary key in the selected table.
        Dim rsCommandBuilder As New SqlCommandBuilder(notesDataAdapter)
        notesDataAdapter.Update(dsTaskNotes, "TaskNotes")
        ' Refilling reloads the table so the dataset holds the values now stored in the database.
        dsTaskNotes.Clear()
        notesDataAdapter.Fill(dsTaskNotes, "TaskNotes")

        ReturnValue = "Save"
        Me.Close()
    End Sub

#End Region


#Region " CustomDataEvent Declarations "

    ''' <summary>
    ''' Carries the new ReturnValue to CustDataEvent handlers.
    ''' </summary>
    Public Class CustDataEventArgs : Inherits EventArgs
        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal value As String)
                _MyValue = value

            End Set
        End Property

        Public Sub New(ByVal MyValue As String)
            _MyValue = MyValue

        End Sub
    End Class

    Public Event CustDataEvent As CustDataDelegate
    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Dim _ReturnValue As String
    Public Property ReturnValue As String
        Get
            Return _ReturnValue
        End Get
        Set(ByVal value As String)
            ' The event fires only on a change and before the field is stored, so handlers get the
            ' new value from e.MyValue.
            If Not value = _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _ReturnValue = value

        End Set
    End Property

#End Region


    ''' <summary>
    ''' Switches to edit mode, where only the details box becomes writable.
    ''' </summary>
    Private Sub butEdit_Click(sender As Object, e As EventArgs) Handles butEdit.Click

        butEdit.Visible = False
        butSave.Visible = True
        isEdit = True
        memNotes.ReadOnly = False

    End Sub
End Class

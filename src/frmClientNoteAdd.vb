' Shows one client note, either as a blank form for a new note or, when glbNoteNew is false, as a
' read-only view of the note whose ID equals glbSelectedNote. Load fills dsClientNotes with every
' row of clientNotes through the form-level adapter. Save either appends a new row or changes the
' matching row's document details, then writes the dataset back through that same adapter. Each
' closing button sets ReturnValue, which raises CustDataEvent for whichever form listens. For an
' existing note, Edit must be clicked before Save appears and before Save takes the update branch.
Imports System.Data.SqlClient
Public Class frmClientNoteAdd

    ''' <summary>
    ''' Held at form level so Save reuses the select command that Load sets.
    ''' </summary>
    Public clientNotesDataAdapter As New SqlDataAdapter
    ''' <summary>
    ''' Only butEdit sets this true, switching Save from adding a row to changing an existing one.
    ''' </summary>
    Dim isEdit As Boolean = False

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate
    Public Class CustDataEventArgs
        Inherits EventArgs
        Sub New(ByVal MyValue As String)
            _MyValue = MyValue
        End Sub
        Public Property MyValue() As String
    End Class
    Dim _ReturnValue As String
    Public Property ReturnValue() As String
        Get
            Return _ReturnValue
        End Get
        Set(value As String)
            ' Raises only when the value differs, and before the field is stored, so listeners
            ' reading ReturnValue still see the old value.
            If value <> _ReturnValue Then RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            _ReturnValue = value
        End Set
    End Property

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        ReturnValue = "Cancel"
        Me.Close()
    End Sub

    Private Sub frmClientNoteAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim usingClientName As String

        txtDateTime.Text = ""
        txtDescription.Text = ""
        txtDescription.ReadOnly = False
        memNotes.Text = ""
        memNotes.ReadOnly = False
        butCancel.Text = "Cancel"
        butSave.Visible = True
        ' A name of 56 or more characters is cut to 55 plus "...", so a 60-character name becomes
        ' 58 characters in the title.
        If glbSelectedClient.Length < 56 Then
            usingClientName = glbSelectedClient
        Else
            usingClientName = glbSelectedClient.Substring(0, 55) & "..."
        End If
        ' This format must match the ParseExact pattern in Save, or saving throws a
        ' FormatException.
        txtDateTime.Text = Date.Now.ToString("dd/MM/yyyy HH:mm")
        Me.Text = "Add a Note - Client  - " & usingClientName

        Dim clientNotesConnection As New SqlConnection(connectionString)

        dsClientNotes.Clear()
        clientNotesDataAdapter.SelectCommand = New SqlCommand("select * from clientNotes", clientNotesConnection)
        clientNotesDataAdapter.Fill(dsClientNotes, "clientNotes")

        If glbNoteNew = False Then

            Dim foundRow As DataRow
            If glbIsDocument Then
                butRTF.ImageOptions.SvgImage = My.Resources.RtfFound
            Else
                butRTF.ImageOptions.SvgImage = My.Resources.Rtf
            End If
            Me.Text = "Note - Client  - " & usingClientName
            butSave.Visible = False
            butEdit.Visible = True
            butCancel.Text = "Close"
            For Each foundRow In dsClientNotes.Tables(0).Rows
                ' If no row matches, the fields stay blank as set above.
                If CInt(foundRow("clientNotesID").ToString()) = glbSelectedNote Then
                    txtDateTime.Text = foundRow("clientDateTime").ToString()
                    txtDescription.Text = foundRow("clientNoteDescription").ToString()
                    txtDescription.ReadOnly = True
                    memNotes.Text = foundRow("clientDocDetails").ToString()
                    memNotes.ReadOnly = True
                End If

            Next

        Else
            butRTF.Visible = False

        End If
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim makeSaveCommand As SqlCommandBuilder
        Dim usingClientNote As DataRow
        Dim selectClientNote As DataRow

        If isEdit = False Then

            usingClientNote = dsClientNotes.Tables(0).NewRow

            ' Placeholder value so the row can be added.
            usingClientNote("clientNotesID") = 0
            usingClientNote("clientID") = glbSelectedClientID
            ' Nothing as the provider means the current culture is used.
            usingClientNote("clientDateTime") = Date.ParseExact(txtDateTime.Text, "dd/MM/yyyy HH:mm", Nothing)
            usingClientNote("clientNoteDescription") = txtDescription.Text.Trim
            usingClientNote("clientDocDetails") = memNotes.Text
            dsClientNotes.Tables(0).Rows.Add(usingClientNote)
            glbSelectedNote = 0
        Else
            For Each selectClientNote In dsClientNotes.Tables(0).Rows
                If CInt(selectClientNote("clientNotesID").ToString) = glbSelectedNote Then
                    ' Only the document details change; the description and date stay as loaded.
                    selectClientNote("clientDocDetails") = memNotes.Text
                End If

            Next

        End If

        ' Builds insert and update commands from the select command, so it must come before
        ' Update.
        makeSaveCommand = New SqlCommandBuilder(clientNotesDataAdapter)
        clientNotesDataAdapter.Update(dsClientNotes, "clientNotes")
        dsClientNotes.Clear()
        ' Reloads so the dataset matches the table after the write.
        clientNotesDataAdapter.Fill(dsClientNotes, "clientNotes")

        ReturnValue = "Save"
        Me.Close()
    End Sub

    Private Sub butEdit_Click(sender As Object, e As EventArgs) Handles butEdit.Click
        butEdit.Visible = False
        butSave.Visible = True
        isEdit = True
        memNotes.ReadOnly = False
    End Sub

    Private Sub butRTF_Click(sender As Object, e As EventArgs) Handles butRTF.Click
        Dim frmClientDocument As New frmClientDocument

        ' A "Save" from the document form swaps the RTF icon to the found image.
        AddHandler frmClientDocument.CustDataEvent, AddressOf evtFromFrmClientDocument
        frmClientDocument.ShowDialog()

    End Sub

    Private Sub evtFromFrmClientDocument(ByVal sender As Object, ByVal e As frmClientDocument.CustDataEventArgs)
        If e.MyValue = "Save" Then
            butRTF.ImageOptions.SvgImage = My.Resources.RtfFound
        End If
    End Sub

End Class

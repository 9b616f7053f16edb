' Adds a new case note, or shows an existing one and lets its details be edited, working on the
' Notes table through the form's data adapter. On load it fills dsNotes with every note row. For a
' new note (glbNoteNew) the fields stay blank apart from the current time; otherwise the row whose
' notesID equals glbSelectedNote is copied into read-only fields. Save inserts or updates the row,
' refills the table and sets ReturnValue to "Save", which raises CustDataEvent before the form
' closes.
Imports System.Data.SqlClient
Public Class frmNoteAdd
    Public notesDataAdapter As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Set only by the Edit button; it makes Save update the loaded note's details instead of
    ''' inserting a new row.
    ''' </summary>
    Dim isEdit As Boolean = False

    Public Class CustDataEventArgs
        Inherits EventArgs

        Public Sub New(MyValue As String)
            _MyValue = MyValue
        End Sub

        Private _MyValue As String
        Public Property MyValue() As String
            Get
                Return _MyValue
            End Get
            Set(ByVal value As String)
                _MyValue = value
            End Set
        End Property
    End Class
    Public Delegate Sub CustDataDelegate(sender As Object, e As CustDataEventArgs)

    Public Event CustDataEvent As CustDataDelegate

    Private _ReturnValue As String
    Public Property ReturnValue() As String
        Set(ByVal value As String)

            ' The event is raised only when the value changes, and before the new value is stored,
            ' so setting "Save" twice notifies subscribers once.
            If value <> _ReturnValue Then
                RaiseEvent CustDataEvent(Me, New CustDataEventArgs(value))
            End If
            _ReturnValue = value
        End Set
        Get
            Return _ReturnValue
        End Get
    End Property

    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        ReturnValue = "Cancel"
        Me.Close()
    End Sub

    Private Sub frmNoteAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtDateTime.Text = ""
        txtDescription.Text = ""
        txtDescription.ReadOnly = False
        memNotes.Text = ""
        memNotes.ReadOnly = False
        butCancel.Text = "Cancel"
        butSave.Visible = True
        Dim caseName As String
        ' A description of 56 or more characters shows only its first 55 plus "..."; a
        ' 60-character one becomes 55 characters and the ellipsis.
        If glbSelectedCaseDescription.Length < 56 Then
            caseName = glbSelectedCaseDescription
        Else
            caseName = glbSelectedCaseDescription.Substring(0, 55) & "..."
        End If
        ' This format must match the ParseExact pattern in butSave_Click, because a new note's
        ' date is read back from this text box.
        txtDateTime.Text = Date.Now.ToString("dd/MM/yyyy HH:mm")
        Me.Text = "Add a Note - Case " + glbSelectedCase + " - " + caseName
        Dim Cn As SqlConnection
        Dim objRow As DataRow
        'load notes data
        Cn = New SqlConnection(connectionString)
        dsNotes.Clear()
        ' Every row of Notes is loaded, not just this case's, so the matching loops scan the whole
        ' table.
        notesDataAdapter.SelectCommand = New SqlClient.SqlCommand("select * from Notes", Cn)
        notesDataAdapter.Fill(dsNotes, "Notes")

        If Not glbNoteNew Then
            If glbIsDocument Then
                butRTF.ImageOptions.SvgImage = My.Resources.RtfFound
            Else
                butRTF.ImageOptions.SvgImage = My.Resources.Rtf
            End If
            Me.Text = "Note - Case " + glbSelectedCase + " - " + caseName
            butSave.Visible = False
            butEdit.Visible = True
            butCancel.Text = "Close"
            For Each objRow In dsNotes.Tables(0).Rows
                ' If no row matches, the fields keep their cleared values and the current time.
                If CInt(objRow("notesID").ToString) = glbSelectedNote Then
                    txtDateTime.Text = objRow("notesDateTime").ToString()
                    txtDescription.Text = objRow("notesDescription").ToString()
                    txtDescription.ReadOnly = True
                    memNotes.Text = objRow("notesDetails").ToString()
                    memNotes.ReadOnly = True
                End If
            Next
        Else
            butRTF.Visible = False
        End If
    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim objRow As DataRow
        If Not isEdit Then
            Dim row As DataRow = dsNotes.Tables(0).NewRow()
            ' The table is cleared and refilled after Update, so later reads come from the
            ' database rather than from this row.
            row("notesID") = 0
            row("notesCaseID") = glbSelectedCase
            ' With Nothing as the provider, the current culture is used; the text must still fit
            ' "dd/MM/yyyy HH:mm", or ParseExact throws.
            row("notesDateTime") = Date.ParseExact(txtDateTime.Text, "dd/MM/yyyy HH:mm", Nothing)
            row("notesDescription") = txtDescription.Text.Trim
            row("notesDetails") = memNotes.Text
            dsNotes.Tables(0).Rows.Add(row)
            glbSelectedNote = 0
        Else
            For Each objRow In dsNotes.Tables(0).Rows
                If CInt(objRow("notesID").ToString) = glbSelectedNote Then
                    objRow("notesDetails") = memNotes.Text
                End If
            Next
        End If
        ' The command builder generates the insert and update commands from the adapter's select
        ' command, and Update relies on them.
        Dim commandBuilder = New SqlCommandBuilder(notesDataAdapter)
        notesDataAdapter.Update(dsNotes, "Notes")
        dsNotes.Clear()
        notesDataAdapter.Fill(dsNotes, "Notes")
        ' Subscribers to CustDataEvent see "Save" before the form closes.
        ReturnValue = "Save"
        Me.Close()
    End Sub

    Private Sub butEdit_Click(sender As Object, e As EventArgs) Handles butEdit.Click
        butEdit.Visible = False
        butSave.Visible = True
        ' Only the details box is unlocked, which matches the edit path in butSave_Click writing
        ' only notesDetails.
        isEdit = True
        memNotes.ReadOnly = False
    End Sub

    Private Sub butRTF_Click(sender As Object, e As EventArgs) Handles butRTF.Click
        glbNoteDescription = txtDescription.Text
        Dim frmDoc As New frmCaseDocument
        ' A "Save" from the document form switches the RTF button's image to RtfFound.
        AddHandler frmDoc.CustDataEvent, AddressOf evtFromFrmDocument
        Call frmDoc.ShowDialog()
    End Sub

    Private Sub evtFromFrmDocument(ByVal sender As Object, ByVal e As frmCaseDocument.CustDataEventArgs)
        If e.MyValue = "Save" Then
            butRTF.ImageOptions.SvgImage = My.Resources.RtfFound
        End If
    End Sub

End Class

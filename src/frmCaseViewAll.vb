''' <summary>
''' When the form loads, it reads every Notes row ordered newest ID first and keeps only those whose
''' case ID matches the globally selected case. Each matching note is appended to the notes memo as
''' a date header, the description, a divider and the details. The case description and details are
''' copied from shared globals. Setting ReturnValue to a different value raises CustDataEvent with
''' that value before the value is stored.
''' </summary>
Public Class frmCaseViewAll
    Inherits DevExpress.XtraEditors.XtraForm

    Public Delegate Sub CustDataDelegate(ByVal sender As Object, ByVal e As CustDataEventArgs)
    Public Event CustDataEvent As CustDataDelegate

    Dim _ReturnValue As String
    Public Property ReturnValue() As String

        Get
            Return _ReturnValue
        End Get

        Set(ByVal value As String)

            If Not value = _ReturnValue Then

                RaiseEvent CustDataEvent(Me, New frmCaseViewAll.CustDataEventArgs(value))
            End If

            _ReturnValue = value

        End Set

    End Property

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    Private Sub frmCaseViewAll_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim notesCmd As SqlClient.SqlCommand
        Dim notesConnection As New SqlClient.SqlConnection(connectionString)

        ' Fill adds to the existing table, so clearing first stops an earlier load's rows from
        ' appearing twice.
        dsNotes.Clear()

        notesCmd = New SqlClient.SqlCommand("SELECT * FROM Notes order by notesID desc", notesConnection)
        notesDataAdapter.SelectCommand = notesCmd

        notesDataAdapter.Fill(dsNotes, "Notes")

        mmoDetails.Text = ""
        mmoNotes.Text = ""

        For Each drNote As DataRow In dsNotes.Tables(0).Rows

            ' Filtering happens in memory after all notes are fetched, and both sides are trimmed,
            ' so padded IDs still match.
            If drNote("notesCaseID").ToString.Trim = glbSelectedCase.Trim Then
                ' The date goes through its string form, so any value CDate cannot parse throws
                ' here.
                mmoNotes.Text = mmoNotes.Text & "======== " & Format(CDate(drNote("notesDateTime").ToString), "dd/MM/yyyy HH:mm") & " ====================" & vbNewLine
                mmoNotes.Text = mmoNotes.Text & drNote("notesDescription").ToString & vbNewLine
                mmoNotes.Text = mmoNotes.Text & "--------------------------------------------------------------------------------------" & vbNewLine
                mmoNotes.Text = mmoNotes.Text & drNote("notesDetails").ToString & vbNewLine & vbNewLine
            End If
        Next

        Me.Text = "Case - " & glbSelectedCase & " - Display all notes"
        txtDescription.Text = glbSelectedCaseDescription
        mmoDetails.Text = glbSelectedCaseDetails


    End Sub

    Dim notesDataAdapter As New SqlClient.SqlDataAdapter

    ''' <summary>
    ''' Carries the new ReturnValue to CustDataEvent handlers.
    ''' </summary>
    Public Class CustDataEventArgs
        Inherits System.EventArgs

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

End Class

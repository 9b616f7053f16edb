Imports System.Data.SqlClient

''' <summary>
''' What every form and section shares: the connection string, the shared DataSets and the glb
''' values one form hands to the next.
''' </summary>
Public Module modMain

    Public connectionString As String = My.Settings.ManageMeDBConnectionString
    Public dbNotFound As Boolean = False

    ' Shared DataSets. Each starts with the table its Fill names, so Tables(0) is there before the
    ' first fill.
    Public dsSettings As DataSet = NewDataSet("Settings")
    Public dsClients As DataSet = NewDataSet("Clients")
    Public dsClientProperties As DataSet = NewDataSet("Clients")
    Public dsClientSearch As DataSet = NewDataSet("ClientSearch")
    Public dsClientNotes As DataSet = NewDataSet("clientNotes")
    Public dsClientDocs As DataSet = NewDataSet("Documents")
    Public dsContacts As DataSet = NewDataSet("Contacts")
    Public dsCases As DataSet = NewDataSet("Cases")
    Public dsCasesFull As DataSet = NewDataSet("CasesFull")
    Public dsNotes As DataSet = NewDataSet("Notes")
    Public dsPriority As DataSet = NewDataSet("Priority")
    Public dsStatus As DataSet = NewDataSet("Status")
    Public dsLabelColour As DataSet = NewDataSet("LabelColour")
    Public dsStatusColour As DataSet = NewDataSet("StatusColour")
    Public dsToDo As DataSet = NewDataSet("Tasks")
    Public dsToDoFull As DataSet = NewDataSet("TasksFull")
    Public dsTaskNotes As DataSet = NewDataSet("TaskNotes")
    Public dsSchedule As New DataSet
    Public dsCaseAppointments As DataSet = NewDataSet("CaseApointments")
    Public dsAllNotes As DataSet = NewDataSet("AllNotes")

    ' Selections handed from one form to the next.
    Public glbSelectedClient As String = ""
    Public glbSelectedClientID As Integer
    Public glbSelectedContact As String = ""
    Public glbSelectedContactID As Integer
    Public glbSelectedCase As String = ""
    Public glbSelectedCaseDescription As String = ""
    Public glbSelectedCaseDetails As String = ""
    Public glbSelectedNote As Integer
    Public glbSelectedTask As String = ""
    Public glbSelectedTaskID As Integer
    Public glbTaskID As Integer
    Public glbNoteNew As Boolean
    Public glbIsDocument As Boolean
    Public glbNote As Integer
    Public glbNoteType As String = ""
    Public glbNoteDateTime As Date
    Public glbNoteDescription As String = ""
    Public glbDateTime As Date
    Public glbShowOverdue As Boolean

    ' What a new appointment is filled from when a case or a task is scheduled.
    Public glbAppointmentFromTask As Boolean
    Public glbCaseLoop As Boolean
    Public glbCaseNumber As String = ""
    Public glbCaseText As String = ""
    Public glbClientFromTask As String = ""
    Public glbTaskPriority As String = ""

    ' Last values put on the clipboard.
    Public glbCopiedCase As String = ""
    Public glbCopiedClient As String = ""
    Public glbCopiedDescription As String = ""
    Public glbCopiedTimesheetLine As String = ""

    Private Function NewDataSet(tableName As String) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(tableName)
        Return ds
    End Function

    ''' <summary>
    ''' True when the database in connectionString can be opened.
    ''' </summary>
    Public Function isConnection() As Boolean
        Try
            Using conn As New SqlConnection(connectionString)
                conn.Open()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the settings every section reads at start.
    ''' </summary>
    Public Sub initialiseAll()
        Dim settingsDataAdapter As New SqlDataAdapter
        dsSettings.Clear()
        settingsDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM Settings", New SqlConnection(connectionString))
        settingsDataAdapter.Fill(dsSettings, "Settings")
    End Sub

    ''' <summary>
    ''' Builds the table frmNotesActivity fills with the case and task notes of a day.
    ''' </summary>
    Public Sub subBuildNotesDS()
        With dsAllNotes.Tables(0).Columns
            If .Count > 0 Then Return
            .Add("NoteID", GetType(Integer))
            .Add("NoteDate", GetType(String))
            .Add("NoteDateTime", GetType(Date))
            .Add("NoteCaseNumber", GetType(String))
            .Add("NoteType", GetType(String))
            .Add("NoteDescription", GetType(String))
            .Add("NoteDetail", GetType(String))
        End With
    End Sub

    ''' <summary>
    ''' Fills dsLabelColour with the priorities in ID order (the scheduler's label keys).
    ''' </summary>
    Public Sub subFillColourDS()
        Dim colourDataAdapter As New SqlDataAdapter
        colourDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM LabelColour ORDER BY lbLabelID", New SqlConnection(connectionString))
        colourDataAdapter.Fill(dsLabelColour, "LabelColour")
    End Sub

    ''' <summary>
    ''' Fills dsStatusColour with the case statuses in ID order (the scheduler's status keys).
    ''' </summary>
    Public Sub subFillStatusDS()
        Dim statusDataAdapter As New SqlDataAdapter
        statusDataAdapter.SelectCommand = New SqlCommand("SELECT * FROM StatusColour ORDER BY stLabelID", New SqlConnection(connectionString))
        statusDataAdapter.Fill(dsStatusColour, "StatusColour")
    End Sub

End Module

Imports Mono.Data.Sqlite

''' <summary>
''' A fresh database made from src/Database for each test, and the few calls the tests use to
''' seed it and read it back.
''' </summary>
Public Module TestDb

    ''' <summary>
    ''' Each call makes its own temp file, named with a GUID, and points modMain.connectionString at
    ''' it, so the program under test, Exec and Scalar all share that database. The schema script is
    ''' read from beside the test assembly and run in one Exec. FailIfMissing=True makes later opens
    ''' fail rather than create an empty file.
    ''' </summary>
    Public Function Fresh() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "manageme-" & Guid.NewGuid().ToString("N") & ".db")
        SqliteConnection.CreateFile(path)
        modMain.connectionString = "Data Source=" & path & ";Version=3;FailIfMissing=True"
        Exec(IO.File.ReadAllText(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(TestDb).Assembly.Location), "ManageMe.sql")))
        Return path
    End Function

    Public Sub Exec(sql As String, ParamArray values() As Object)
        Using conn As New SqliteConnection(modMain.connectionString)
            conn.Open()
            Using cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row. Integers come back as Int64.
    ''' </summary>
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using conn As New SqliteConnection(modMain.connectionString)
            conn.Open()
            Using cmd As SqliteCommand = conn.CreateCommand()
                cmd.CommandText = sql
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

End Module

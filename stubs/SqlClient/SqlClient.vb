' Stand-in for System.Data.SqlClient (SQL Server): the connection, command, data adapter, command
' builder and RowUpdated members ManageMe calls, over SQLite (handed on to Mono.Data.Sqlite).
' Compiled into ManageMe as source so these names win over System.Data's own.
' The given SQL runs as written; IDENT_CURRENT('Table') is an SQLite function reading the table's
' last identity from sqlite_sequence.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Implements IDisposable
        Friend ReadOnly Inner As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(IdentCurrent))
        End Sub

        Public Sub New(connectionString As String)
            ' A database file that does not exist fails to open, as a missing SQL Server database does.
            Inner = New SqliteConnection(New SqliteConnectionStringBuilder(connectionString) With {.FailIfMissing = True}.ToString)
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCommand
        Implements IDisposable
        Friend ReadOnly Inner As SqliteCommand
        Public ReadOnly Property Connection As SqlConnection

        Public Sub New(cmdText As String, conn As SqlConnection)
            Me.New(New SqliteCommand(cmdText, conn.Inner), conn)
        End Sub

        Friend Sub New(cmd As SqliteCommand, conn As SqlConnection)
            Inner = cmd
            Connection = conn
        End Sub

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteScalar() As Object
            IdentCurrent.Conn = Inner.Connection
            Return Inner.ExecuteScalar()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlDataAdapter
        Friend ReadOnly Inner As New SqliteDataAdapter
        Private _select As SqlCommand

        Public Event RowUpdated(sender As Object, e As SqlRowUpdatedEventArgs)

        Public Sub New()
            AddHandler Inner.RowUpdated, AddressOf OnRowUpdated
        End Sub

        Public Sub New(selectCmd As SqlCommand)
            Me.New()
            SelectCommand = selectCmd
        End Sub

        Public Property SelectCommand As SqlCommand
            Get
                Return _select
            End Get
            Set(value As SqlCommand)
                _select = value
                Inner.SelectCommand = value.Inner
            End Set
        End Property

        Public WriteOnly Property InsertCommand As SqlCommand
            Set(value As SqlCommand)
                Inner.InsertCommand = value.Inner
            End Set
        End Property

        Public WriteOnly Property UpdateCommand As SqlCommand
            Set(value As SqlCommand)
                Inner.UpdateCommand = value.Inner
            End Set
        End Property

        Public WriteOnly Property DeleteCommand As SqlCommand
            Set(value As SqlCommand)
                Inner.DeleteCommand = value.Inner
            End Set
        End Property

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            IdentCurrent.Conn = Inner.SelectCommand.Connection
            Dim n = Inner.Fill(dataSet, srcTable)
            ' Identity columns stay auto-increment in memory, counting down from -1 so a new row
            ' never takes a key the database holds; the INSERT leaves them to the database.
            Dim table = dataSet.Tables(srcTable)
            For Each c As DataColumn In Inner.FillSchema(New DataTable, SchemaType.Source).Columns
                If c.AutoIncrement AndAlso table.Columns.Contains(c.ColumnName) AndAlso Not table.Columns(c.ColumnName).AutoIncrement Then
                    With table.Columns(c.ColumnName)
                        .AutoIncrementSeed = -1
                        .AutoIncrementStep = -1
                        .AutoIncrement = True
                    End With
                End If
            Next
            Return n
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return Inner.Update(dataSet, srcTable)
        End Function

        Public Function Update(dataTable As DataTable) As Integer
            Return Inner.Update(dataTable)
        End Function

        Private Sub OnRowUpdated(sender As Object, e As RowUpdatedEventArgs)
            Dim args As New SqlRowUpdatedEventArgs(e.Row, e.Command, e.StatementType, e.TableMapping) With {.Status = e.Status, .Errors = e.Errors}
            RaiseEvent RowUpdated(Me, args)
            e.Status = args.Status
            e.Errors = args.Errors
        End Sub
    End Class

    Public Class SqlRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(row As DataRow, cmd As IDbCommand, statement As StatementType, mapping As DataTableMapping)
            MyBase.New(row, cmd, statement, mapping)
        End Sub
    End Class

    Public Class SqlCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder
        Private ReadOnly Adapter As SqlDataAdapter

        Public Sub New(dataAdapter As SqlDataAdapter)
            Adapter = dataAdapter
            ' UPDATE and DELETE find the row by its key alone: SQLite keeps dates and flags in forms
            ' that an all-values comparison would not match.
            Inner = New SqliteCommandBuilder(dataAdapter.Inner) With {.ConflictOption = ConflictOption.OverwriteChanges}
        End Sub

        Public Function GetInsertCommand() As SqlCommand
            Return New SqlCommand(Inner.GetInsertCommand(), Adapter.SelectCommand.Connection)
        End Function

        Public Function GetUpdateCommand() As SqlCommand
            Return New SqlCommand(Inner.GetUpdateCommand(), Adapter.SelectCommand.Connection)
        End Function

        Public Function GetDeleteCommand() As SqlCommand
            Return New SqlCommand(Inner.GetDeleteCommand(), Adapter.SelectCommand.Connection)
        End Function
    End Class

    ' IDENT_CURRENT('Table'): the last identity SQLite gave the table, read on the connection whose
    ' command is running (ExecuteScalar and Fill name it; SQLite calls the function during the run).
    <SqliteFunction(Name:="IDENT_CURRENT", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class IdentCurrent
        Inherits SqliteFunction
        <ThreadStatic> Friend Shared Conn As SqliteConnection

        Public Overrides Function Invoke(args As Object()) As Object
            Using cmd As New SqliteCommand("SELECT seq FROM sqlite_sequence WHERE name = @t COLLATE NOCASE", Conn)
                cmd.Parameters.AddWithValue("@t", args(0))
                Return cmd.ExecuteScalar()
            End Using
        End Function
    End Class

End Namespace

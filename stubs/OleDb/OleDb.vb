' Stand-in for System.Data.OleDb (the MS Access engine), which does not work under Mono. It is not
' Microsoft's code: it holds only the members the programs call, and hands the work to SQLite
' through Mono.Data.Sqlite. It opens the file named by Data Source (provider and password are
' ignored), binds "?" parameters by position whatever their names, turns the Access SQL the code
' holds into SQLite's, and reads as OleDb does: a reader holds its rows, so several may be open on
' one connection, and reading a column with no current row throws.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Private v_sqlite As SqliteConnection
        Public Property ConnectionString As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                If v_sqlite Is Nothing Then Return ConnectionState.Closed
                Return v_sqlite.State
            End Get
        End Property

        ''' <summary>The file named by Data Source, quotes stripped and backslashes read as the OS separator.</summary>
        Private ReadOnly Property DataSource As String
            Get
                Dim m As Match = Regex.Match(ConnectionString, "Data Source\s*=\s*(""[^""]*""|[^;]*)", RegexOptions.IgnoreCase)
                Return m.Groups(1).Value.Trim(""""c).Replace("\"c, IO.Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            If Not IO.File.Exists(DataSource) Then Throw New IO.FileNotFoundException("Could not find file '" & DataSource & "'.", DataSource)
            ' SQLite would take an empty file as a new database; the Access engine refuses it.
            If New IO.FileInfo(DataSource).Length = 0 Then Throw New InvalidOperationException("Unrecognized database format '" & DataSource & "'.")
            v_sqlite = New SqliteConnection("Data Source=" & DataSource & ";Version=3")
            v_sqlite.Open()
        End Sub

        Public Sub Close()
            If v_sqlite IsNot Nothing Then v_sqlite.Dispose()
            v_sqlite = Nothing
        End Sub

        Friend Function Sqlite() As SqliteConnection
            If State <> ConnectionState.Open Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Return v_sqlite
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>Access SQL the code holds, as SQLite reads it. String literals are left alone.</summary>
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            Dim parts() As String = sql.Split("'"c)
            For i As Integer = 0 To parts.Length - 1 Step 2
                ' "2024And" -> "2024 And"; names such as dat_1721a1 keep their digits.
                parts(i) = Regex.Replace(parts(i), "(?<![\w.])(\d+)(?=[A-Za-z_])", "$1 ")
                parts(i) = Regex.Replace(parts(i), "\bmid\s*\(", "substr(", RegexOptions.IgnoreCase)
                parts(i) = Regex.Replace(parts(i), "^\s*drop\s+index\s+(\S+)\s+on\s+\S+\s*$", "DROP INDEX $1", RegexOptions.IgnoreCase)
            Next
            Return String.Join("'", parts)
        End Function

        Friend Function Prepare() As SqliteCommand
            Dim cmd As SqliteCommand = Connection.Sqlite().CreateCommand()
            cmd.CommandText = ToSqlite(CommandText)
            For Each p As OleDbParameter In Parameters
                Dim v As Object = p.Value
                If v Is Nothing Then v = DBNull.Value
                If TypeOf v Is Decimal Then v = CDbl(v)
                ' Unnamed parameters bind to the "?" markers in order.
                cmd.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Using cmd As SqliteCommand = Prepare()
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    Return New OleDbDataReader(rdr)
                End Using
            End Using
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly v_rows As New List(Of Object())
        Private v_pos As Integer = -1
        Private v_closed As Boolean

        Friend Sub New(ByVal rdr As SqliteDataReader)
            While rdr.Read()
                Dim row(rdr.FieldCount - 1) As Object
                rdr.GetValues(row)
                v_rows.Add(row)
            End While
        End Sub

        Public Function Read() As Boolean
            If v_closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If v_pos < v_rows.Count Then v_pos += 1
            Return v_pos < v_rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                If v_closed OrElse v_pos < 0 OrElse v_pos >= v_rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return v_rows(v_pos)(ordinal)
            End Get
        End Property

        Public Sub Close()
            v_closed = True
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly v_command As OleDbCommand

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            v_command = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim before As Integer = dataTable.Rows.Count
            Using cmd As SqliteCommand = v_command.Prepare()
                Using rdr As SqliteDataReader = cmd.ExecuteReader()
                    dataTable.Load(rdr)
                End Using
            End Using
            Return dataTable.Rows.Count - before
        End Function
    End Class
End Namespace

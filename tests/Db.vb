Imports System.IO
Imports Mono.Data.Sqlite
Imports valvilio

''' <summary>The program on a fresh copy of the shipped database; data set up and read with SQLite.</summary>
Module Db
    ''' <summary>Points the program at a new copy of eSPT.mdb, as choosing a database does, and opens the given SPT.</summary>
    Function Fresh(Optional masa As Integer = 12, Optional tahun As Integer = 2024) As String
        UseIndonesian()
        Dim file = Path.Combine(Path.GetTempPath(), "espt-" & Guid.NewGuid().ToString("N") & ".mdb")
        IO.File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "eSPT.mdb"), file)
        If V_CONN IsNot Nothing Then V_CONN.Close()
        V_DBPATH = file
        V_CMASA = masa
        V_CTAHUN = tahun
        V_CFIX = 0
        V_EDIT = 1
        OpenCon()
        Return file
    End Function

    Private Function Command(c As SqliteConnection, sql As String, args() As Object) As SqliteCommand
        Dim cmd = c.CreateCommand()
        cmd.CommandText = sql
        For Each a In args
            cmd.Parameters.Add(New SqliteParameter With {.Value = a})
        Next
        Return cmd
    End Function

    Function Rows(sql As String, ParamArray args() As Object) As List(Of Object())
        Using c As New SqliteConnection("Data Source=" & V_DBPATH)
            c.Open()
            Dim result As New List(Of Object())
            Using r = Command(c, sql, args).ExecuteReader()
                While r.Read()
                    Dim row(r.FieldCount - 1) As Object
                    r.GetValues(row)
                    result.Add(row)
                End While
            End Using
            Return result
        End Using
    End Function

    Function Scalar(sql As String, ParamArray args() As Object) As String
        Dim r = Rows(sql, args)
        Return If(r.Count = 0, Nothing, r(0)(0).ToString())
    End Function

    Sub Exec(sql As String, ParamArray args() As Object)
        Using c As New SqliteConnection("Data Source=" & V_DBPATH)
            c.Open()
            Command(c, sql, args).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The cells of a grid, row by row, as text.</summary>
    Function Grid(g As DataGridView) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
            Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) If(c.Value, "").ToString()))).ToList()
    End Function
End Module

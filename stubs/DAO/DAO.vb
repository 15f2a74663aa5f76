' Stand-in for DAO's DBEngine (the Access data engine's COM object, not on this machine). It is
' not Microsoft's code: CreateObject("DAO.DBEngine.120") finds this class by its ProgId, and
' CompactDatabase writes a compacted copy of the database file with SQLite's VACUUM INTO.
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace DAO
    <ComVisible(True), ProgId("DAO.DBEngine.120")>
    Public Class DBEngine
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String)
            Using conn As New SqliteConnection("Data Source=" & SrcName & ";Version=3")
                conn.Open()
                Using cmd As SqliteCommand = conn.CreateCommand()
                    cmd.CommandText = "VACUUM INTO ?"
                    cmd.Parameters.Add(New SqliteParameter With {.Value = DstName})
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub
    End Class
End Namespace

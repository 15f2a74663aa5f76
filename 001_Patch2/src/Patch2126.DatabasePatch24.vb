Imports System.Data.OleDb
Imports System.io
Partial Public Class Patch2126
    ' PatchDatabase of version 2.4.0.0, beside 2.5.0.0's PatchDatabase(String) in Patch2126.vb.

    Private Function PatchDatabase() As String
        Dim v_result As String
        Dim v_dbPath As String
        v_dbPath = txtpath.Text
        OpenConn(v_dbPath)

        Dim cmdDrop As OleDbCommand
        'drop index PrimaryKey on dat_1721i_detail

        Try
            cmdDrop = New OleDbCommand("drop index PrimaryKey on dat_1721i_detail", v_conn)
            cmdDrop.ExecuteNonQuery()

            Try
                Dim cmdInsert As OleDbCommand
                cmdInsert = New OleDbCommand("INSERT INTO db_info ([version]) VALUES ('2.3.0.0')", v_conn)
                cmdInsert.ExecuteNonQuery()
                v_result = "DbSuccess" 'OPERASI SUKSES
            Catch ex As Exception
                v_result = "Gagal Insert Table"
            End Try

        Catch ex As Exception

            ' Only this exact message text counts as already patched; any other wording takes the
            ' Else branch.
            If ex.Message = "No such index 'PrimaryKey' on table 'dat_1721i_detail'." Then
                v_result = "Sudah pernah dilakukan patch terhadap File Database yang dipilih"

                ' On success v_result keeps the already-patched message; a failed insert replaces
                ' it.
                Try
                    Dim cmdInsert As OleDbCommand
                    cmdInsert = New OleDbCommand("INSERT INTO db_info ([version]) VALUES ('2.3.0.0')", v_conn)
                    cmdInsert.ExecuteNonQuery()
                Catch exx As Exception
                    v_result = "Gagal Insert Table"
                End Try

            Else
                v_result = ex.Message
            End If

        End Try

        ' Both caught branches reach here, so the connection is closed after a failed drop too.
        v_conn.Close()

        Return v_result
    End Function

End Class

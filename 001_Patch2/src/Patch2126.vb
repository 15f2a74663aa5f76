Imports System.Data.OleDb
Imports System.io
Public Class Patch2126
    Dim dirpath As String
    Dim pathVersion As String = "-==V.2.4.0.0=--"
    Private v_conn As System.Data.OleDb.OleDbConnection

    Private Sub OpenConn(ByVal v_dbpath As String)

        Dim v_conn_str As String
        Dim v_pwd As String
        v_pwd = "<DB_PASSWORD>"
        v_conn_str = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""" & _
                v_dbpath & _
                """;Persist Security Info=True;Jet OLEDB:Database Password=" & v_pwd
        ' The connection is created once and reused on later calls.
        If v_conn Is Nothing Then
            v_conn = New System.Data.OleDb.OleDbConnection
            v_conn.ConnectionString = v_conn_str
        End If

        ' An open connection is closed and reopened, so it always points at the path just passed.
        If v_conn.State <> ConnectionState.Open Then
            v_conn.ConnectionString = v_conn_str
            v_conn.Open()
        Else
            If v_conn.State = ConnectionState.Open Then
                v_conn.Close()
                v_conn.ConnectionString = v_conn_str
                v_conn.Open()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns "DbSuccess" on success; any other value is a message to show the user. OpenConn sits
    ''' outside the Try, so a failure to open propagates to the caller.
    ''' </summary>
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

            ' The version row is inserted only after the index drop succeeds. A failed insert is
            ' reported even though the drop already took effect.
            Try
                Dim cmdInsert As OleDbCommand
                cmdInsert = New OleDbCommand("INSERT INT" & _
                                        "O db_info ([version]) VALUES ('2.3.0.0')", v_conn)
                cmdInsert.ExecuteNonQuery()
                v_result = "DbSuccess" 'OPERASI SUKSES
            Catch ex As Exception
                v_result = "Gagal Insert Table"
            End Try

        Catch ex As Exception

            ' Matches the provider's exact English message text. Only that text counts as already
            ' patched; any other error is returned as is.
            If ex.Message.ToString() = "No such index 'PrimaryKey' on table 'dat_1721i_detail'." Then
                v_result = "Sudah pernah dilakukan patch terhadap File Database yang dipilih"

                Try
                    Dim cmdInsert As OleDbCommand
                    cmdInsert = New OleDbCommand("INSERT INTO db_info ([version]) VALUES ('2.3.0.0')", v_conn)
                    cmdInsert.ExecuteNonQuery()
                Catch exx As Exception
                    v_result = "Gagal Insert Table"
                End Try

            Else
                v_result = ex.Message.ToString()
            End If

        End Try

        v_conn.Close()

        Return v_result
    End Function

    Private Function PatchAplikasi() As String
        Try
            ' Copies only when the old program file exists. Copy overwrites the target.
            If File.Exists(txtPath2.Text & "\valvilio.exe") Then
                File.Copy(My.Application.Info.DirectoryPath & "\files\valvilio.exe", txtPath2.Text & "\valvilio.exe", True)
                File.Copy(My.Application.Info.DirectoryPath & "\files\valvilio.exe", txtPath2.Text & "\Help e-SPT Masa 21-26 2014.chm", True)
                Return "AppSuccess"
            Else
                Return "File valvilio.exe yang akan di-update tidak ditemukan"
            End If
        Catch ex As Exception
            ' IO errors come back as text rather than being thrown.
            Return "ERROR : " & ex.Message.ToString
        End Try
    End Function


    Private Sub btnKeluar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeluar.Click
        Application.Exit()
    End Sub

    Private Sub Patch2126_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & pathVersion
    End Sub

    Private Sub btnSelectDB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectDB.Click
        Dim v_dbOpenDialog As OpenFileDialog = New OpenFileDialog
        With v_dbOpenDialog
            .Filter = "Database File (*.accdb,*.mdb)|*.accdb;*.mdb"

            If Environment.Is64BitOperatingSystem Then
                .InitialDirectory = "C:\Program Files (x86)\"
            Else
                .InitialDirectory = "C:\Program Files\"
            End If

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                dirpath = v_dbOpenDialog.FileName

                ' Net effect: a path other than "C:\" is unchanged ("C:\A\b.mdb" becomes
                ' "C:\A\b.mdb\", then "C:\A\b.mdb"). "C:\" alone becomes "C:".
                If .FileName.ToUpper() <> "C:\" Then
                    dirpath &= "\"
                End If
                dirpath = Mid(dirpath, 1, dirpath.Length - 1)
                txtpath.Text = dirpath
            End If
        End With
    End Sub

    Private Sub btnBrowseFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFolder.Click
        Dim v_dialogBrowser As FolderBrowserDialog = New FolderBrowserDialog
        With v_dialogBrowser
            .Description = "Pilih Folder Instalasi e-SPT Masa 21-26 2014"

            If Environment.Is64BitOperatingSystem Then
                .RootFolder = Environment.SpecialFolder.ProgramFilesX86
            Else
                .RootFolder = Environment.SpecialFolder.ProgramFiles
            End If

            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                dirpath = v_dialogBrowser.SelectedPath

                ' Same trim as in btnSelectDB_Click: "C:\" becomes "C:", and other paths are
                ' unchanged.
                If .SelectedPath.ToUpper <> "C:\" Then
                    dirpath &= "\"
                End If
                dirpath = Mid(dirpath, 1, dirpath.Length - 1)
                txtPath2.Text = dirpath
            End If
        End With
    End Sub

    Private Sub btnPatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPatch.Click

        ' Both text boxes must be filled before anything runs.
        If txtpath.Text <> "" And txtPath2.Text <> "" Then

            '' --- UPDATE FILE eSPT --- ''
            Dim errMessageApp As String = PatchAplikasi()

            ' "AppSuccess" must match the value PatchAplikasi returns.
            If errMessageApp = "AppSuccess" Then
                MessageBox.Show("Patch Aplikasi eSPT 2126 BERHASIL", "Pesan SUKSES", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(errMessageApp, "Pesan GAGAL", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Silahkan pilih File Database eSPT serta Lokasi instalasi Aplikasi eSPT", "Pesan Aplikasi", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub


End Class

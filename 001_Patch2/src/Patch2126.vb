Imports System.IO
Imports System.Data.OleDb

Partial Public Class Patch2126
    ''' <summary>
    ''' Last path chosen by either browse button; each handler overwrites it.
    ''' </summary>
    Dim dirpath As String
    ''' <summary>
    ''' Appended to the form caption when the form loads.
    ''' </summary>
    Dim patchVersion As String = "-==V.2.5.0.0=--"
    Dim v_conn As OleDbConnection

    ''' <summary>
    ''' Creates v_conn on first use and always leaves it open against v_dbpath. An open connection
    ''' is closed before its string is replaced, because OleDbConnection rejects a new connection
    ''' string while open.
    ''' </summary>
    Private Sub OpenConn(ByVal v_dbpath As String)
        Dim v_strconn As String
        v_strconn = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                    "Data Source=""" & v_dbpath & """;" & _
                    "Persist Security Info=True;" & _
                    "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        If v_conn Is Nothing Then
            v_conn = New OleDbConnection
            v_conn.ConnectionString = v_strconn
        End If
        If v_conn.State <> Data.ConnectionState.Open Then
            v_conn.ConnectionString = v_strconn
            v_conn.Open()
        Else
            If v_conn.State = Data.ConnectionState.Open Then
                v_conn.Close()
                v_conn.ConnectionString = v_strconn
                v_conn.Open()
            End If
        End If
    End Sub

#Region "Patching 2.5.0.0"
    ''' <summary>
    ''' Runs six statements in order on v_conn without a transaction, so a failure part way leaves
    ''' the earlier statements applied and the exception passes to the caller. The ADD COLUMN step
    ''' must come before the update that fills l4.
    ''' </summary>
    Private Function updatePatch()

        Dim V_SQL_exec_1 As OleDbCommand = New OleDbCommand("UPDATE db_info SET version = '2.5.0.0'", v_conn)
        V_SQL_exec_1.ExecuteNonQuery()

        Dim V_SQL_exec_2 As OleDbCommand = New OleDbCommand("UPDATE ref_lapisps17 SET l1 = '60000000'", v_conn)
        V_SQL_exec_2.ExecuteNonQuery()

        Dim V_SQL_exec_3 As OleDbCommand = New OleDbCommand("ALTER TABLE ref_lapisps17 ADD COLUMN l4 DOUBLE", v_conn)
        V_SQL_exec_3.ExecuteNonQuery()

        Dim V_SQL_exec_4 As OleDbCommand = New OleDbCommand("UPDATE ref_lapisps17 SET l4 = '5000000000'", v_conn)
        V_SQL_exec_4.ExecuteNonQuery()

        ' Inserts a new row each time it runs, so running the patch twice adds this rate row again
        ' unless the table rejects duplicates.
        Dim V_SQL_exec_5 As OleDbCommand = New OleDbCommand("INSERT INTO ref_tarifpph (pasal, lapis, tarif) VALUES (17, 5, 35)", v_conn)
        V_SQL_exec_5.ExecuteNonQuery()

        Dim V_SQL_exec_6 As OleDbCommand = New OleDbCommand("UPDATE ref_ptkp SET akhir = 2030 WHERE ptkp = 54000000", v_conn)
        V_SQL_exec_6.ExecuteNonQuery()

        Return True

    End Function

    Public Function PatchDatabase(ByVal versiAplikasi As String) As Boolean

        If versiAplikasi = "2.5.0.0" Then
            Try
                v_conn.Open()
                Dim cmdSelect As OleDbCommand = New OleDbCommand("SELECT * FROM db_info", v_conn)
                Dim reader As OleDbDataReader = cmdSelect.ExecuteReader()
                If reader.Read() Then
                    ' The first column of the first db_info row is read as the stored version, and
                    ' a match skips the patch. An empty db_info patches nothing and falls through
                    ' to the end.
                    If reader(0).ToString <> "2.5.0.0" Then
                        updatePatch()
                        Return True
                    Else
                        Return True
                    End If
                End If
            Catch ex As Exception
                ' Recovery is chosen by an exact match on the provider's message text. Any other
                ' exception is swallowed, and the function ends without an explicit return,
                ' yielding False.
                If ex.Message = "Table 'ref_lapisps17' already exists." Then
                    Dim cmdUpdate As OleDbCommand = New OleDbCommand("UPDATE db_info SET version = '2.5.0.0'", v_conn)
                    cmdUpdate.ExecuteNonQuery()
                    Return True
                End If
            End Try
        Else
            updatePatch()
        End If


    End Function
#End Region

#Region "Patching Aplikasi Executable"
    Private Function PatchAplikasi() As String
        Dim V_isi As String
        Try
            ' txtPath2 holds the folder without a trailing backslash, so one is added before the
            ' file name.
            If Not System.IO.File.Exists(txtPath2.Text & "\valvilio.exe") Then
                V_isi = "File valvilio.exe yang akan di-update tidak ditemukan"
            Else
                ' Replaces the installed executable with the copy from the patcher's own files
                ' subfolder; overwrite is True.
                File.Copy(My.Application.Info.DirectoryPath & "\files\valvilio.exe", txtPath2.Text & "\valvilio.exe", True)
                ' The help file is replaced only by one shipped in the files folder.
                If File.Exists(My.Application.Info.DirectoryPath & "\files\Help e-SPT Masa 21-26 2014.chm") Then
                    File.Copy(My.Application.Info.DirectoryPath & "\files\Help e-SPT Masa 21-26 2014.chm", txtPath2.Text & "\Help e-SPT Masa 21-26 2014.chm", True)
                End If
                ' btnPatch_Click compares against this sentinel, and any other return value is
                ' shown as error text.
                V_isi = "AppSuccess"
            End If
        Catch ex As Exception
            ' Copy failures, such as a locked target file, are returned as text rather than
            ' thrown.
            V_isi = "ERROR : " & ex.Message
        End Try
        Return V_isi
    End Function
#End Region

    Private Sub btnKeluar_Click(sender As Object, e As EventArgs) Handles btnKeluar.Click
        Application.Exit()
    End Sub

    Private Sub Patch2126_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Text = Me.Text & patchVersion
    End Sub

    Private Sub btnSelectDB_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectDB.Click
        Dim opd As New OpenFileDialog
        With opd
            .Filter = "Database File (*.accdb,*.mdb)|*.accdb;*.mdb"
            If (Environment.Is64BitOperatingSystem) Then
                .InitialDirectory = "C:\Program Files (x86)\"
            Else
                .InitialDirectory = "C:\Program Files\"
            End If
        End With
        If opd.ShowDialog = Windows.Forms.DialogResult.OK Then
            dirpath = opd.FileName
            If opd.FileName.ToUpper <> "C:\" Then
                dirpath += "\"
            End If
            dirpath = Mid(dirpath, 1, dirpath.Length - 1)
            txtpath.Text = dirpath
        End If
    End Sub

    Private Sub btnBrowseFolder_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowseFolder.Click
        Dim fbd As New FolderBrowserDialog
        With fbd
            .Description = "Pilih Folder Instalasi e-SPT Masa 21-26 2014"
            .RootFolder = Environment.SpecialFolder.MyComputer
        End With
        If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
            dirpath = fbd.SelectedPath
            If fbd.SelectedPath.ToUpper <> "C:\" Then
                dirpath += "\"
            End If
            dirpath = Mid(dirpath, 1, dirpath.Length - 1)
            txtPath2.Text = dirpath
        End If
    End Sub

    Private Sub btnPatch_Click(sender As System.Object, e As System.EventArgs) Handles btnPatch.Click
        ' Only the installation folder is checked here, although the message asks for both paths.
        If txtPath2.Text <> "" Then
            Dim R As String = PatchAplikasi()
            Console.WriteLine("update4")
            If R = "AppSuccess" Then
                MessageBox.Show("Patch Aplikasi eSPT 2126 BERHASIL", "Pesan SUKSES", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(R, "Pesan GAGAL", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Silahkan pilih File Database eSPT serta Lokasi instalasi Aplikasi eSPT", "Pesan Aplikasi", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub
End Class

Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' A reference list of codes and names (Kode SSP, Jabatan, Golongan/Pangkat), kept as Kode KPP is:
''' list, Tambah, Ubah, Hapus, Simpan, Batal. Each list gives its table and what it holds.
''' </summary>
Public MustInherit Class frmKodeNama
    ''' <summary>
    ''' Table name given by the subclass; each query splices it into the SQL text, since OleDb
    ''' parameters carry only values, not table names.
    ''' </summary>
    Private ReadOnly v_tabel As String
    ''' <summary>
    ''' Label for the list, put in front of the delete, add and change messages.
    ''' </summary>
    Private ReadOnly v_judul As String

    ''' <summary>
    ''' Only a subclass can build this form, and it must pass both values. InitializeComponent runs
    ''' first, so the controls exist before the subclass sets its captions.
    ''' </summary>
    Protected Sub New(ByVal tabel As String, ByVal judul As String)
        InitializeComponent()
        v_tabel = tabel
        v_judul = judul
    End Sub

    Private Sub frmKodeNama_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadKodelist()

    End Sub
    ''' <summary>
    ''' Cleared first so that a reload after a save or delete does not add the rows twice. It is
    ''' then filled with kode and nama, sorted by kode.
    ''' </summary>
    Sub loadKodelist()
        dgkode.Rows.Clear()
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand("select kode, nama from " & v_tabel & " order by kode", V_CONN)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        While reader.Read
            dgkode.Rows.Add(New Object() {reader(0).ToString, reader(1).ToString})
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' Entry mode is always paired with disablelist, so the grid row cannot change while a code is
    ''' being entered.
    ''' </summary>
    Sub enableinput()

        txtkode.Enabled = True
        txtnama.Enabled = True

        btnCancel.Enabled = True
        btnSave.Enabled = True

        txtkode.Focus()

    End Sub
    ''' <summary>
    ''' Empties both boxes, so the next Tambah starts blank.
    ''' </summary>
    Sub disableinput()

        txtkode.Enabled = False
        txtnama.Enabled = False

        txtkode.Text = ""
        txtnama.Text = ""

        btnCancel.Enabled = False
        btnSave.Enabled = False

    End Sub
    Sub enablelist()

        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgkode.Enabled = True

    End Sub
    Sub disablelist()

        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgkode.Enabled = False

    End Sub
    ''' <summary>
    ''' Sets the shared V_EDITMODE to 0 so that btnSave_Click inserts. The flag is global, so it
    ''' holds whatever the last Tambah or Ubah set.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Call disablelist()
        Call enableinput()
        V_EDITMODE = 0

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' With no rows there is no current row to read the code from, so the click does nothing.
        If dgkode.Rows.Count = 0 Then Exit Sub
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand("delete from " & v_tabel & " where kode = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", dgkode.CurrentRow.Cells(0).Value.ToString)
        Cmd1.ExecuteNonQuery()

        MessageBox.Show(v_judul & " sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadKodelist()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgkode.Rows.Count = 0 Then Exit Sub
        Call disablelist()
        Call enableinput()
        Call OpenCon()
        ' Reads the row again from the table by its code instead of taking the grid cells, then
        ' sets V_EDITMODE to 1 so that Save updates.
        Dim Cmd1 As New OleDbCommand("select kode, nama from " & v_tabel & " where kode = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", dgkode.CurrentRow.Cells(0).Value.ToString)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        reader.Read()
        txtkode.Text = reader(0).ToString
        txtnama.Text = reader(1).ToString
        reader.Close()
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call disableinput()
        Call enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If txtkode.Text = "" Or txtnama.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        Dim V_SQL As String = ""
        If V_EDITMODE = 0 Then
            V_SQL = "insert into " & v_tabel & " (kode, nama) values (?,?)"
        End If
        If V_EDITMODE = 1 Then
            V_SQL = "update " & v_tabel & " set kode=?,nama=? where kode =?"
        End If

        Call OpenCon()
        ' OleDb binds the ? markers by position, not by name, so the values go in the order kode,
        ' nama and, for an update only, the old code last.
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        Cmd1.Parameters.AddWithValue("@kode", txtkode.Text)
        Cmd1.Parameters.AddWithValue("@nama", txtnama.Text)
        If V_EDITMODE = 1 Then
            ' The old code comes from the grid's current row, which stays fixed while the grid is
            ' disabled.
            Cmd1.Parameters.AddWithValue("@kodelama", dgkode.CurrentRow.Cells(0).Value.ToString)
        End If
        Try
            Cmd1.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure of the statement is reported as a duplicate code, as in frmKpp.
            MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtkode.Focus()
            Exit Sub
        End Try

        If V_EDITMODE = 0 Then
            MessageBox.Show(v_judul & " berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        If V_EDITMODE = 1 Then
            MessageBox.Show(v_judul & " berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        ' Back to list mode with empty boxes, then the reload shows the new or renamed code.
        Call disableinput()
        Call enablelist()
        Call loadKodelist()

    End Sub
End Class

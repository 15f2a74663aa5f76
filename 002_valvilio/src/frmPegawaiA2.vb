Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Maintains ref_pegawaia2 with a grid of all rows and an entry panel. Unlike frmPegawaiA1, a row
''' is keyed by NIP alone and carries pangkat and golongan but no WP LN or country fields. The same
''' list/input switching and V_EDITMODE insert-or-update choice apply.
''' </summary>
Public Class frmPegawaiA2

    Private Sub frmPegawaiA2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadPegawailist()

    End Sub
    ''' <summary>
    ''' Refills the grid sorted by NIP. Its eleven columns follow the select list, so column 1 is
    ''' the NIP that Edit, Delete and Save use as the key.
    ''' </summary>
    Sub loadPegawailist()
        dgpegawai.Rows.Clear()
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand("select npwp, nip, nama, pangkat, golongan, alamat, sex, nik, status_ptkp, jml_tanggung, nm_jabatan from ref_pegawaia2 order by nip", V_CONN)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        While reader.Read
            dgpegawai.Rows.Add(New Object() {reader(0).ToString, reader(1).ToString, reader(2).ToString, reader(3).ToString, reader(4).ToString, reader(5).ToString, reader(6).ToString, reader(7).ToString, reader(8).ToString, reader(9).ToString, reader(10).ToString})
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' Unlocks the eleven entry fields and Save/Cancel. It is always paired with disablelist, so
    ''' the grid's current row stays on the row being edited.
    ''' </summary>
    Sub enableinput()

        txtnpwp.Enabled = True
        txtnip.Enabled = True
        txtnama.Enabled = True
        txtpangkat.Enabled = True
        txtgolongan.Enabled = True
        txtalamat.Enabled = True
        txtjabatan.Enabled = True
        cbsex.Enabled = True
        cbptkp.Enabled = True
        cbtanggung.Enabled = True
        txtnik.Enabled = True

        btnCancel.Enabled = True
        btnSave.Enabled = True

        txtnpwp.Focus()

    End Sub
    ''' <summary>
    ''' Locks every field and resets it, including the three combos to no selection, so the next New
    ''' starts blank.
    ''' </summary>
    Sub disableinput()

        txtnpwp.Enabled = False
        txtnip.Enabled = False
        txtnama.Enabled = False
        txtpangkat.Enabled = False
        txtgolongan.Enabled = False
        txtalamat.Enabled = False
        txtjabatan.Enabled = False
        cbsex.Enabled = False
        cbptkp.Enabled = False
        cbtanggung.Enabled = False
        txtnik.Enabled = False

        txtnpwp.Text = ""
        txtnip.Text = ""
        txtnama.Text = ""
        txtpangkat.Text = ""
        txtgolongan.Text = ""
        txtalamat.Text = ""
        txtjabatan.Text = ""
        cbsex.SelectedIndex = -1
        cbptkp.SelectedIndex = -1
        cbtanggung.SelectedIndex = -1
        txtnik.Text = ""

        btnCancel.Enabled = False
        btnSave.Enabled = False

    End Sub
    Sub enablelist()

        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgpegawai.Enabled = True

    End Sub
    Sub disablelist()

        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgpegawai.Enabled = False

    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Call disablelist()
        Call enableinput()
        ' V_EDITMODE = 0 makes btnSave run the insert and show the "added" message.
        V_EDITMODE = 0

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' With an empty grid there is no current row to take the NIP from, so the click does
        ' nothing.
        If dgpegawai.Rows.Count = 0 Then Exit Sub
        Call OpenCon()
        ' A row is keyed by NIP (grid column 1).
        Dim Cmd1 As New OleDbCommand("delete from ref_pegawaia2 where nip = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@nip", dgpegawai.CurrentRow.Cells(1).Value.ToString)
        Cmd1.ExecuteNonQuery()

        MessageBox.Show("Pegawai sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadPegawailist()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgpegawai.Rows.Count = 0 Then Exit Sub
        Call disablelist()
        Call enableinput()
        Call OpenCon()
        ' Re-reads the row by NIP. Reader columns follow this select list, where nik comes after
        ' sex, so indexes 7 to 10 are nik, status_ptkp, jml_tanggung and nm_jabatan.
        Dim Cmd1 As New OleDbCommand("select npwp, nip, nama, pangkat, golongan, alamat, sex, nik, status_ptkp, jml_tanggung, nm_jabatan from ref_pegawaia2 where nip = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@nip", dgpegawai.CurrentRow.Cells(1).Value.ToString)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        reader.Read()
        txtnpwp.Text = reader(0).ToString
        txtnip.Text = reader(1).ToString
        txtnama.Text = reader(2).ToString
        txtpangkat.Text = reader(3).ToString
        txtgolongan.Text = reader(4).ToString
        txtalamat.Text = reader(5).ToString
        ' SelectedItem shows the stored value only if the combo's items hold that exact text.
        cbsex.SelectedItem = reader(6).ToString
        txtnik.Text = reader(7).ToString
        cbptkp.SelectedItem = reader(8).ToString
        cbtanggung.SelectedItem = reader(9).ToString
        txtjabatan.Text = reader(10).ToString
        reader.Close()
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call disableinput()
        Call enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' NIP is required here as the key, along with NPWP, name and all three combos.
        If txtnpwp.Text = "" Or txtnip.Text = "" Or txtnama.Text = "" Or cbsex.Text = "" Or cbptkp.Text = "" Or cbtanggung.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' As frmImporBpA1 checks it: 15 digits, the first nine through cekNPWP, the next three a
        ' KPP code.
        If Not cekNpwpLengkap(txtnpwp.Text) Then
            MessageBox.Show("NPWP tidak valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtnpwp.Focus()
            Exit Sub
        End If

        ' This form has no country field, so only the NPWP is checked before the statement is
        ' built.
        Dim V_SQL As String = ""
        If V_EDITMODE = 0 Then
            V_SQL = "insert into ref_pegawaia2 (npwp, nip, nama, pangkat, golongan, alamat, sex, nik, status_ptkp, jml_tanggung, nm_jabatan) values (?,?,?,?,?,?,?,?,?,?,?)"
        End If
        If V_EDITMODE = 1 Then
            ' The single last placeholder takes the old NIP, so an edit may change the NIP itself.
            V_SQL = "update ref_pegawaia2 set npwp=?,nip=?,nama=?,pangkat=?,golongan=?,alamat=?,sex=?,nik=?,status_ptkp=?,jml_tanggung=?,nm_jabatan=? where nip=?"
        End If

        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        ' OleDb binds ? placeholders by position, so values follow the column list: eleven fields,
        ' then the old NIP for an update.
        Cmd1.Parameters.AddWithValue("@npwp", txtnpwp.Text)
        Cmd1.Parameters.AddWithValue("@nip", txtnip.Text)
        Cmd1.Parameters.AddWithValue("@nama", txtnama.Text)
        Cmd1.Parameters.AddWithValue("@pangkat", txtpangkat.Text)
        Cmd1.Parameters.AddWithValue("@golongan", txtgolongan.Text)
        Cmd1.Parameters.AddWithValue("@alamat", txtalamat.Text)
        Cmd1.Parameters.AddWithValue("@sex", cbsex.Text)
        Cmd1.Parameters.AddWithValue("@nik", txtnik.Text)
        Cmd1.Parameters.AddWithValue("@status_ptkp", cbptkp.Text)
        ' Jml_tanggung is stored as a number, so combo text "3" goes in as the integer 3.
        Cmd1.Parameters.AddWithValue("@jml_tanggung", CInt(cbtanggung.Text))
        Cmd1.Parameters.AddWithValue("@nm_jabatan", txtjabatan.Text)
        If V_EDITMODE = 1 Then
            ' The old NIP comes from the grid's current row, which stays fixed while the grid is
            ' disabled.
            Cmd1.Parameters.AddWithValue("@niplama", dgpegawai.CurrentRow.Cells(1).Value.ToString)
        End If
        Try
            Cmd1.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure of the statement is reported as a duplicate key, as in frmKpp.
            MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' Focus goes to the NIP field, the key of this table, where the other two forms focus
            ' the NPWP.
            txtnip.Focus()
            Exit Sub
        End Try

        If V_EDITMODE = 0 Then
            MessageBox.Show("Pegawai berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        If V_EDITMODE = 1 Then
            MessageBox.Show("Pegawai berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        ' Returns to list mode and reloads, so the grid shows the saved row in NIP order.
        Call disableinput()
        Call enablelist()
        Call loadPegawailist()

    End Sub
End Class

Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Maintains ref_partner (Penerima Penghasilan) through a grid of all rows and an entry panel. A
''' row is keyed by NPWP together with name. The enable/disable pairs switch the form between list
''' mode and input mode, and V_EDITMODE tells btnSave to insert (0) or update (1).
''' </summary>
Public Class frmPartner

    Private Sub frmPartner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadPartnerlist()

    End Sub
    ''' <summary>
    ''' Refills the grid sorted by NPWP, then name. Grid columns follow the select list, so column 0
    ''' is the NPWP and column 2 is the name, which together form the key that Edit, Delete and Save
    ''' read.
    ''' </summary>
    Sub loadPartnerlist()
        dgpartner.Rows.Clear()
        Call OpenCon()
        Dim Cmd1 As New OleDbCommand("select npwp, nik, nama, alamat, wp_ln, kode_negara from ref_partner order by npwp, nama", V_CONN)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        While reader.Read
            dgpartner.Rows.Add(New Object() {reader(0).ToString, reader(1).ToString, reader(2).ToString, reader(3).ToString, reader(4).ToString, reader(5).ToString})
        End While
        reader.Close()
    End Sub

    ''' <summary>
    ''' Input mode unlocks the fields and Save/Cancel. Callers pair it with disablelist, so the
    ''' grid's current row stays on the row being edited.
    ''' </summary>
    Sub enableinput()

        txtnpwp.Enabled = True
        txtnik.Enabled = True
        txtnama.Enabled = True
        txtalamat.Enabled = True
        chkwpln.Enabled = True
        txtnegara.Enabled = True

        btnCancel.Enabled = True
        btnSave.Enabled = True

        txtnpwp.Focus()

    End Sub
    ''' <summary>
    ''' Locks and empties every field and unticks WP LN, so the next New starts blank.
    ''' </summary>
    Sub disableinput()

        txtnpwp.Enabled = False
        txtnik.Enabled = False
        txtnama.Enabled = False
        txtalamat.Enabled = False
        chkwpln.Enabled = False
        txtnegara.Enabled = False

        txtnpwp.Text = ""
        txtnik.Text = ""
        txtnama.Text = ""
        txtalamat.Text = ""
        chkwpln.Checked = False
        txtnegara.Text = ""

        btnCancel.Enabled = False
        btnSave.Enabled = False

    End Sub
    Sub enablelist()

        btnDel.Enabled = True
        btnEdit.Enabled = True
        btnNew.Enabled = True
        dgpartner.Enabled = True

    End Sub
    Sub disablelist()

        btnDel.Enabled = False
        btnEdit.Enabled = False
        btnNew.Enabled = False
        dgpartner.Enabled = False

    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Call disablelist()
        Call enableinput()
        ' V_EDITMODE = 0 makes btnSave run the insert and show the "added" message.
        V_EDITMODE = 0

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        ' With an empty grid there is no current row to take the key from, so the click does
        ' nothing.
        If dgpartner.Rows.Count = 0 Then Exit Sub
        Call OpenCon()
        ' A row is keyed by NPWP and name (grid columns 0 and 2).
        Dim Cmd1 As New OleDbCommand("delete from ref_partner where npwp = ? and nama = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@npwp", dgpartner.CurrentRow.Cells(0).Value.ToString)
        Cmd1.Parameters.AddWithValue("@nama", dgpartner.CurrentRow.Cells(2).Value.ToString)
        Cmd1.ExecuteNonQuery()

        MessageBox.Show("Penerima Penghasilan sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Call loadPartnerlist()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If dgpartner.Rows.Count = 0 Then Exit Sub
        Call disablelist()
        Call enableinput()
        Call OpenCon()
        ' Re-reads the chosen row from the table by its NPWP and name instead of copying grid
        ' cells.
        Dim Cmd1 As New OleDbCommand("select npwp, nik, nama, alamat, wp_ln, kode_negara from ref_partner where npwp = ? and nama = ?", V_CONN)
        Cmd1.Parameters.AddWithValue("@npwp", dgpartner.CurrentRow.Cells(0).Value.ToString)
        Cmd1.Parameters.AddWithValue("@nama", dgpartner.CurrentRow.Cells(2).Value.ToString)
        Dim reader As OleDbDataReader
        reader = Cmd1.ExecuteReader
        reader.Read()
        txtnpwp.Text = reader(0).ToString
        txtnik.Text = reader(1).ToString
        txtnama.Text = reader(2).ToString
        txtalamat.Text = reader(3).ToString
        ' Wp_ln is stored as Y or N, and only Y ticks the box.
        chkwpln.Checked = (reader(4).ToString = "Y")
        txtnegara.Text = reader(5).ToString
        reader.Close()
        V_EDITMODE = 1

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call disableinput()
        Call enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Only NPWP and name are required here, but the country code must still pass cekNegara
        ' below.
        If txtnpwp.Text = "" Or txtnama.Text = "" Then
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
        If Not cekNegara(txtnegara.Text) Then
            MessageBox.Show("Kode Negara tidak valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtnegara.Focus()
            Exit Sub
        End If

        Dim V_SQL As String = ""
        ' The update's two last placeholders take the old NPWP and name, because either may have
        ' been changed in the fields.
        If V_EDITMODE = 0 Then
            V_SQL = "insert into ref_partner (npwp, nik, nama, alamat, wp_ln, kode_negara) values (?,?,?,?,?,?)"
        End If
        If V_EDITMODE = 1 Then
            V_SQL = "update ref_partner set npwp=?,nik=?,nama=?,alamat=?,wp_ln=?,kode_negara=? where npwp=? and nama=?"
        End If

        Call OpenCon()
        Dim Cmd1 As New OleDbCommand(V_SQL, V_CONN)
        ' OleDb binds ? placeholders by position, not by name, so values are added in placeholder
        ' order: six fields, then the old key for an update.
        Cmd1.Parameters.AddWithValue("@npwp", txtnpwp.Text)
        Cmd1.Parameters.AddWithValue("@nik", txtnik.Text)
        Cmd1.Parameters.AddWithValue("@nama", txtnama.Text)
        Cmd1.Parameters.AddWithValue("@alamat", txtalamat.Text)
        Cmd1.Parameters.AddWithValue("@wp_ln", If(chkwpln.Checked, "Y", "N"))
        Cmd1.Parameters.AddWithValue("@kode_negara", txtnegara.Text)
        If V_EDITMODE = 1 Then
            ' The old key comes from the grid's current row, which stays fixed while the grid is
            ' disabled.
            Cmd1.Parameters.AddWithValue("@npwplama", dgpartner.CurrentRow.Cells(0).Value.ToString)
            Cmd1.Parameters.AddWithValue("@namalama", dgpartner.CurrentRow.Cells(2).Value.ToString)
        End If
        Try
            Cmd1.ExecuteNonQuery()
        Catch ex As Exception
            ' Any failure of the statement is reported as a duplicate key, as in frmKpp.
            MessageBox.Show("Kode yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtnpwp.Focus()
            Exit Sub
        End Try

        If V_EDITMODE = 0 Then
            MessageBox.Show("Penerima Penghasilan berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        If V_EDITMODE = 1 Then
            MessageBox.Show("Penerima Penghasilan berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If

        ' Returns to list mode and reloads, so the grid shows the saved row in its sorted place.
        Call disableinput()
        Call enablelist()
        Call loadPartnerlist()

    End Sub
End Class

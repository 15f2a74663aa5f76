Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Daftar SSP/Pbk (1721-IV) of the open SPT: the payments the SPT reports, listed, added, changed
''' and deleted in place. A row is known by its nomor within the period.
''' </summary>
Public Class frmListSsp

    ''' <summary>
    ''' Registers the form in FSSP and locks New, Edit and Delete when the SPT was opened view-only
    ''' (V_EDIT = 0). It then builds the period label, fills the KJS drop-down and loads the list.
    ''' </summary>
    Private Sub frmListSsp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FSSP = Me
        If V_EDIT = 0 Then
            btnNew.Enabled = False
            btnEdit.Enabled = False
            btnDel.Enabled = False
        End If
        ' Pembetulan 0 is labelled Normal and any other value shows its number, so V_CFIX = 2
        ' gives "(Pembetulan ke-2)".
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        ' The KJS codes come from Referensi > Kode SSP.
        OpenCon()
        Dim cmd As New OleDbCommand("select kode from ref_kodessp order by kode", V_CONN)
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        While reader.Read
            cmbKjs.Items.Add(reader(0).ToString)
        End While
        reader.Close()
        loadssplist()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from dat_1721iv for the open masa, tahun and pembetulan, numbering rows
    ''' from 1 in reader order and summing jumlah into txtTotal. Every change calls it afterwards,
    ''' so the grid and the total follow the table.
    ''' </summary>
    Sub loadssplist()
        Dim total As Int64 = 0
        Dim baris As Integer = 1
        dgSsp.Rows.Clear()
        OpenCon()
        Dim cmd As New OleDbCommand("select * from dat_1721iv where masa=? and tahun=? and pembetulan=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        ' Columns 3 to 8: kjs, nomor, tanggal, keterangan, jumlah, npwp.
        While reader.Read
            ' Grid cell 0 is the running row number and cells 1 to 6 take reader columns 3 to 8.
            ' btnEdit copies cells 1 to 6 back into the fields, and btnDel and btnSave read cell 2
            ' as the nomor.
            dgSsp.Rows.Add(baris, reader(3).ToString, reader(4).ToString, reader(5).ToString, reader(6).ToString, _
                           FORMAT_RUPIAH(reader(7).ToString), reader(8).ToString)
            ' The sum is taken from the stored column, not from the formatted grid text, so rows
            ' of 100000 and 250000 give a total of 350000.
            total = total + reader(7).ToString
            baris = baris + 1
        End While
        reader.Close()
        txtTotal.Text = FORMAT_RUPIAH(total)
    End Sub

    ''' <summary>
    ''' Opens the entry fields and Save/Cancel and prefills NPWP with the open SPT's NPWP. btnEdit
    ''' then overwrites it with the row's own value.
    ''' </summary>
    Sub enableinput()
        cmbKjs.Enabled = True
        txtNomor.Enabled = True
        txtTanggal.Enabled = True
        txtKet.Enabled = True
        txtJumlah.Enabled = True
        txtNpwp.Enabled = True
        btnCancel.Enabled = True
        btnSave.Enabled = True
        txtNpwp.Text = V_CNPWP
        cmbKjs.Focus()
    End Sub

    ''' <summary>
    ''' Locks and empties every entry field, so a cancelled or saved entry leaves nothing behind for
    ''' the next New.
    ''' </summary>
    Sub disableinput()
        cmbKjs.Enabled = False
        txtNomor.Enabled = False
        txtTanggal.Enabled = False
        txtKet.Enabled = False
        txtJumlah.Enabled = False
        txtNpwp.Enabled = False
        cmbKjs.Text = ""
        txtNomor.Text = ""
        txtTanggal.Text = ""
        txtKet.Text = ""
        txtJumlah.Text = ""
        txtNpwp.Text = ""
        btnCancel.Enabled = False
        btnSave.Enabled = False
    End Sub

    Sub enablelist()
        btnNew.Enabled = True
        btnEdit.Enabled = True
        btnDel.Enabled = True
        dgSsp.Enabled = True
    End Sub

    ''' <summary>
    ''' While input is open, the grid is locked so its CurrentRow cannot move. btnSave reads that
    ''' row as the one being edited.
    ''' </summary>
    Sub disablelist()
        btnNew.Enabled = False
        btnEdit.Enabled = False
        btnDel.Enabled = False
        dgSsp.Enabled = False
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        disablelist()
        enableinput()
        ' V_EDITMODE = 0 tells btnSave to insert without deleting an old row and to report an
        ' addition.
        V_EDITMODE = 0
    End Sub

    ''' <summary>
    ''' Copies the current grid row into the fields, so jumlah arrives in its displayed form and
    ''' btnSave strips its dots. V_EDITMODE = 1 makes btnSave replace the row whose nomor is still
    ''' in CurrentRow.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If dgSsp.Rows.Count = 0 Then Exit Sub
        disablelist()
        enableinput()
        cmbKjs.Text = dgSsp.CurrentRow.Cells(1).Value.ToString
        txtNomor.Text = dgSsp.CurrentRow.Cells(2).Value.ToString
        txtTanggal.Text = dgSsp.CurrentRow.Cells(3).Value.ToString
        txtKet.Text = dgSsp.CurrentRow.Cells(4).Value.ToString
        txtJumlah.Text = dgSsp.CurrentRow.Cells(5).Value.ToString
        txtNpwp.Text = dgSsp.CurrentRow.Cells(6).Value.ToString
        V_EDITMODE = 1
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If dgSsp.Rows.Count = 0 Then Exit Sub
        OpenCon()
        ' Matches on nomor within the open masa, tahun and pembetulan, so every row of that period
        ' carrying this nomor is removed.
        Dim cmd As New OleDbCommand("delete from dat_1721iv where masa=? and tahun=? and pembetulan=? and nomor=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@nomor", dgSsp.CurrentRow.Cells(2).Value.ToString)
        cmd.ExecuteNonQuery()
        MessageBox.Show("SSP/Pbk sudah dihapus", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        loadssplist()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        disableinput()
        enablelist()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Kjs, nomor, tanggal and jumlah are required; keterangan and npwp may be left empty.
        If cmbKjs.Text = "" Or txtNomor.Text = "" Or txtTanggal.Text = "" Or txtJumlah.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        OpenCon()
        ' A row is known by its nomor, so another row of the SPT may not have it.
        Dim cmdCek As New OleDbCommand("select count(*) from dat_1721iv where masa=? and tahun=? and pembetulan=? and nomor=?", V_CONN)
        cmdCek.Parameters.AddWithValue("@masa", V_CMASA)
        cmdCek.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmdCek.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmdCek.Parameters.AddWithValue("@nomor", txtNomor.Text)
        Dim rdCek As OleDbDataReader = cmdCek.ExecuteReader
        rdCek.Read()
        ' Any matching row, count 1 or more, marks the nomor as taken.
        Dim ada As Boolean = rdCek(0) > 0
        rdCek.Close()
        If V_EDITMODE = 1 Then
            ' Keeping the edited row's own nomor is not a clash. This comparison follows Option
            ' Compare Text and ignores case, so changing ab to AB also passes.
            If txtNomor.Text = dgSsp.CurrentRow.Cells(2).Value.ToString Then ada = False
        End If
        If ada Then
            MessageBox.Show("Nomor yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtNomor.Focus()
            Exit Sub
        End If
        ' An edit replaces the row it was loaded from, known by its old nomor.
        If V_EDITMODE = 1 Then
            ' Because the delete runs first, an edit that keeps its nomor can insert a row with
            ' that same nomor.
            Dim cmdDel As New OleDbCommand("delete from dat_1721iv where masa=? and tahun=? and pembetulan=? and nomor=?", V_CONN)
            cmdDel.Parameters.AddWithValue("@masa", V_CMASA)
            cmdDel.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmdDel.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmdDel.Parameters.AddWithValue("@nomor", dgSsp.CurrentRow.Cells(2).Value.ToString)
            cmdDel.ExecuteNonQuery()
        End If
        ' The insert names no columns, so its nine values must follow the column order of
        ' dat_1721iv: masa, tahun, pembetulan, then the six entry fields.
        Dim cmd As New OleDbCommand("insert into dat_1721iv values (?,?,?,?,?,?,?,?,?)", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@kjs", cmbKjs.Text)
        cmd.Parameters.AddWithValue("@nomor", txtNomor.Text)
        cmd.Parameters.AddWithValue("@tanggal", txtTanggal.Text)
        cmd.Parameters.AddWithValue("@keterangan", txtKet.Text)
        ' Dots are removed before CDbl, so 1.250.000 is stored as 1250000.
        cmd.Parameters.AddWithValue("@jumlah", CDbl(Replace(txtJumlah.Text, ".", "")))
        cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
        cmd.ExecuteNonQuery()
        If V_EDITMODE = 0 Then
            MessageBox.Show("SSP/Pbk berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("SSP/Pbk berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        ' Returns to list mode and reloads, so the row numbers and txtTotal include the change.
        disableinput()
        enablelist()
        loadssplist()
    End Sub

    Private Sub txtJumlah_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJumlah.Leave
        ' Dots are removed first, so text that already shows dots is reformatted from its bare
        ' digits.
        txtJumlah.Text = FORMAT_RUPIAH(Replace(txtJumlah.Text, ".", ""))
    End Sub
End Class

Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Profil: the withholder's NPWP (9 digits), KPP, cabang, name and contacts, kept as the one row
''' of dat_profile that every print and the report file read by position.
''' </summary>
Public Class frmProfile

    ''' <summary>
    ''' Fills the boxes from the first dat_profile row, read by position in the same order the
    ''' insert writes them. If the table is empty, the boxes stay blank.
    ''' </summary>
    Private Sub frmProfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpenCon()
        Dim cmd As New OleDbCommand("select * from dat_profile", V_CONN)
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        If rd.Read Then
            txtNpwp.Text = rd(0).ToString
            txtKpp.Text = rd(1).ToString
            txtCab.Text = rd(2).ToString
            txtNama.Text = rd(3).ToString
            txtAlamat.Text = rd(4).ToString
            txtTelp.Text = rd(5).ToString
            txtEmail.Text = rd(6).ToString
        End If
        rd.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Only NPWP, KPP, cabang and name are required; address, phone and email may be saved
        ' empty.
        If txtNpwp.Text = "" Or txtKpp.Text = "" Or txtCab.Text = "" Or txtNama.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The NPWP must be exactly 9 characters and also pass cekNPWP.
        If txtNpwp.TextLength <> 9 Or Not cekNPWP(txtNpwp.Text) Then
            MessageBox.Show("NPWP tidak valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The KPP code must be exactly 3 characters and also pass cekKpp.
        If txtKpp.TextLength <> 3 Or Not cekKpp(txtKpp.Text) Then
            MessageBox.Show("Kode KPP tidak valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The cabang code only needs to be 3 characters that IsNumeric accepts.
        If txtCab.TextLength <> 3 Or Not IsNumeric(txtCab.Text) Then
            MessageBox.Show("Kode cabang harus 3 digit", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        OpenCon()
        ' The table keeps one row, so saving replaces it.
        Dim cmd As New OleDbCommand("delete from dat_profile", V_CONN)
        ' The same command object is reused: the delete runs with no parameters, then the insert
        ' text and its seven parameters replace it.
        cmd.ExecuteNonQuery()
        ' The values are positional, so the parameter order must match the column order of
        ' dat_profile.
        cmd.CommandText = "insert into dat_profile values (?,?,?,?,?,?,?)"
        cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
        cmd.Parameters.AddWithValue("@kpp", txtKpp.Text)
        cmd.Parameters.AddWithValue("@cabang", txtCab.Text)
        cmd.Parameters.AddWithValue("@nama", txtNama.Text)
        cmd.Parameters.AddWithValue("@alamat", txtAlamat.Text)
        cmd.Parameters.AddWithValue("@telp", txtTelp.Text)
        cmd.Parameters.AddWithValue("@email", txtEmail.Text)
        cmd.ExecuteNonQuery()
        ' The three codes are joined into one 15-character number, for example "123456789" & "001"
        ' & "000", which other screens read from V_CNPWP.
        V_CNPWP = txtNpwp.Text & txtKpp.Text & txtCab.Text
        ' The main window's status bar is updated at once, so it shows the new profile without a
        ' reload.
        frmHome.statusNPWP.Text = "NPWP: " & FORMAT_NPWP(V_CNPWP)
        frmHome.statusNama.Text = "Nama: " & txtNama.Text
        MessageBox.Show("Profil berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class

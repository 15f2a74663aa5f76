Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Enters (V_EDITMODE 0) or edits (V_EDITMODE 1, nomor_bp in V_LOADVALUE) one dat_1721vi slip of
''' the open SPT. The list closed itself when it opened this form, so a new list is opened after
''' saving or cancelling.
''' </summary>
Public Class frmAddBpTidakFinal

    ' The list sets the globals just before Show; the window keeps its copy from Load.
    Dim editMode As Integer
    Dim nomorLama As String

    Private Sub frmAddBpTidakFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        editMode = V_EDITMODE
        nomorLama = V_LOADVALUE
        TFBRUTO = txtBruto
        TFDPP = txtDpp
        TFTARIF20 = chkTarif20
        TFTARIF = txtTarif
        TFPPH = txtPph
        TFKODEPAJAK = cmbKodePajak

        If V_EDIT = 0 Then
            btnSave.Enabled = False
        End If
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)

        For i As Integer = 1 To getMaxDay(V_CMASA, V_CTAHUN)
            cmbTgl.Items.Add(i.ToString)
        Next

        OpenCon()
        Dim cmd As New OleDbCommand("select kode from ref_kodeobj where kode like '21-100-%' or kode = '27-100-99' order by kode", V_CONN)
        Dim rdr As OleDbDataReader = cmd.ExecuteReader
        While rdr.Read
            cmbKodePajak.Items.Add(rdr(0).ToString)
        End While
        rdr.Close()

        If editMode = 0 Then
            ' The number is the one ref_nomorbp holds as next; it is taken only when the slip is saved.
            txtNomorBp.Text = getNomorBpHead("1721-VI") & "-" & getNomorBp("1721-VI")
            cmd.CommandText = "select * from dat_profile"
            rdr = cmd.ExecuteReader
            If rdr.Read Then
                txtNpwpPot.Text = rdr(0).ToString & rdr(1).ToString & rdr(2).ToString
                txtNamaPot.Text = rdr(3).ToString
            End If
            rdr.Close()
        Else
            cmd.CommandText = "select * from dat_1721vi where masa=? and tahun=? and pembetulan=? and nomor_bp=?"
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorLama)
            rdr = cmd.ExecuteReader
            If rdr.Read Then
                ' The code goes in first: its change runs hitung, which waits for a bruto, so the
                ' stored DPP, tarif and PPh are shown as saved.
                cmbKodePajak.Text = rdr(10).ToString
                txtNomorBp.Text = rdr(3).ToString
                txtNpwp.Text = rdr(4).ToString
                txtNik.Text = rdr(5).ToString
                txtNama.Text = rdr(6).ToString
                txtAlamat.Text = rdr(7).ToString
                chkWpln.Checked = (rdr(8).ToString = "Y")
                txtKodeNegara.Text = rdr(9).ToString
                txtBruto.Text = FORMAT_RUPIAH(rdr(11).ToString)
                txtDpp.Text = FORMAT_RUPIAH(rdr(12).ToString)
                chkTarif20.Checked = (rdr(13).ToString = "Y")
                txtTarif.Text = rdr(14).ToString
                txtPph.Text = FORMAT_RUPIAH(rdr(15).ToString)
                txtNpwpPot.Text = rdr(16).ToString
                txtNamaPot.Text = rdr(17).ToString
                ' tanggal_bp is "dd-mm-yyyy"; the day list holds 1, 2, ... without the leading 0.
                cmbTgl.Text = CInt(rdr(18).ToString.Substring(0, 2)).ToString
            End If
            rdr.Close()
        End If
    End Sub

    ''' <summary>
    ''' DPP, tarif and PPh from the bruto and the tax code:
    ''' - 21-100-04 to 21-100-09 (bukan pegawai): DPP is 50% of the bruto.
    ''' - 21-100-03 (upah harian, txtHari days): up to getWageLimit2 in the month, the wage above
    '''   getWageLimit a day; up to getWageLimit3, the bruto less PTKP/360 a day; above that, the
    '''   bruto less PTKP/12, taxed at the yearly rates (x12, then /12).
    ''' - any other code: DPP is the bruto.
    ''' tarif = getMaxTarif17 and PPh = calculatePs17 of the DPP, times 120/100 when the NPWP starts
    ''' with 000000000 (chkTarif20). 27-100-99 (pasal 26) is 20% of the bruto, with no surcharge.
    ''' </summary>
    Sub hitung()
        If txtBruto.Text = "" Then Exit Sub
        Dim bruto As Long = Replace(txtBruto.Text, ".", "")
        Dim hari As Long = Val(txtHari.Text)
        Dim dpp As Long = bruto
        Dim setahun As Integer = 1
        Dim pph As Long

        Select Case cmbKodePajak.Text
            Case "21-100-04", "21-100-05", "21-100-06", "21-100-07", "21-100-08", "21-100-09"
                dpp = bruto * 50 / 100
            Case "21-100-03"
                If bruto <= getWageLimit2() Then
                    dpp = Math.Max(0, bruto - getWageLimit() * hari)
                ElseIf bruto <= getWageLimit3() Then
                    dpp = Math.Max(0, bruto - getPtkpMain() * hari / 360)
                Else
                    dpp = Math.Max(0, bruto - getPtkpMain() / 12)
                    setahun = 12
                End If
        End Select

        chkTarif20.Checked = txtNpwp.Text.StartsWith("000000000") And cmbKodePajak.Text <> "27-100-99"
        If cmbKodePajak.Text = "27-100-99" Then
            txtTarif.Text = "20"
            pph = bruto * 20 / 100
        Else
            txtTarif.Text = getMaxTarif17(dpp * setahun)
            pph = calculatePs17(dpp * setahun) / setahun
            If chkTarif20.Checked Then pph = pph * 120 / 100
        End If
        txtDpp.Text = FORMAT_RUPIAH(dpp)
        txtPph.Text = FORMAT_RUPIAH(pph)
    End Sub

    Private Sub cmbKodePajak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKodePajak.SelectedIndexChanged, cmbKodePajak.Leave
        lblDesc.Text = getDescObjek(cmbKodePajak.Text)
        hitung()
    End Sub

    Private Sub txtBruto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBruto.TextChanged
        Dim txtValue As String = txtBruto.Text
        Dim selStart As Integer = txtBruto.SelectionStart
        Dim minus As Integer
        Dim cAllowed As String = "1234567890."

        For a As Integer = 0 To txtBruto.Text.Length - 1
            Dim c As String = txtBruto.Text.Substring(a, 1)
            If cAllowed.Contains(c) = False Then
                txtValue = txtValue.Replace(c, String.Empty)
                minus = 1
            End If
        Next

        txtBruto.Text = txtValue
        If selStart - minus > -1 Then
            txtBruto.Select(selStart - minus, 0)
        End If
    End Sub

    Private Sub txtBruto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBruto.Leave
        txtBruto.Text = FORMAT_RUPIAH(txtBruto.Text)
        hitung()
    End Sub

    Private Sub txtNpwp_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNpwp.Leave, txtHari.Leave
        hitung()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim pesan As String = ""
        If txtNpwp.Text = "" Or txtNama.Text = "" Or txtAlamat.Text = "" Or cmbKodePajak.Text = "" Or txtBruto.Text = "" Or cmbTgl.Text = "" Then
            pesan = "Isian belum lengkap"
        ElseIf Not cekNpwpLengkap(txtNpwp.Text) Then
            ' The 15 digits split as 9 + 3 + 3, as the import checks them.
            pesan = "NPWP yang dimasukkan tidak valid"
        ElseIf Not cekKodePajak(cmbKodePajak.Text) Then
            pesan = "Kode Objek Pajak yang dimasukkan tidak valid"
        ElseIf chkWpln.Checked And txtKodeNegara.Text = "" Then
            pesan = "Kode Negara tidak dimasukkan untuk WP Luar Negeri"
        ElseIf Not cekNegara(txtKodeNegara.Text) Then
            pesan = "Kode Negara yang dimasukkan tidak valid"
        End If
        If pesan <> "" Then
            MessageBox.Show(pesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        OpenCon()
        Dim cmd As New OleDbCommand("delete from dat_1721vi where masa=? and tahun=? and pembetulan=? and nomor_bp=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@nomor_bp", nomorLama)
        Try
            ' An edit replaces the slip under its own number: delete, then the same insert as a new one.
            If editMode = 1 Then cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into dat_1721vi values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", txtNomorBp.Text)
            cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
            cmd.Parameters.AddWithValue("@nik", txtNik.Text)
            cmd.Parameters.AddWithValue("@nama", txtNama.Text)
            cmd.Parameters.AddWithValue("@alamat", txtAlamat.Text)
            cmd.Parameters.AddWithValue("@wp_ln", IIf(chkWpln.Checked, "Y", "N"))
            cmd.Parameters.AddWithValue("@kode_negara", txtKodeNegara.Text)
            cmd.Parameters.AddWithValue("@kode_pajak", cmbKodePajak.Text)
            cmd.Parameters.AddWithValue("@jml_bruto", Val(Replace(txtBruto.Text, ".", "")))
            cmd.Parameters.AddWithValue("@dpp", Val(Replace(txtDpp.Text, ".", "")))
            cmd.Parameters.AddWithValue("@non_npwp", IIf(chkTarif20.Checked, "Y", "N"))
            cmd.Parameters.AddWithValue("@tarif", Val(txtTarif.Text))
            cmd.Parameters.AddWithValue("@jml_pph", Val(Replace(txtPph.Text, ".", "")))
            cmd.Parameters.AddWithValue("@npwp_pot", txtNpwpPot.Text)
            cmd.Parameters.AddWithValue("@nama_pot", txtNamaPot.Text)
            cmd.Parameters.AddWithValue("@tanggal_bp", twoDigit(cmbTgl.Text) & "-" & twoDigit(V_CMASA) & "-" & V_CTAHUN)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Bukti Potong", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        If editMode = 0 Then
            ' ref_nomorbp holds the next number, so it moves on once the number is used.
            cmd.CommandText = "update ref_nomorbp set nomor = nomor + 1 where jenis = ?"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@jenis", "1721-VI")
            cmd.ExecuteNonQuery()
            MessageBox.Show("Bukti Potong berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("Bukti Potong berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        bukaDaftar()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bukaDaftar()
    End Sub

    Sub bukaDaftar()
        Dim f As New frmListBpTidakFinal
        f.MdiParent = frmHome
        f.Show()
        Me.Close()
    End Sub
End Class

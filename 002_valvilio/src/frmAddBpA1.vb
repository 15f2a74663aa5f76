Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Enters (V_EDITMODE 0) or edits (1, slip number in V_LOADVALUE) one 1721-A1 slip of the open
''' December SPT, computes its lines and goes back to a new frmListBpA1, which closed itself when it
''' opened this form.
''' </summary>
Public Class frmAddBpA1
    Dim editMode As Integer
    Dim nomorBp As String
    ' False while Load fills the controls, so their change events neither compute nor ask.
    Dim loaded As Boolean = False
    ' The value hitung last put in line 20, which keeps following line 19 until typed over.
    Dim auto20 As String = ""

    Private Function jml() As TextBox()
        Return {Nothing, txtJml1, txtJml2, txtJml3, txtJml4, txtJml5, txtJml6, txtJml7, txtJml8, txtJml9, txtJml10, txtJml11, txtJml12, txtJml13, txtJml14, txtJml15, txtJml16, txtJml17, txtJml18, txtJml19, txtJml20}
    End Function

    Private Function nilai(ByVal t As TextBox) As Long
        ' FORMAT_RUPIAH shows a negative amount in parentheses.
        Dim s As String = Replace(Replace(Replace(t.Text, ".", ""), "(", "-"), ")", "")
        If s = "" Then Return 0
        Return CLng(s)
    End Function

    Private Sub frmAddBpA1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Copied now, as the list set them just before Show.
        editMode = V_EDITMODE
        nomorBp = V_LOADVALUE
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        For i As Integer = 1 To 12
            cmbMasa1.Items.Add(i.ToString)
            cmbMasa2.Items.Add(i.ToString)
        Next
        For i As Integer = 1 To getMaxDay(V_CMASA, V_CTAHUN)
            cmbTgl.Items.Add(i.ToString)
        Next
        cmbMasa1.Text = "1"
        cmbMasa2.Text = "12"
        cmbStatus.SelectedIndex = 0
        cmbTanggungan.SelectedIndex = 0
        cmbKodePajak.SelectedIndex = 0

        OpenCon()
        Dim cmd As New OleDbCommand("select * from dat_profile", V_CONN)
        If editMode = 0 Then
            txtNomorBp.Text = getNomorBpHead("1721-A1") & "-" & getNomorBp("1721-A1")
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            If rdr.Read Then
                txtNpwpPot.Text = rdr(0).ToString & rdr(1).ToString & rdr(2).ToString
                txtNamaPot.Text = rdr(3).ToString
            End If
            rdr.Close()
        Else
            cmd.CommandText = "select * from dat_1721a1 where masa=? and tahun=? and pembetulan=? and nomor_bp=?"
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorBp)
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            If rdr.Read Then
                ' Positions as frmImporBpA1 inserts them; 17 to 36 are lines 1 to 20.
                txtNomorBp.Text = rdr(3).ToString
                cmbMasa1.Text = rdr(4).ToString
                cmbMasa2.Text = rdr(5).ToString
                txtNpwp.Text = rdr(6).ToString
                txtNik.Text = rdr(7).ToString
                txtNama.Text = rdr(8).ToString
                txtAlamat.Text = rdr(9).ToString
                rbM.Checked = (rdr(10).ToString = "M")
                rbF.Checked = (rdr(10).ToString = "F")
                cmbStatus.Text = rdr(11).ToString
                cmbTanggungan.Text = rdr(12).ToString
                txtJabatan.Text = rdr(13).ToString
                chkWpln.Checked = (rdr(14).ToString = "Y")
                txtKodeNegara.Text = rdr(15).ToString
                cmbKodePajak.Text = rdr(16).ToString
                For i As Integer = 1 To 20
                    jml(i).Text = FORMAT_RUPIAH(rdr(i + 16).ToString)
                Next
                cmbSetahun.Text = rdr(37).ToString
                txtNpwpPot.Text = rdr(38).ToString
                txtNamaPot.Text = rdr(39).ToString
                cmbTgl.Text = CInt(rdr(40).ToString.Substring(0, 2)).ToString
                auto20 = txtJml19.Text
            End If
            rdr.Close()
        End If
        btnSave.Enabled = (V_EDIT = 1)
        loaded = True
        hitung()
    End Sub

    ''' <summary>
    ''' The slip's lines, n being the months of the masa perolehan:
    ''' 8 = 1 to 7; 9 = biaya jabatan (biaya pensiun for 21-100-02): its percentage of 8, at most the
    ''' maximum of ref_tarifjab, which is yearly and so is taken for n/12 of it on a part-year slip;
    ''' 11 = 9 + 10; 12 = 8 - 11; 13 and 18 (a previous employer's neto and PPh) only for a
    ''' "Pegawai Pindahan", else 0; 14 = 12 + 13, annualized (x 12 / n) unless the status is Pegawai
    ''' Baru, Pindahan or Pensiun; 15 = PTKP; 16 = 14 - 15 rounded down to thousands, not below 0;
    ''' 17 = pasal 17 on 16; 19 = 17 (x n / 12 when annualized) - 18; 20 follows 19, not below 0,
    ''' until typed over.
    ''' </summary>
    Private Sub hitung()
        If Not loaded Then Exit Sub
        Dim n As Long = Val(cmbMasa2.Text) - Val(cmbMasa1.Text) + 1
        If n < 1 Then Exit Sub
        Dim t As TextBox() = jml()
        Dim v(20) As Long
        For i As Integer = 1 To 20
            v(i) = nilai(t(i))
        Next
        txtJml13.Enabled = (cmbSetahun.Text = "Pegawai Pindahan")
        txtJml18.Enabled = txtJml13.Enabled
        If Not txtJml13.Enabled Then
            v(13) = 0
            v(18) = 0
        End If
        Dim setahun As Boolean = Not (cmbSetahun.Text = "Pegawai Baru" Or cmbSetahun.Text = "Pegawai Pindahan" Or cmbSetahun.Text = "Pegawai Pensiun")
        v(8) = v(1) + v(2) + v(3) + v(4) + v(5) + v(6) + v(7)
        If cmbKodePajak.Text = "21-100-02" Then
            v(9) = Math.Min(v(8) * getPercentBiayaPensiun() \ 100, getMaxBiayaPensiun() * n \ 12)
        Else
            v(9) = Math.Min(v(8) * getPercentBiayaJabatan() \ 100, getMaxBiayaJabatan() * n \ 12)
        End If
        v(11) = v(9) + v(10)
        v(12) = v(8) - v(11)
        v(14) = v(12) + v(13)
        If setahun Then v(14) = v(14) * 12 \ n
        v(15) = calculatePtkp(cmbStatus.Text, cmbTanggungan.Text)
        v(16) = round1000(Math.Max(0, v(14) - v(15)))
        v(17) = calculatePs17(v(16))
        v(19) = v(17)
        If setahun Then v(19) = v(17) * n \ 12
        v(19) = v(19) - v(18)
        For Each i As Integer In {8, 9, 11, 12, 13, 14, 15, 16, 17, 18, 19}
            t(i).Text = FORMAT_RUPIAH(v(i))
        Next
        If txtJml20.Text = "" Or txtJml20.Text = auto20 Then txtJml20.Text = FORMAT_RUPIAH(Math.Max(0, v(19)))
        auto20 = FORMAT_RUPIAH(Math.Max(0, v(19)))
    End Sub

    Private Sub cmbMasa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMasa1.SelectedIndexChanged, cmbMasa2.SelectedIndexChanged
        If Not loaded Then Exit Sub
        ' A slip for part of the year asks why; frmGetStatus writes the answer into SETAHUN and, for
        ' its first and third choice, PINDAH.
        If Not (cmbMasa1.Text = "1" And cmbMasa2.Text = "12") Then
            SETAHUN = cmbSetahun
            PINDAH = ""
            Dim f As New frmGetStatus
            f.ShowDialog()
        Else
            cmbSetahun.Text = ""
        End If
        hitung()
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged, cmbTanggungan.SelectedIndexChanged, cmbKodePajak.SelectedIndexChanged
        hitung()
    End Sub

    Private Sub txtJml_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJml1.TextChanged, txtJml2.TextChanged, txtJml3.TextChanged, txtJml4.TextChanged, txtJml5.TextChanged, txtJml6.TextChanged, txtJml7.TextChanged, txtJml10.TextChanged, txtJml13.TextChanged, txtJml18.TextChanged, txtJml20.TextChanged
        ' Amounts take digits and the "." thousands separator only.
        Dim t As TextBox = CType(sender, TextBox)
        Dim pos As Integer = t.SelectionStart
        Dim angka As String = ""
        For Each c As Char In t.Text
            If "1234567890.".Contains(c) Then angka = angka & c
        Next
        If angka <> t.Text Then
            t.Text = angka
            t.Select(Math.Max(0, pos - 1), 0)
        End If
    End Sub

    Private Sub txtJml_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJml1.Leave, txtJml2.Leave, txtJml3.Leave, txtJml4.Leave, txtJml5.Leave, txtJml6.Leave, txtJml7.Leave, txtJml10.Leave, txtJml13.Leave, txtJml18.Leave, txtJml20.Leave
        CType(sender, TextBox).Text = FORMAT_RUPIAH(Replace(CType(sender, TextBox).Text, ".", ""))
        hitung()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtNpwp.Text = "" Or txtNama.Text = "" Or txtAlamat.Text = "" Or Not (rbM.Checked Or rbF.Checked) Or txtNpwpPot.Text = "" Or txtNamaPot.Text = "" Or cmbTgl.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim pesan As String = cekNpwpBp(txtNpwp.Text, "NPWP")
        If pesan = "" Then pesan = cekNpwpBp(txtNpwpPot.Text, "NPWP Pemotong")
        If pesan = "" And chkWpln.Checked And txtKodeNegara.Text = "" Then pesan = "Kode Negara tidak dimasukkan untuk WP Luar Negeri"
        If pesan = "" Then
            If Not cekNegara(txtKodeNegara.Text) Then pesan = "Kode Negara yang dimasukkan tidak valid"
        End If
        If pesan = "" And Val(cmbMasa1.Text) > Val(cmbMasa2.Text) Then pesan = "Masa Perolehan Awal lebih besar dari Masa Perolehan Akhir"
        If pesan <> "" Then
            MessageBox.Show(pesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        hitung()

        ' The status values the table knows are "", Pegawai Dipindahkan, Pindahan, Baru and Pensiun;
        ' frmGetStatus's third choice (leaving or entering Indonesia) writes "Pegawai Dipindahkan2".
        Dim status As String = cmbSetahun.Text
        If status = "Pegawai Dipindahkan2" Then status = If(PINDAH = "Y", "Pegawai Dipindahkan", "")

        OpenCon()
        Dim cmd As New OleDbCommand("delete from dat_1721a1 where masa=? and tahun=? and pembetulan=? and nomor_bp=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@nomor_bp", txtNomorBp.Text)
        Try
            ' An edit replaces the slip under its own number.
            If editMode = 1 Then cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into dat_1721a1 (masa,tahun,pembetulan,nomor_bp,masa_perolehan1,masa_perolehan2,npwp,nik,nama,alamat,sex,status_ptkp,jml_tanggung,nm_jabatan,wp_ln,kode_negara,kode_pajak,jml_1,jml_2,jml_3,jml_4,jml_5,jml_6,jml_7,jml_8,jml_9,jml_10,jml_11,jml_12,jml_13,jml_14,jml_15,jml_16,jml_17,jml_18,jml_19,jml_20,status_pindah,npwp_pot,nama_pot,tanggal_bp) " &
                              "values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.Clear()
            For Each v As Object In {V_CMASA, V_CTAHUN, V_CFIX, txtNomorBp.Text, CInt(cmbMasa1.Text), CInt(cmbMasa2.Text), txtNpwp.Text, txtNik.Text, txtNama.Text, txtAlamat.Text, If(rbM.Checked, "M", "F"), cmbStatus.Text, CInt(cmbTanggungan.Text), txtJabatan.Text, If(chkWpln.Checked, "Y", "N"), txtKodeNegara.Text, cmbKodePajak.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            For i As Integer = 1 To 20
                cmd.Parameters.AddWithValue("?", CDbl(nilai(jml(i))))
            Next
            For Each v As String In {status, txtNpwpPot.Text, txtNamaPot.Text, twoDigit(cmbTgl.Text) & "-" & twoDigit(V_CMASA) & "-" & V_CTAHUN}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            ' ref_nomorbp holds the next number, so a new slip moves it on.
            If editMode = 0 Then
                cmd.CommandText = "update ref_nomorbp set nomor = nomor + 1 where jenis = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@jenis", "1721-A1")
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Bukti Potong", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        MessageBox.Show("Bukti Potong berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        kembali()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        kembali()
    End Sub

    Private Sub kembali()
        Dim f As New frmListBpA1
        f.MdiParent = frmHome
        f.Show()
        Me.Close()
    End Sub
End Class

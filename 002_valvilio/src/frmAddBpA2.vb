Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Enters (V_EDITMODE 0) or edits (1, slip number in V_LOADVALUE) one 1721-A2 slip of the open
''' December SPT, computes its lines and goes back to a new frmListBpA2, which closed itself when it
''' opened this form.
''' </summary>
Public Class frmAddBpA2
    Dim editMode As Integer
    Dim nomorBp As String
    ' False while Load fills the controls, so their change events neither compute nor ask.
    Dim loaded As Boolean = False
    ' The value hitung last put in line 23a, which keeps following 22 - 23b until typed over.
    Dim auto23a As String = ""

    ''' <summary>
    ''' Lines 1 to 23 at their own index, then 23a (24) and 23b (25).
    ''' </summary>
    Private Function jml() As TextBox()
        Return {Nothing, txtJml1, txtJml2, txtJml3, txtJml4, txtJml5, txtJml6, txtJml7, txtJml8, txtJml9, txtJml10, txtJml11, txtJml12, txtJml13, txtJml14, txtJml15, txtJml16, txtJml17, txtJml18, txtJml19, txtJml20, txtJml21, txtJml22, txtJml23, txtJml23a, txtJml23b}
    End Function

    Private Function nilai(ByVal t As TextBox) As Long
        ' FORMAT_RUPIAH shows a negative amount in parentheses.
        Dim s As String = Replace(Replace(Replace(t.Text, ".", ""), "(", "-"), ")", "")
        If s = "" Then Return 0
        Return CLng(s)
    End Function

    Private Sub frmAddBpA2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
            txtNomorBp.Text = getNomorBpHead("1721-A2") & "-" & getNomorBp("1721-A2")
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            If rdr.Read Then
                txtNpwpPot.Text = rdr(0).ToString & rdr(1).ToString & rdr(2).ToString
                txtNamaPot.Text = rdr(3).ToString
            End If
            rdr.Close()
        Else
            cmd.CommandText = "select * from dat_1721a2 where masa=? and tahun=? and pembetulan=? and nomor_bp=?"
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorBp)
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            If rdr.Read Then
                ' Positions as frmDockA2 prints them; 18 to 42 are lines 1 to 23, 23a and 23b.
                txtNomorBp.Text = rdr(3).ToString
                cmbMasa1.Text = rdr(4).ToString
                cmbMasa2.Text = rdr(5).ToString
                txtNpwp.Text = rdr(6).ToString
                txtNip.Text = rdr(7).ToString
                txtNama.Text = rdr(8).ToString
                txtPangkat.Text = rdr(9).ToString
                txtGol.Text = rdr(10).ToString
                txtAlamat.Text = rdr(11).ToString
                rbM.Checked = (rdr(12).ToString = "M")
                rbF.Checked = (rdr(12).ToString = "F")
                txtNik.Text = rdr(13).ToString
                cmbStatus.Text = rdr(14).ToString
                cmbTanggungan.Text = rdr(15).ToString
                txtJabatan.Text = rdr(16).ToString
                cmbKodePajak.Text = rdr(17).ToString
                For i As Integer = 1 To 25
                    jml(i).Text = FORMAT_RUPIAH(rdr(i + 17).ToString)
                Next
                cmbSetahun.Text = rdr(43).ToString
                txtNpwpPot.Text = rdr(44).ToString
                txtNamaPot.Text = rdr(45).ToString
                cmbTgl.Text = CInt(rdr(46).ToString.Substring(0, 2)).ToString
                txtPotBadan.Text = rdr(47).ToString
                txtNipPot.Text = rdr(48).ToString
                auto23a = FORMAT_RUPIAH(Math.Max(0, nilai(txtJml22) - nilai(txtJml23b)))
            End If
            rdr.Close()
        End If
        btnSave.Enabled = (V_EDIT = 1)
        loaded = True
        hitung()
    End Sub

    ''' <summary>
    ''' The slip's lines, n being the months of the masa perolehan:
    ''' 4 = 1 + 2 + 3; 11 = 4 to 10; 12 = biaya jabatan (biaya pensiun for 21-100-02): its
    ''' percentage of 11, at most the maximum of ref_tarifjab, which is yearly and so is taken for
    ''' n/12 of it on a part-year slip; 14 = 12 + 13; 15 = 11 - 14; 16 and 21 (a previous post's neto
    ''' and PPh) only for a "Pegawai Pindahan", else 0; 17 = 15 + 16, annualized (x 12 / n) unless
    ''' the status is Pegawai Baru, Pindahan or Pensiun; 18 = PTKP; 19 = 17 - 18 rounded down to
    ''' thousands, not below 0; 20 = pasal 17 on 19; 22 = 20 (x n / 12 when annualized) - 21;
    ''' 23a follows 22 - 23b, not below 0, until typed over; 23 = 23a + 23b.
    ''' </summary>
    Private Sub hitung()
        If Not loaded Then Exit Sub
        Dim n As Long = Val(cmbMasa2.Text) - Val(cmbMasa1.Text) + 1
        If n < 1 Then Exit Sub
        Dim t As TextBox() = jml()
        Dim v(25) As Long
        For i As Integer = 1 To 25
            v(i) = nilai(t(i))
        Next
        txtJml16.Enabled = (cmbSetahun.Text = "Pegawai Pindahan")
        txtJml21.Enabled = txtJml16.Enabled
        If Not txtJml16.Enabled Then
            v(16) = 0
            v(21) = 0
        End If
        Dim setahun As Boolean = Not (cmbSetahun.Text = "Pegawai Baru" Or cmbSetahun.Text = "Pegawai Pindahan" Or cmbSetahun.Text = "Pegawai Pensiun")
        v(4) = v(1) + v(2) + v(3)
        v(11) = v(4) + v(5) + v(6) + v(7) + v(8) + v(9) + v(10)
        If cmbKodePajak.Text = "21-100-02" Then
            v(12) = Math.Min(v(11) * getPercentBiayaPensiun() \ 100, getMaxBiayaPensiun() * n \ 12)
        Else
            v(12) = Math.Min(v(11) * getPercentBiayaJabatan() \ 100, getMaxBiayaJabatan() * n \ 12)
        End If
        v(14) = v(12) + v(13)
        v(15) = v(11) - v(14)
        v(17) = v(15) + v(16)
        If setahun Then v(17) = v(17) * 12 \ n
        v(18) = calculatePtkp(cmbStatus.Text, cmbTanggungan.Text)
        v(19) = round1000(Math.Max(0, v(17) - v(18)))
        v(20) = calculatePs17(v(19))
        v(22) = v(20)
        If setahun Then v(22) = v(20) * n \ 12
        v(22) = v(22) - v(21)
        If txtJml23a.Text = "" Or txtJml23a.Text = auto23a Then txtJml23a.Text = FORMAT_RUPIAH(Math.Max(0, v(22) - v(25)))
        auto23a = FORMAT_RUPIAH(Math.Max(0, v(22) - v(25)))
        v(23) = nilai(txtJml23a) + v(25)
        For Each i As Integer In {4, 11, 12, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23}
            t(i).Text = FORMAT_RUPIAH(v(i))
        Next
    End Sub

    Private Sub cmbMasa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMasa1.SelectedIndexChanged, cmbMasa2.SelectedIndexChanged
        If Not loaded Then Exit Sub
        ' A slip for part of the year asks why; frmGetStatusA2 writes the answer into SETAHUNA2.
        If Not (cmbMasa1.Text = "1" And cmbMasa2.Text = "12") Then
            SETAHUNA2 = cmbSetahun
            Dim f As New frmGetStatusA2
            f.ShowDialog()
        Else
            cmbSetahun.Text = ""
        End If
        hitung()
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStatus.SelectedIndexChanged, cmbTanggungan.SelectedIndexChanged, cmbKodePajak.SelectedIndexChanged
        hitung()
    End Sub

    Private Sub txtJml_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJml1.TextChanged, txtJml2.TextChanged, txtJml3.TextChanged, txtJml5.TextChanged, txtJml6.TextChanged, txtJml7.TextChanged, txtJml8.TextChanged, txtJml9.TextChanged, txtJml10.TextChanged, txtJml13.TextChanged, txtJml16.TextChanged, txtJml21.TextChanged, txtJml23a.TextChanged, txtJml23b.TextChanged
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

    Private Sub txtJml_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtJml1.Leave, txtJml2.Leave, txtJml3.Leave, txtJml5.Leave, txtJml6.Leave, txtJml7.Leave, txtJml8.Leave, txtJml9.Leave, txtJml10.Leave, txtJml13.Leave, txtJml16.Leave, txtJml21.Leave, txtJml23a.Leave, txtJml23b.Leave
        CType(sender, TextBox).Text = FORMAT_RUPIAH(Replace(CType(sender, TextBox).Text, ".", ""))
        hitung()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtNpwp.Text = "" Or txtNip.Text = "" Or txtNama.Text = "" Or txtAlamat.Text = "" Or Not (rbM.Checked Or rbF.Checked) Or txtNpwpPot.Text = "" Or txtNamaPot.Text = "" Or cmbTgl.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim pesan As String = cekNpwpBp(txtNpwp.Text, "NPWP")
        If pesan = "" Then pesan = cekNpwpBp(txtNpwpPot.Text, "NPWP Pemotong")
        If pesan = "" And Val(cmbMasa1.Text) > Val(cmbMasa2.Text) Then pesan = "Masa Perolehan Awal lebih besar dari Masa Perolehan Akhir"
        If pesan <> "" Then
            MessageBox.Show(pesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        hitung()

        OpenCon()
        Dim cmd As New OleDbCommand("delete from dat_1721a2 where masa=? and tahun=? and pembetulan=? and nomor_bp=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@nomor_bp", txtNomorBp.Text)
        Try
            ' An edit replaces the slip under its own number.
            If editMode = 1 Then cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into dat_1721a2 values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.Clear()
            For Each v As Object In {V_CMASA, V_CTAHUN, V_CFIX, txtNomorBp.Text, CInt(cmbMasa1.Text), CInt(cmbMasa2.Text), txtNpwp.Text, txtNip.Text, txtNama.Text, txtPangkat.Text, txtGol.Text, txtAlamat.Text, If(rbM.Checked, "M", "F"), txtNik.Text, cmbStatus.Text, CInt(cmbTanggungan.Text), txtJabatan.Text, cmbKodePajak.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            For i As Integer = 1 To 25
                cmd.Parameters.AddWithValue("?", CDbl(nilai(jml(i))))
            Next
            ' frmGetStatusA2 writes only the four status values the table knows.
            For Each v As String In {cmbSetahun.Text, txtNpwpPot.Text, txtNamaPot.Text, twoDigit(cmbTgl.Text) & "-" & twoDigit(V_CMASA) & "-" & V_CTAHUN, txtPotBadan.Text, txtNipPot.Text}
                cmd.Parameters.AddWithValue("?", v)
            Next
            cmd.ExecuteNonQuery()
            ' ref_nomorbp holds the next number, so a new slip moves it on.
            If editMode = 0 Then
                cmd.CommandText = "update ref_nomorbp set nomor = nomor + 1 where jenis = ?"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@jenis", "1721-A2")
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
        Dim f As New frmListBpA2
        f.MdiParent = frmHome
        f.Show()
        Me.Close()
    End Sub
End Class

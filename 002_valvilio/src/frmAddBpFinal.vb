Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Enters (V_EDITMODE 0) or edits (V_EDITMODE 1, nomor_bp in V_LOADVALUE) one dat_1721vii slip of
''' the open SPT. The list closed itself when it opened this form, so a new list is opened after
''' saving or cancelling.
''' </summary>
Public Class frmAddBpFinal

    ' The list sets the globals just before Show; the window keeps its copy from Load.
    Dim editMode As Integer
    Dim nomorLama As String

    Private Sub frmAddBpFinal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        editMode = V_EDITMODE
        nomorLama = V_LOADVALUE
        FKODEPAJAK = cmbKodePajak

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
        ' Golongan PNS, used only for the rate of 21-402-01 and not stored.
        cmbGolongan.Items.AddRange(New Object() {"I", "II", "III", "IV"})

        OpenCon()
        Dim cmd As New OleDbCommand("select kode from ref_kodeobj where kode like '21-401-%' or kode like '21-402-%' or kode = '21-499-99' order by kode", V_CONN)
        Dim rdr As OleDbDataReader = cmd.ExecuteReader
        While rdr.Read
            cmbKodePajak.Items.Add(rdr(0).ToString)
        End While
        rdr.Close()

        If editMode = 0 Then
            ' The number is the one ref_nomorbp holds as next; it is taken only when the slip is saved.
            txtNomorBp.Text = getNomorBpHead("1721-VII") & "-" & getNomorBp("1721-VII")
            cmd.CommandText = "select * from dat_profile"
            rdr = cmd.ExecuteReader
            If rdr.Read Then
                txtNpwpPot.Text = rdr(0).ToString & rdr(1).ToString & rdr(2).ToString
                txtNamaPot.Text = rdr(3).ToString
            End If
            rdr.Close()
        Else
            cmd.CommandText = "select * from dat_1721vii where masa=? and tahun=? and pembetulan=? and nomor_bp=?"
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", nomorLama)
            rdr = cmd.ExecuteReader
            If rdr.Read Then
                ' The code goes in first: its change runs hitung, which waits for a bruto, so the
                ' stored tarif and PPh are shown as saved.
                cmbKodePajak.Text = rdr(8).ToString
                ' The golongan is not stored: the first one whose rate is the stored tarif.
                If cmbKodePajak.Text = "21-402-01" Then
                    For g As Integer = 4 To 1 Step -1
                        If tarif402(g) = Val(rdr(10).ToString) Then cmbGolongan.SelectedIndex = g - 1
                    Next
                End If
                txtNomorBp.Text = rdr(3).ToString
                txtNpwp.Text = rdr(4).ToString
                txtNik.Text = rdr(5).ToString
                txtNama.Text = rdr(6).ToString
                txtAlamat.Text = rdr(7).ToString
                txtBruto.Text = FORMAT_RUPIAH(rdr(9).ToString)
                txtTarif.Text = rdr(10).ToString
                txtPph.Text = FORMAT_RUPIAH(rdr(11).ToString)
                txtNpwpPot.Text = rdr(12).ToString
                txtNamaPot.Text = rdr(13).ToString
                cmbTgl.Text = CInt(rdr(14).ToString.Substring(0, 2)).ToString
            End If
            rdr.Close()
        End If
    End Sub

    ''' <summary>
    ''' Tarif and PPh final from the bruto and the tax code:
    ''' - 21-401-01 (pesangon): PPh = calculatePs21(bruto), tarif = getMaxTarif21(bruto).
    ''' - 21-401-02 (manfaat pensiun, THT, JHT): tarif = getPersen401_02, PPh = tarif % of the
    '''   bruto above getLimit401_02, not below 0.
    ''' - 21-402-01 (imbalan PNS): golongan getGol1402_01 (III) at getLower402_01 %, golongan
    '''   getGol2402_01 (IV) at getUpper402_01 %, golongan I and II at 0%; PPh = tarif % of the bruto.
    ''' - any other code: PPh = the typed tarif % of the bruto.
    ''' </summary>
    Sub hitung()
        If txtBruto.Text = "" Then Exit Sub
        Dim bruto As Long = Replace(txtBruto.Text, ".", "")
        Dim pph As Long

        Select Case cmbKodePajak.Text
            Case "21-401-01"
                txtTarif.Text = getMaxTarif21(bruto)
                pph = calculatePs21(bruto)
            Case "21-401-02"
                txtTarif.Text = getPersen401_02()
                pph = Math.Max(0, bruto - getLimit401_02()) * Val(txtTarif.Text) / 100
            Case "21-402-01"
                txtTarif.Text = tarif402(cmbGolongan.SelectedIndex + 1)
                pph = bruto * Val(txtTarif.Text) / 100
            Case Else
                pph = bruto * Val(txtTarif.Text) / 100
        End Select
        txtPph.Text = FORMAT_RUPIAH(pph)
    End Sub

    Function tarif402(ByVal golongan As Integer) As Integer
        If golongan = getGol1402_01() Then Return getLower402_01()
        If golongan = getGol2402_01() Then Return getUpper402_01()
        Return 0
    End Function

    Private Sub cmbKodePajak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKodePajak.SelectedIndexChanged, cmbKodePajak.Leave
        lblDesc.Text = getDescObjek(cmbKodePajak.Text)
        hitung()
    End Sub

    Private Sub cmbGolongan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGolongan.SelectedIndexChanged, txtTarif.Leave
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

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim pesan As String = ""
        If txtNpwp.Text = "" Or txtNama.Text = "" Or txtAlamat.Text = "" Or cmbKodePajak.Text = "" Or txtBruto.Text = "" Or cmbTgl.Text = "" _
           Or (cmbKodePajak.Text = "21-402-01" And cmbGolongan.Text = "") Then
            pesan = "Isian belum lengkap"
        ElseIf Not cekNpwpLengkap(txtNpwp.Text) Then
            ' The 15 digits split as 9 + 3 + 3, as the import checks them.
            pesan = "NPWP yang dimasukkan tidak valid"
        ElseIf Not cekKodePajak(cmbKodePajak.Text) Then
            pesan = "Kode Objek Pajak yang dimasukkan tidak valid"
        End If
        If pesan <> "" Then
            MessageBox.Show(pesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        OpenCon()
        Dim cmd As New OleDbCommand("delete from dat_1721vii where masa=? and tahun=? and pembetulan=? and nomor_bp=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.Parameters.AddWithValue("@nomor_bp", nomorLama)
        Try
            ' An edit replaces the slip under its own number: delete, then the same insert as a new one.
            If editMode = 1 Then cmd.ExecuteNonQuery()
            cmd.CommandText = "insert into dat_1721vii values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@nomor_bp", txtNomorBp.Text)
            cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
            cmd.Parameters.AddWithValue("@nik", txtNik.Text)
            cmd.Parameters.AddWithValue("@nama", txtNama.Text)
            cmd.Parameters.AddWithValue("@alamat", txtAlamat.Text)
            cmd.Parameters.AddWithValue("@kode_pajak", cmbKodePajak.Text)
            cmd.Parameters.AddWithValue("@jml_bruto", Val(Replace(txtBruto.Text, ".", "")))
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
            cmd.Parameters.AddWithValue("@jenis", "1721-VII")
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
        Dim f As New frmListBpFinal
        f.MdiParent = frmHome
        f.Show()
        Me.Close()
    End Sub
End Class

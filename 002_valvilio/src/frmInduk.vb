Option Compare Text
Imports System.Data.OleDb

''' <summary>
''' SPT Induk (1721): sections B and C are summed from the slips of the open SPT, grouped by tax
''' code; B12 to B18, D and E are entered. Saving writes the dat_spt row at the positions
''' frmDock1721 prints and frmLaporSpt exports.
''' </summary>
Public Class frmInduk

    ' Rows B1 to B10 in grid and column order, summed from the 1721-VI slips by code; B1 and B2
    ' also take the monthly 1721-I (its details and section B). B11 is their sum.
    Private kodeB() As String = {"21-100-01", "21-100-02", "21-100-03", "21-100-04", "21-100-05", "21-100-06", "21-100-07", "21-100-08", "21-100-09", "21-100-10", "21-100-11", "21-100-12", "21-100-13", "21-100-99", "27-100-99"}
    Private namaB() As String = {"B1", "B2", "B3", "B4a", "B4b", "B4c", "B4d", "B4e", "B4f", "B5", "B6", "B7", "B8", "B9", "B10", "B11"}
    ' Rows C1 to C4 from the 1721-VII slips; C5 is their sum.
    Private kodeC() As String = {"21-401-01", "21-401-02", "21-402-01", "21-499-99"}
    ' Per row: 0 number of recipients, 1 bruto, 2 PPh.
    Private xB(15, 2) As Long
    Private xC(4, 2) As Long

    Private Sub frmInduk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If V_EDIT = 0 Then
            grpB.Enabled = False
            grpD.Enabled = False
            grpE.Enabled = False
            btnSave.Enabled = False
        End If

        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)

        Call loadInduk()
    End Sub

    Sub loadInduk()
        Call hitungInduk()

        txtB12.Text = "0"
        txtB13.Text = "0"
        txtB14.Text = "0"
        txtB16.Text = "0"
        txtB17.Text = "0"
        cmbB18m.SelectedIndex = 0
        rbPemotong.Checked = True

        OpenCon()
        Dim xcmd As New OleDbCommand("select * from dat_spt where masa=? and tahun=? and pembetulan=?", V_CONN)
        xcmd.Parameters.AddWithValue("@masa", V_CMASA)
        xcmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        xcmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader

        ' Positions as frmDock1721 reads them; 4 to 51 and 73 to 87 are recomputed above.
        If xrd.Read Then
            txtB12.Text = FORMAT_RUPIAH(xrd(52).ToString)
            For i As Integer = 0 To 11
                clbB13.SetItemChecked(i, xrd(53 + i).ToString = "1")
            Next
            txtB13y.Text = xrd(65).ToString
            txtB13.Text = FORMAT_RUPIAH(xrd(66).ToString)
            txtB14.Text = FORMAT_RUPIAH(xrd(67).ToString)
            txtB16.Text = FORMAT_RUPIAH(xrd(69).ToString)
            txtB17.Text = FORMAT_RUPIAH(xrd(70).ToString)
            cmbB18m.SelectedIndex = Val(xrd(71).ToString)
            txtB18y.Text = xrd(72).ToString

            chkD1.Checked = xrd(88).ToString = "Y"
            txtD1n.Text = xrd(89).ToString
            chkD2.Checked = xrd(90).ToString = "Y"
            txtD2n.Text = xrd(91).ToString
            chkD3.Checked = xrd(92).ToString = "Y"
            txtD3n.Text = xrd(93).ToString
            chkD4.Checked = xrd(94).ToString = "Y"
            txtD4n.Text = xrd(95).ToString
            chkD5.Checked = xrd(96).ToString = "Y"
            txtD5n.Text = xrd(97).ToString
            chkD6.Checked = xrd(98).ToString = "Y"
            chkD7.Checked = xrd(99).ToString = "Y"
            txtD7n.Text = xrd(100).ToString
            chkD8.Checked = xrd(101).ToString = "Y"

            rbKuasa.Checked = xrd(102).ToString = "KUASA"
            rbPemotong.Checked = Not rbKuasa.Checked
            txtE2.Text = xrd(103).ToString
            txtE3.Text = xrd(104).ToString
            ' An SPT whose Induk was never saved has no date: the picker keeps today's.
            If xrd(105).ToString <> "" Then dtE4.Value = DateTime.ParseExact(xrd(105).ToString, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
            txtE5.Text = xrd(106).ToString
        End If
        xrd.Close()

        Call hitungB15()
    End Sub

    ''' <summary>
    ''' Sums the slips of the open SPT by tax code into xB and xC and shows them in the grid. B1
    ''' and B2 also take the section B counts and bruto of the monthly 1721-I.
    ''' </summary>
    Sub hitungInduk()
        ReDim xB(15, 2)
        ReDim xC(4, 2)

        Call tambahKode("dat_1721i_detail", {"21-100-01", "21-100-02"}, xB)
        Call tambahKode("dat_1721vi", kodeB, xB)
        Call tambahKode("dat_1721vii", kodeC, xC)

        OpenCon()
        Dim xcmd As New OleDbCommand("select jumlah_b, bruto_b, pen_jumlah_b, pen_bruto_b from dat_1721i_header where masa=? and tahun=? and pembetulan=?", V_CONN)
        xcmd.Parameters.AddWithValue("@masa", V_CMASA)
        xcmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        xcmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader
        If xrd.Read Then
            xB(0, 0) += CLng(xrd(0))
            xB(0, 1) += CLng(xrd(1))
            xB(1, 0) += CLng(xrd(2))
            xB(1, 1) += CLng(xrd(3))
        End If
        xrd.Close()

        For i As Integer = 0 To 14
            For j As Integer = 0 To 2
                xB(15, j) += xB(i, j)
            Next
        Next
        For i As Integer = 0 To 3
            For j As Integer = 0 To 2
                xC(4, j) += xC(i, j)
            Next
        Next

        dgHitung.Rows.Clear()
        For i As Integer = 0 To 15
            dgHitung.Rows.Add(namaB(i), If(i < 15, kodeB(i), ""), xB(i, 0).ToString, FORMAT_RUPIAH(xB(i, 1)), FORMAT_RUPIAH(xB(i, 2)))
        Next
        For i As Integer = 0 To 4
            dgHitung.Rows.Add("C" & (i + 1), If(i < 4, kodeC(i), ""), xC(i, 0).ToString, FORMAT_RUPIAH(xC(i, 1)), FORMAT_RUPIAH(xC(i, 2)))
        Next
    End Sub

    ''' <summary>
    ''' Adds count, bruto and PPh of each tax code in the table to the row of xhasil at that code's
    ''' place in xkode; other codes are left out.
    ''' </summary>
    Private Sub tambahKode(ByVal xtabel As String, ByVal xkode() As String, ByVal xhasil(,) As Long)
        OpenCon()
        Dim xcmd As New OleDbCommand("select kode_pajak, count(*), sum(jml_bruto), sum(jml_pph) from " & xtabel _
                                     & " where masa=? and tahun=? and pembetulan=? group by kode_pajak", V_CONN)
        xcmd.Parameters.AddWithValue("@masa", V_CMASA)
        xcmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        xcmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        Dim xrd As OleDbDataReader
        xrd = xcmd.ExecuteReader
        While xrd.Read
            Dim i As Integer = Array.IndexOf(xkode, xrd(0).ToString)
            If i >= 0 Then
                xhasil(i, 0) += CLng(xrd(1))
                xhasil(i, 1) += CLng(xrd(2))
                xhasil(i, 2) += CLng(xrd(3))
            End If
        End While
        xrd.Close()
    End Sub

    ''' <summary>
    ''' B15, the non-final PPh still to pay for the masa (what Pelaporan SPT compares with the SSP
    ''' of KJS 100 and 104): PPh of B11 plus B12 less B13.
    ''' </summary>
    Sub hitungB15()
        txtB15.Text = FORMAT_RUPIAH(xB(15, 2) + angka(txtB12) - angka(txtB13))
    End Sub

    Private Function angka(ByVal xtxt As TextBox) As Long
        If xtxt.Text = "" Then Return 0
        Return Replace(xtxt.Text, ".", "")
    End Function

    Private Function flag(ByVal xchk As CheckBox) As String
        If xchk.Checked Then Return "Y"
        Return "N"
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtE2.Text = "" Or txtE3.Text = "" Or txtE5.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The 15 digits split as 9 + 3 + 3: the first nine carry the check digit, the next three
        ' are the KPP.
        Dim xpesan As String = cekNpwpBp(txtE2.Text, "NPWP")
        If xpesan <> "" Then
            MessageBox.Show(xpesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtE2.Focus()
            Exit Sub
        End If

        ' The slips may have changed since the form opened.
        Call hitungInduk()
        Call hitungB15()

        ' Values of columns 4 to 106 in table order.
        Dim xnilai As New List(Of Object)
        For i As Integer = 0 To 15
            xnilai.AddRange({xB(i, 0), xB(i, 1), xB(i, 2)})
        Next
        xnilai.Add(angka(txtB12))
        For i As Integer = 0 To 11
            xnilai.Add(If(clbB13.GetItemChecked(i), "1", "0"))
        Next
        xnilai.AddRange({txtB13y.Text, angka(txtB13), angka(txtB14), xB(15, 2) + angka(txtB12) - angka(txtB13), angka(txtB16), angka(txtB17)})
        xnilai.AddRange({cmbB18m.SelectedIndex, txtB18y.Text})
        For i As Integer = 0 To 4
            xnilai.AddRange({xC(i, 0), xC(i, 1), xC(i, 2)})
        Next
        xnilai.AddRange({flag(chkD1), txtD1n.Text, flag(chkD2), txtD2n.Text, flag(chkD3), txtD3n.Text, flag(chkD4), txtD4n.Text, flag(chkD5), txtD5n.Text})
        xnilai.AddRange({flag(chkD6), flag(chkD7), txtD7n.Text, flag(chkD8)})
        xnilai.AddRange({If(rbKuasa.Checked, "KUASA", "PEMOTONG"), txtE2.Text, txtE3.Text, dtE4.Value.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture), txtE5.Text})

        OpenCon()

        ' Columns 4 to 106 of dat_spt; column 3 is left as it is.
        Dim xsave As New OleDbCommand("update dat_spt set b1_4=?,b1_5=?,b1_6=?,b2_4=?,b2_5=?,b2_6=?,b3_4=?,b3_5=?,b3_6=?,b4a_4=?,b4a_5=?,b4a_6=?,b4b_4=?,b4b_5=?,b4b_6=?,b4c_4=?," _
                                      & "b4c_5=?,b4c_6=?,b4d_4=?,b4d_5=?,b4d_6=?,b4e_4=?,b4e_5=?,b4e_6=?,b4f_4=?,b4f_5=?,b4f_6=?,b5_4=?,b5_5=?,b5_6=?,b6_4=?,b6_5=?," _
                                      & "b6_6=?,b7_4=?,b7_5=?,b7_6=?,b8_4=?,b8_5=?,b8_6=?,b9_4=?,b9_5=?,b9_6=?,b10_4=?,b10_5=?,b10_6=?,b11_4=?,b11_5=?,b11_6=?,b12=?," _
                                      & "b13m1=?,b13m2=?,b13m3=?,b13m4=?,b13m5=?,b13m6=?,b13m7=?,b13m8=?,b13m9=?,b13m10=?,b13m11=?,b13m12=?,b13y=?,b13=?,b14=?," _
                                      & "b15=?,b16=?,b17=?,b18m=?,b18y=?,c1_4=?,c1_5=?,c1_6=?,c2_4=?,c2_5=?,c2_6=?,c3_4=?,c3_5=?,c3_6=?,c4_4=?,c4_5=?,c4_6=?,c5_4=?," _
                                      & "c5_5=?,c5_6=?,d1c=?,d1n=?,d2c=?,d2n=?,d3c=?,d3n=?,d4c=?,d4n=?,d5c=?,d5n=?,d6c=?,d7c=?,d7n=?,d8c=?,e1=?,e2=?,e3=?,e4=?,e5=?" _
                                      & " where masa=? and tahun=? and pembetulan=?", V_CONN)
        For i As Integer = 0 To xnilai.Count - 1
            xsave.Parameters.AddWithValue("@nilai", xnilai(i))
        Next
        xsave.Parameters.AddWithValue("@masa", V_CMASA)
        xsave.Parameters.AddWithValue("@tahun", V_CTAHUN)
        xsave.Parameters.AddWithValue("@pembetulan", V_CFIX)

        Try
            xsave.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan SPT Induk", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        MessageBox.Show("SPT Induk berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Call loadInduk()
    End Sub

    ''' <summary>Keeps only digits and dots, as the amount boxes of frmDaftarPotong do.</summary>
    Private Sub txtAngka_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtB12.TextChanged, txtB13.TextChanged, txtB14.TextChanged, txtB16.TextChanged, txtB17.TextChanged, txtE2.TextChanged
        Dim xtxt As TextBox = sender
        Dim s As String = xtxt.Text
        Dim x As String
        Dim SelectionStart As Integer = xtxt.SelectionStart
        Dim isDeleted As Integer
        ' The NPWP takes digits only.
        Dim ValidText As String = If(xtxt Is txtE2, "1234567890", "1234567890.")
        For i As Integer = 0 To xtxt.Text.Length - 1
            x = xtxt.Text.Substring(i, 1)
            If ValidText.Contains(x) = False Then
                s = s.Replace(x, String.Empty)
                isDeleted = 1
            End If
        Next

        xtxt.Text = s
        ' Not below 0: a value set from the table leaves the caret at the start.
        xtxt.Select(Math.Max(SelectionStart - isDeleted, 0), 0)
    End Sub

    Private Sub txtAngka_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtB12.Leave, txtB13.Leave, txtB14.Leave, txtB16.Leave, txtB17.Leave
        Dim xtxt As TextBox = sender
        xtxt.Text = FORMAT_RUPIAH(xtxt.Text)
        Call hitungB15()
    End Sub
End Class

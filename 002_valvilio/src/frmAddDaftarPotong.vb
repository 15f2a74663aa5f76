Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Enters (V_EDITMODE 0) or edits (V_EDITMODE 1, NPWP in V_LOADVALUE and name in V_LOADVALUE2) one
''' dat_1721i_detail row of the open SPT. frmDaftarPotong closed itself when it opened this form, so
''' a new one is opened after saving or cancelling.
''' </summary>
Public Class frmAddDaftarPotong

    ' The list sets the globals just before Show; the window keeps its copy from Load.
    Dim editMode As Integer
    ''' <summary>
    ''' Key of the row being edited, as the list passed it. It picks the row at Load and stays the
    ''' where-clause key at save, so the user may change the NPWP or name themselves.
    ''' </summary>
    Dim npwpLama As String
    Dim namaLama As String

    Private Sub frmAddDaftarPotong_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        editMode = V_EDITMODE
        npwpLama = V_LOADVALUE
        namaLama = V_LOADVALUE2

        ' With V_EDIT 0 the row still loads and shows, but it cannot be saved.
        If V_EDIT = 0 Then
            btnSave.Enabled = False
        End If
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        ' Section A of the monthly 1721-I lists pegawai tetap and penerima pensiun only.
        cmbKodePajak.Items.AddRange(New Object() {"21-100-01", "21-100-02"})

        ' In add mode every field starts empty, and the tax code waits for a choice from the two
        ' items.
        If editMode = 1 Then
            OpenCon()
            Dim cmd As New OleDbCommand("select * from dat_1721i_detail where masa=? and tahun=? and pembetulan=? and npwp=? and nama=?", V_CONN)
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@npwp", npwpLama)
            cmd.Parameters.AddWithValue("@nama", namaLama)
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            ' Columns are read by position: 3 to 8 go to NPWP, name, code, bruto, PPh and country.
            ' If no row matches, the fields stay empty.
            If rdr.Read Then
                txtNpwp.Text = rdr(3).ToString
                txtNama.Text = rdr(4).ToString
                cmbKodePajak.Text = rdr(5).ToString
                txtBruto.Text = FORMAT_RUPIAH(rdr(6).ToString)
                txtPph.Text = FORMAT_RUPIAH(rdr(7).ToString)
                txtKodeNegara.Text = rdr(8).ToString
            End If
            rdr.Close()
        End If
    End Sub

    Private Sub cmbKodePajak_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKodePajak.SelectedIndexChanged
        lblDesc.Text = getDescObjek(cmbKodePajak.Text)
    End Sub

    ''' <summary>
    ''' Shared by bruto and PPh through sender, it removes any character other than a digit or dot.
    ''' minus is 1 however many are dropped, so the caret steps back one place: typing "a" between 2
    ''' and 3 in "123" gives "12a3" with the caret at 3, which becomes "123" with the caret at 2.
    ''' </summary>
    Private Sub txtBruto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBruto.TextChanged, txtPph.TextChanged
        Dim txt As TextBox = sender
        Dim txtValue As String = txt.Text
        Dim selStart As Integer = txt.SelectionStart
        Dim minus As Integer
        Dim cAllowed As String = "1234567890."

        ' The loop reads the unchanged text while the copy shrinks. Replace drops every copy of a
        ' bad character at once, so its repeats find nothing more to remove.
        For a As Integer = 0 To txt.Text.Length - 1
            Dim c As String = txt.Text.Substring(a, 1)
            If cAllowed.Contains(c) = False Then
                txtValue = txtValue.Replace(c, String.Empty)
                minus = 1
            End If
        Next

        txt.Text = txtValue
        ' Skips moving the caret when that would put it at -1.
        If selStart - minus > -1 Then
            txt.Select(selStart - minus, 0)
        End If
    End Sub

    ''' <summary>
    ''' Only reformats for display; no PPh is worked out from the bruto here, so PPh is typed by
    ''' hand.
    ''' </summary>
    Private Sub txtBruto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBruto.Leave, txtPph.Leave
        Dim txt As TextBox = sender
        txt.Text = FORMAT_RUPIAH(txt.Text)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim pesan As String = ""
        ' The country code may be left empty here; the check below still runs on it.
        If txtNpwp.Text = "" Or txtNama.Text = "" Or cmbKodePajak.Text = "" Or txtBruto.Text = "" Or txtPph.Text = "" Then
            pesan = "Isian belum lengkap"
        ElseIf Not cekNpwpLengkap(txtNpwp.Text) Then
            ' The 15 digits split as 9 + 3 + 3, as the import checks them.
            pesan = "NPWP yang dimasukkan tidak valid"
        ElseIf Not cekNegara(txtKodeNegara.Text) Then
            pesan = "Kode Negara yang dimasukkan tidak valid"
        End If
        If pesan <> "" Then
            MessageBox.Show(pesan, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        OpenCon()
        ' One command serves the duplicate count and then the insert or update.
        Dim cmd As New OleDbCommand("", V_CONN)
        If editMode = 0 Then
            ' NPWP and name are the only key the list deletes and edits by, so a pair is entered once.
            cmd.CommandText = "select count(*) from dat_1721i_detail where masa=? and tahun=? and pembetulan=? and npwp=? and nama=?"
            cmd.Parameters.AddWithValue("@masa", V_CMASA)
            cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
            cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
            cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
            cmd.Parameters.AddWithValue("@nama", txtNama.Text)
            Dim rdr As OleDbDataReader = cmd.ExecuteReader
            rdr.Read()
            Dim ada As Boolean = rdr(0) > 0
            rdr.Close()
            If ada Then
                MessageBox.Show("NPWP dan Nama yang diisi sudah ada", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
            ' OLE DB binds ? placeholders by position, not by name, so the parameters added below
            ' must follow this column list.
            cmd.CommandText = "insert into dat_1721i_detail (npwp,nama,kode_pajak,jml_bruto,jml_pph,kode_negara,masa,tahun,pembetulan) values (?,?,?,?,?,?,?,?,?)"
        Else
            ' The where clause takes the old NPWP and name, so the row is found even when both
            ' were changed. Edit mode runs no duplicate count.
            cmd.CommandText = "update dat_1721i_detail set npwp=?,nama=?,kode_pajak=?,jml_bruto=?,jml_pph=?,kode_negara=? where masa=? and tahun=? and pembetulan=? and npwp=? and nama=?"
        End If
        ' Drops the count's parameters. The nine that follow fit the insert's nine placeholders
        ' and also the update's six set values plus three period keys; the update then gets the
        ' two old keys last, eleven in all.
        cmd.Parameters.Clear()
        cmd.Parameters.AddWithValue("@npwp", txtNpwp.Text)
        cmd.Parameters.AddWithValue("@nama", txtNama.Text)
        cmd.Parameters.AddWithValue("@kode_pajak", cmbKodePajak.Text)
        ' Dots are stripped before Val, so a shown "1.500.000" is stored as 1500000.
        cmd.Parameters.AddWithValue("@jml_bruto", Val(Replace(txtBruto.Text, ".", "")))
        cmd.Parameters.AddWithValue("@jml_pph", Val(Replace(txtPph.Text, ".", "")))
        cmd.Parameters.AddWithValue("@kode_negara", txtKodeNegara.Text)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        If editMode = 1 Then
            cmd.Parameters.AddWithValue("@npwplama", npwpLama)
            cmd.Parameters.AddWithValue("@namalama", namaLama)
        End If
        ' On failure the form stays open with its entries, so the user can correct them and save
        ' again.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Pemotongan", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        If editMode = 0 Then
            MessageBox.Show("Pemotongan berhasil ditambahkan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Else
            MessageBox.Show("Pemotongan berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        End If
        bukaDaftar()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        bukaDaftar()
    End Sub

    ''' <summary>
    ''' Opens a new list as a child of frmHome before closing this form, so the user returns to a
    ''' freshly made list.
    ''' </summary>
    Sub bukaDaftar()
        Dim f As New frmDaftarPotong
        f.MdiParent = frmHome
        f.Show()
        Me.Close()
    End Sub
End Class

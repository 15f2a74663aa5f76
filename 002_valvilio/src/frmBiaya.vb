Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Daftar Biaya (1721-V) of the open December SPT: ten amounts in one dat_1721v row, made when
''' the SPT has none yet.
''' </summary>
Public Class frmBiaya

    ''' <summary>
    ''' Builds a new array on each call. Index i holds box i+1, in the same order as columns 3 to 12
    ''' and as the insert's amount parameters.
    ''' </summary>
    Private Function biaya() As TextBox()
        Return {txtBiaya1, txtBiaya2, txtBiaya3, txtBiaya4, txtBiaya5, txtBiaya6, txtBiaya7, txtBiaya8, txtBiaya9, txtBiaya10}
    End Function

    Private Sub frmBiaya_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
        lblNpwp.Text = FORMAT_NPWP(V_CNPWP)
        OpenCon()
        Dim cmd As New OleDbCommand("select * from dat_1721v where masa=? and tahun=? and pembetulan=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        Dim found As Boolean = reader.Read
        ' Columns 3 to 12 hold the ten amounts.
        For i As Integer = 0 To 9
            ' With no row yet every box shows 0, so a first save stores ten zeros unless they are
            ' changed.
            If found Then
                biaya(i).Text = FORMAT_RUPIAH(reader(i + 3).ToString)
            Else
                biaya(i).Text = "0"
            End If
            ' The boxes and Save are enabled only when V_EDIT is 1; otherwise the amounts are
            ' shown read-only.
            biaya(i).Enabled = (V_EDIT = 1)
        Next
        reader.Close()
        btnSave.Enabled = (V_EDIT = 1)
        hitungTotal()
    End Sub

    ''' <summary>
    ''' Strips the dots and adds each non-empty box as a whole number: "1.000" and "2.500" give
    ''' 3500, shown formatted.
    ''' </summary>
    Sub hitungTotal()
        Dim total As Int64 = 0
        For Each t As TextBox In biaya()
            If t.Text <> "" Then total = total + Replace(t.Text, ".", "")
        Next
        txtTotal.Text = FORMAT_RUPIAH(total)
    End Sub

    Private Sub txtBiaya_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBiaya1.Leave, txtBiaya2.Leave, txtBiaya3.Leave, txtBiaya4.Leave, txtBiaya5.Leave, txtBiaya6.Leave, txtBiaya7.Leave, txtBiaya8.Leave, txtBiaya9.Leave, txtBiaya10.Leave
        ' Dots are removed before formatting, so a box that is already formatted keeps the same
        ' value when it is left again.
        CType(sender, TextBox).Text = FORMAT_RUPIAH(Replace(CType(sender, TextBox).Text, ".", ""))
        hitungTotal()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' A save needs all ten boxes filled. One empty box stops it before the old row is deleted.
        For Each t As TextBox In biaya()
            If t.Text = "" Then
                MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                Exit Sub
            End If
        Next
        OpenCon()
        ' The period's row is replaced, so a missing row is made and an existing one changed.
        Dim cmd As New OleDbCommand("delete from dat_1721v where masa=? and tahun=? and pembetulan=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        cmd.Parameters.AddWithValue("@pembetulan", V_CFIX)
        cmd.ExecuteNonQuery()
        ' The three period parameters from the delete are kept, and the ten amounts are appended
        ' after them. The 3 + 10 fill the 13 placeholders, so the table must list masa, tahun and
        ' pembetulan before the amounts.
        cmd.CommandText = "insert into dat_1721v values (?,?,?,?,?,?,?,?,?,?,?,?,?)"
        For Each t As TextBox In biaya()
            cmd.Parameters.AddWithValue("@biaya", CDbl(Replace(t.Text, ".", "")))
        Next
        cmd.ExecuteNonQuery()
        ' Refreshes the total from the boxes as they were saved.
        hitungTotal()
        MessageBox.Show("Daftar Biaya berhasil disimpan", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
End Class

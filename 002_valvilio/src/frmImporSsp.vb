Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Impor the SSP/Pbk list (1721-IV) into dat_1721iv: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporSsp
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;KJS;Nomor;Tanggal;Keterangan;Jumlah;NPWP"

    Private Sub frmImporSsp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
    End Sub

    Private Sub btnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet.Click
        OpenFileDialog1.Filter = "CSV Files (*.csv*)|*.csv"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso TampilCsv(dgView, OpenFileDialog1.FileName, HEADER) Then
            txtPath.Text = OpenFileDialog1.FileName
            lblTotal.Text = dgView.Rows.Count
        End If
    End Sub

    Private Sub btnImpor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpor.Click
        If txtPath.Text = "" Then Exit Sub
        ImporCsv(txtPath.Text, HEADER, "ssp", "dat_1721iv", {0, 1, 2}, {7}, AddressOf cekBaris)
    End Sub

    Private Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A)
        ' KJS as Referensi > Kode SSP lists it, as frmListSsp offers it.
        OpenCon()
        Dim cmd As New OleDbCommand("select * from ref_kodessp where kode = ?", V_CONN)
        cmd.Parameters.AddWithValue("@kode", A(3))
        Dim reader As OleDbDataReader = cmd.ExecuteReader
        If Not reader.Read Then errorString = errorString & "KJS yang dimasukkan tidak valid. "
        reader.Close()
        If A(4) = "" Or A(5) = "" Then errorString = errorString & "Nomor dan Tanggal harus diisi. "
        Return errorString
    End Function

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        OpenLog()
    End Sub
End Class

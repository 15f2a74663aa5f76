Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Impor the monthly 1721-I list (Pemotongan Pajak Bulanan) into dat_1721i_detail: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporPot
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;NPWP;Nama;Kode Pajak;Jumlah Bruto;Jumlah PPh;Kode Negara"

    Private Sub frmImporPot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ImporCsv(txtPath.Text, HEADER, "pot", "dat_1721i_detail", {0, 1, 2}, {6, 7}, AddressOf cekBaris)
    End Sub

    Private Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A) & cekNpwp15(A(3), "NPWP")
        If A(4) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(5) <> "21-100-01" And A(5) <> "21-100-02" Then errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
        If Not cekNegara(A(8)) Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        Return errorString
    End Function

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        OpenLog()
    End Sub
End Class

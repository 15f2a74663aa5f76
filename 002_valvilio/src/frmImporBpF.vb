Option Compare Text
''' <summary>
''' Impor Bukti Potong Final (1721-VII) into dat_1721vii: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporBpF
    Inherits frmImporCsv
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;NPWP;NIK;Nama;Alamat;Kode Pajak;Jumlah Bruto;Tarif;Jumlah PPh;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong"

    Public Sub New()
        MyBase.New(HEADER, "bpF", "dat_1721vii", {0, 1, 2}, {9, 10, 11})
        Text = "Impor Bukti Potong Final"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A) & cekNomorBp(A(3), "1.4") & cekNpwp15(A(4), "NPWP")
        If A(6) = "" Then errorString = errorString & "Nama tidak diisi. "
        ' Final codes only: 21-401-xx, 21-402-xx and 21-499-99.
        If Not (cekKodePajak(A(8)) And A(8) Like "21-4##-##") Then errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
        Return errorString & cekNpwp15(A(12), "NPWP Pemotong") & cekTanggal(A, 14)
    End Function
End Class

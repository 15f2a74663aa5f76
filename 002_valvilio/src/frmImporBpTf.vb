Option Compare Text
''' <summary>
''' Impor Bukti Potong Tidak Final (1721-VI) into dat_1721vi: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporBpTf
    Inherits frmImporCsv
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;NPWP;NIK;Nama;Alamat;WP Luar Negeri;Kode Negara;Kode Pajak;Jumlah Bruto;Jumlah DPP;Tanpa NPWP;Tarif;Jumlah PPh;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong"

    Public Sub New()
        MyBase.New(HEADER, "bpTf", "dat_1721vi", {0, 1, 2}, {11, 12, 14, 15})
        Text = "Impor Bukti Potong Tidak Final"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A) & cekNomorBp(A(3), "1.3") & cekNpwp15(A(4), "NPWP")
        If A(6) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(8) <> "Y" And A(8) <> "N" Then errorString = errorString & "WP Luar Negeri tidak diisi dengan Y/N. "
        If Not cekNegara(A(9)) Or (A(8) = "Y" And A(9) = "") Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        If Not cekKodePajak(A(10)) Then errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
        If A(13) <> "Y" And A(13) <> "N" Then errorString = errorString & "Tanpa NPWP tidak diisi dengan Y/N. "
        Return errorString & cekNpwp15(A(16), "NPWP Pemotong") & cekTanggal(A, 18)
    End Function
End Class

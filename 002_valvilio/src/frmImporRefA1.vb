Option Compare Text
''' <summary>
''' Impor Referensi Pegawai A1 into ref_pegawaia1: a ";"-separated file whose first line is HEADER, as Ekspor Referensi
''' writes it, each row checked as the reference form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporRefA1
    Inherits frmImporCsv
    Friend Const HEADER As String = "NPWP;NIK;Nama;Alamat;Jenis Kelamin;Status PTKP;Jumlah Tanggungan;Nama Jabatan;WP Luar Negeri;Kode Negara"

    Public Sub New()
        MyBase.New(HEADER, "refA1", "ref_pegawaia1", {6}, {})
        Text = "Impor Referensi Pegawai A1"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekNpwp15(A(0), "NPWP")
        If A(2) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(4) <> "M" And A(4) <> "F" Then errorString = errorString & "Jenis Kelamin tidak diisi dengan M/F. "
        If A(5) <> "TK" And A(5) <> "K" And A(5) <> "HB" Then errorString = errorString & "Status PTKP tidak diisi dengan TK/K/HB. "
        If A(6) <> "0" And A(6) <> "1" And A(6) <> "2" And A(6) <> "3" Then errorString = errorString & "Jumlah Tanggungan tidak diisi dengan 0/1/2/3. "
        If A(8) <> "Y" And A(8) <> "N" Then errorString = errorString & "WP Luar Negeri tidak diisi dengan Y/N. "
        If Not cekNegara(A(9)) Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        Return errorString
    End Function
End Class

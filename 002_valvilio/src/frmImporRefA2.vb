Option Compare Text
''' <summary>
''' Impor Referensi Pegawai A2 into ref_pegawaia2: a ";"-separated file whose first line is HEADER, as Ekspor Referensi
''' writes it, each row checked as the reference form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporRefA2
    Inherits frmImporCsv
    Friend Const HEADER As String = "NPWP;NIP;Nama;Pangkat;Golongan;Alamat;Jenis Kelamin;NIK;Status PTKP;Jumlah Tanggungan;Nama Jabatan"

    Public Sub New()
        MyBase.New(HEADER, "refA2", "ref_pegawaia2", {9}, {})
        Text = "Impor Referensi Pegawai A2"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekNpwp15(A(0), "NPWP")
        If A(1) = "" Or A(2) = "" Then errorString = errorString & "NIP dan Nama harus diisi. "
        If A(6) <> "M" And A(6) <> "F" Then errorString = errorString & "Jenis Kelamin tidak diisi dengan M/F. "
        If A(8) <> "TK" And A(8) <> "K" And A(8) <> "HB" Then errorString = errorString & "Status PTKP tidak diisi dengan TK/K/HB. "
        If A(9) <> "0" And A(9) <> "1" And A(9) <> "2" And A(9) <> "3" Then errorString = errorString & "Jumlah Tanggungan tidak diisi dengan 0/1/2/3. "
        Return errorString
    End Function
End Class

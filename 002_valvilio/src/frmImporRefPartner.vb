Option Compare Text
''' <summary>
''' Impor Referensi Penerima Penghasilan into ref_partner: a ";"-separated file whose first line is HEADER, as Ekspor Referensi
''' writes it, each row checked as the reference form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporRefPartner
    Inherits frmImporCsv
    Friend Const HEADER As String = "NPWP;NIK;Nama;Alamat;WP Luar Negeri;Kode Negara"

    Public Sub New()
        MyBase.New(HEADER, "refPartner", "ref_partner", {}, {})
        Text = "Impor Referensi Penerima Penghasilan"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekNpwp15(A(0), "NPWP")
        If A(2) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(4) <> "Y" And A(4) <> "N" Then errorString = errorString & "WP Luar Negeri tidak diisi dengan Y/N. "
        If Not cekNegara(A(5)) Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        Return errorString
    End Function
End Class

Option Compare Text
''' <summary>
''' Impor the monthly 1721-I list (Pemotongan Pajak Bulanan) into dat_1721i_detail: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporPot
    Inherits frmImporCsv
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;NPWP;Nama;Kode Pajak;Jumlah Bruto;Jumlah PPh;Kode Negara"

    Public Sub New()
        MyBase.New(HEADER, "pot", "dat_1721i_detail", {0, 1, 2}, {6, 7})
        Text = "Impor Pemotongan Pajak Bulanan"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A) & cekNpwp15(A(3), "NPWP")
        If A(4) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(5) <> "21-100-01" And A(5) <> "21-100-02" Then errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
        If Not cekNegara(A(8)) Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        Return errorString
    End Function
End Class

Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Impor the SSP/Pbk list (1721-IV) into dat_1721iv: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporSsp
    Inherits frmImporCsv
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;KJS;Nomor;Tanggal;Keterangan;Jumlah;NPWP"

    Public Sub New()
        MyBase.New(HEADER, "ssp", "dat_1721iv", {0, 1, 2}, {7})
        Text = "Impor SSP"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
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
End Class

' Defines the 1721-A2 import. The base frmImporCsv gets the 49-column header, the log name bpA2,
' the target table, and the columns stored as whole numbers and as amounts, and it calls cekBaris
' on each row. cekBaris appends one message for each failed check, so an empty result lets the row
' in. Under Option Compare Text every string = and <> here ignores case, so m or tk passes.
Option Compare Text
''' <summary>
''' Impor Bukti Potong A2 (1721-A2) into dat_1721a2: a ";"-separated file whose first line is HEADER, rows of the
''' open SPT, each checked as its entry form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporBpA2
    Inherits frmImporCsv
    Friend Const HEADER As String = "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;Masa Perolehan Awal;Masa Perolehan Akhir;NPWP;NIP;Nama;Pangkat;Golongan;Alamat;Jenis Kelamin;NIK;Status PTKP;Jumlah Tanggungan;Nama Jabatan;Kode Pajak;Jumlah 1;Jumlah 2;Jumlah 3;Jumlah 4;Jumlah 5;Jumlah 6;Jumlah 7;Jumlah 8;Jumlah 9;Jumlah 10;Jumlah 11;Jumlah 12;Jumlah 13;Jumlah 14;Jumlah 15;Jumlah 16;Jumlah 17;Jumlah 18;Jumlah 19;Jumlah 20;Jumlah 21;Jumlah 22;Jumlah 23;Jumlah 23a;Jumlah 23b;Status Pindah;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong;Nama Instansi;NIP Pemotong"

    Public Sub New()
        ' The whole numbers are masa, tahun, pembetulan, both Masa Perolehan fields and Jumlah
        ' Tanggungan. The amounts are columns 18 to 42, Jumlah 1 through Jumlah 23b.
        MyBase.New(HEADER, "bpA2", "dat_1721a2", {0, 1, 2, 4, 5, 15}, {18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 32, 33, 34, 35, 36, 37, 38, 39, 40, 41, 42})
        Text = "Impor Bukti Potong A2"
    End Sub

    Protected Overrides Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekPeriode(A) & cekNomorBp(A(3), "1.2")
        Dim masaValid As Boolean = False
        ' Both values must be numeric and keep 1 ≤ awal ≤ akhir ≤ 12: 1 and 12 pass, 7 and 3 fail,
        ' and a blank fails.
        If IsNumeric(A(4)) And IsNumeric(A(5)) Then
            masaValid = 1 <= Convert.ToInt16(A(4)) And Convert.ToInt16(A(4)) <= Convert.ToInt16(A(5)) And Convert.ToInt16(A(5)) <= 12
        End If
        If Not masaValid Then errorString = errorString & "Masa Perolehan tidak valid. "
        errorString = errorString & cekNpwp15(A(6), "NPWP")
        If A(8) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(12) <> "M" And A(12) <> "F" Then errorString = errorString & "Jenis Kelamin tidak diisi dengan M/F. "
        If A(14) <> "TK" And A(14) <> "K" And A(14) <> "HB" Then errorString = errorString & "Status PTKP tidak diisi dengan TK/K/HB. "
        If A(15) <> "0" And A(15) <> "1" And A(15) <> "2" And A(15) <> "3" Then errorString = errorString & "Jumlah Tanggungan tidak diisi dengan 0/1/2/3. "
        If A(17) <> "21-100-01" And A(17) <> "21-100-02" Then errorString = errorString & "Kode Objek Pajak yang dimasukkan tidak valid. "
        ' Status Pindah may be left empty or be one of the four phrases.
        If A(43) <> "Pegawai Dipindahkan" And A(43) <> "Pegawai Pindahan" And A(43) <> "Pegawai Baru" And A(43) <> "Pegawai Pensiun" And A(43) <> "" Then
            errorString = errorString & "Keterangan Pegawai bekerja bila tidak genap setahun tidak valid. "
        End If
        ' Column 44 is the withholder's NPWP and column 46 the slip date; Nama Instansi and NIP
        ' Pemotong in columns 47 and 48 are not checked.
        Return errorString & cekNpwp15(A(44), "NPWP Pemotong") & cekTanggal(A, 46)
    End Function
End Class

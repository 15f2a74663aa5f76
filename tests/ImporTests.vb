Imports System.IO
Imports valvilio

''' <summary>CSV > Impor: each file of the open SPT into its table, bad rows to the error log.</summary>
Public Class ImporTests
    ''' <summary>
    ''' Used as both the recipient and the withholder NPWP in the rows below, and accepted by every
    ''' import, unlike 012345675000000 in TidakFinal.
    ''' </summary>
    Private Const Npwp As String = "012345674000000"

    Private Shared Function Button(f As Form, name As String) As Button
        Return CType(f.Controls(name), Button)
    End Function

    ''' <summary>Chooses a file of these lines in the form, as a user does, and imports it.</summary>
    Private Shared Function Impor(f As Form, ParamArray lines() As String) As List(Of String)
        ' The lines are written to a uniquely named temp CSV, one per line, with the header first
        ' as the caller passes it.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        IO.File.WriteAllLines(file, lines)
        f.Show()
        ' Both clicks' message boxes are collected in order; the form stays open, because
        ' GoodAndBad imports through the same form twice and closes it only at the end.
        Dim seen = Answering(AddressOf Button(f, "btnGet").PerformClick, choose:=file)
        seen.AddRange(Answering(AddressOf Button(f, "btnImpor").PerformClick))
        Return seen
    End Function

    ''' <summary>Imports two good rows and sees them in the list, then a good and a bad one: the bad one is logged, and the log button lists the log.</summary>
    Private Shared Sub GoodAndBad(f As Form, header As String, good1 As String, good2 As String, bad As String, reason As String, table As String, list As Form)
        ' A fresh copy per call, so the row counts below start from zero.
        Fresh()
        Assert.Equal({"Konfirmasi|Impor 2 record berhasil."}, Impor(f, header, good1, good2))
        Assert.Equal("2", Scalar("select count(*) from " & table))
        list.Show()
        ' The list's grid is searched for by name in nested controls: "dgSsp" on the SSP list and
        ' "dgBp" on every other list, frmDaftarPotong included.
        Assert.Equal(2, Grid(CType(list.Controls.Find(If(TypeOf list Is frmListSsp, "dgSsp", "dgBp"), True)(0), DataGridView)).Count)
        list.Close()
        ' The table is emptied so the count after the second import shows that only the good row
        ' was stored.
        Exec("delete from " & table)
        Dim seen = Impor(f, header, bad, good2)
        Assert.StartsWith("Konfirmasi|Impor 1 record berhasil, 1 record gagal. Lihat errorlog untuk detailnya: ", seen.Single())
        Dim log = seen.Single().Split({"detailnya: "}, StringSplitOptions.None)(1)
        Assert.Equal("Error inserting line number: 2. Exception: " & reason, IO.File.ReadAllText(log).Trim())
        Assert.Equal("1", Scalar("select count(*) from " & table))
        ' Error Log starts explorer.exe on the folder: here the stand-in, its listing kept in a file.
        Dim bin = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(bin)
        ' The script written next runs the program at this path with the click's arguments, writes
        ' its output to "out" and only then renames it to "listing", so "listing" never appears
        ' half-written.
        Dim stub = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/bin/explorer.exe"))
        IO.File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "'" & stub & "' ""$@"" > '" & bin & "/out' && mv '" & bin & "/out' '" & bin & "/listing'" & vbLf)
        ' chmod makes the script executable, so this part of the test needs a Unix-like system.
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        ' Putting the folder first on PATH makes the program's start of explorer.exe find this
        ' script; the change lasts for the rest of the process.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Assert.Empty(Answering(AddressOf Button(f, "btnLog").PerformClick))
        Dim waited = 0
        ' Polls up to 100 times at 100 ms, about ten seconds, because the started program runs on
        ' its own and the click returns before it finishes.
        While Not IO.File.Exists(Path.Combine(bin, "listing")) And waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        End While
        ' The listing must name the log file, taken from "errorlog_" to the end of the logged
        ' path.
        Assert.Contains(log.Substring(log.LastIndexOf("errorlog_")), IO.File.ReadAllText(Path.Combine(bin, "listing")))
        f.Close()
    End Sub

    <Fact>
    Sub TidakFinal()
        ' {0} is the last digit of the slip number and {1} the recipient NPWP; the slip date is
        ' given with slashes.
        Dim row = "12;2024;0;1.3-12.24-000000{0};{1};3171000000000001;Andi;Jl. A;N;;21-100-07;5000000;2500000;N;5;125000;" & Npwp & ";PT Contoh;15/12/2024"
        ' The bad row differs from the good rows in its recipient NPWP, 012345675000000, which
        ' must be refused with the NPWP reason.
        GoodAndBad(New frmImporBpTf, frmImporBpTf.HEADER, String.Format(row, 1, Npwp), String.Format(row, 2, Npwp), String.Format(row, 3, "012345675000000"),
                   "NPWP yang dimasukkan tidak valid.", "dat_1721vi", New frmListBpTidakFinal)
        Dim f As New frmImporBpTf
        ' A wrong header is refused as soon as the file is chosen, and the import click that
        ' follows adds no message box.
        Assert.Equal({"Konfirmasi|Format CSV yang dipilih tidak sesuai."}, Impor(f, "Masa;Tahun", String.Format(row, 1, Npwp)))
        f.Close()
        ' Only the good row from the second import remains; the date typed as 15/12/2024 is stored
        ' as 15-12-2024, and the gross amount as entered.
        Assert.Equal({"5000000", "15-12-2024"}, Rows("select jml_bruto, tanggal_bp from dat_1721vi").Single().Select(Function(v) v.ToString()))
    End Sub

    <Fact>
    Sub Final()
        ' {0} is the masa and {1} the last digit of the slip number.
        Dim row = "{0};2024;0;1.4-12.24-000000{1};" & Npwp & ";3171000000000002;Budi;Jl. B;21-401-01;60000000;5;500000;" & Npwp & ";PT Contoh;16-12-2024"
        ' The bad row uses masa 11 while the open SPT is masa 12, so the masa, tahun and
        ' pembetulan combination is refused.
        GoodAndBad(New frmImporBpF, frmImporBpF.HEADER, String.Format(row, 12, 1), String.Format(row, 12, 2), String.Format(row, 11, 3),
                   "Kombinasi Masa, Tahun dan Pembetulan SPT tidak cocok.", "dat_1721vii", New frmListBpFinal)
    End Sub

    <Fact>
    Sub A1()
        ' Built here rather than read from a constant: 17 named columns, then "Jumlah 1" to
        ' "Jumlah 20", then four more.
        Dim header = "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;Masa Perolehan Awal;Masa Perolehan Akhir;NPWP;NIK;Nama;Alamat;Jenis Kelamin;Status PTKP;Jumlah Tanggungan;Nama Jabatan;WP Luar Negeri;Kode Negara;Kode Pajak;" &
            String.Join(";", Enumerable.Range(1, 20).Select(Function(i) "Jumlah " & i)) & ";Status Pindah;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong"
        ' {0} masa, {1} last digit of the slip number, {2} gender, {3} slip date; the bad row in
        ' GoodAndBad leaves the date empty.
        Dim row = "{0};2024;0;1.1-12.24-000000{1};1;12;" & Npwp & ";3171000000000003;Citra;Jl. C;{2};K;1;Staf;N;;21-100-01;" & String.Join(";", Enumerable.Repeat("100000", 20)) & ";;" & Npwp & ";PT Contoh;{3}"
        GoodAndBad(New frmImporBpA1, header, String.Format(row, 12, 1, "F", "31/12/2024"), String.Format(row, 12, 2, "F", "31/12/2024"), String.Format(row, 12, 3, "F", ""),
                   "Format Tanggal Pemotongan tidak valid.", "dat_1721a1", New frmListBpA1)
        ' A row that throws (masa "x") is not stored with the row before it, nor is a blank line.
        Exec("delete from dat_1721a1")
        Dim f As New frmImporBpA1
        ' Three lines fail: gender "X", masa "x", and the trailing empty line, which also counts
        ' as a failed record.
        Assert.StartsWith("Konfirmasi|Impor 0 record berhasil, 3 record gagal.", Impor(f, header, String.Format(row, 12, 3, "X", "31/12/2024"), String.Format(row, "x", 4, "F", "31/12/2024"), "").Single())
        Assert.Equal("0", Scalar("select count(*) from dat_1721a1"))
        ' A file with a wrong header after a previewed one leaves nothing to import.
        Dim bad = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        IO.File.WriteAllLines(bad, {"Masa;Tahun"})
        Assert.Equal({"Konfirmasi|Format CSV yang dipilih tidak sesuai."}, Answering(AddressOf Button(f, "btnGet").PerformClick, choose:=bad))
        ' After the refused header, the import click shows no message box at all, so nothing from
        ' the earlier preview remains to be imported.
        Assert.Empty(Answering(AddressOf Button(f, "btnImpor").PerformClick))
        IO.File.Delete(bad)
        f.Close()
    End Sub

    <Fact>
    Sub A2()
        Dim amounts = String.Join(";", Enumerable.Repeat("100000", 25))
        ' 25 amount columns here, against 20 in the A1 row; {0} is the whole slip number.
        Dim row = "12;2024;0;{0};7;12;" & Npwp & ";198001012005011001;Dewi;Penata;III/c;Jl. D;F;3171000000000004;TK;0;Analis;21-100-01;" & amounts & ";;" & Npwp & ";PT Contoh;31-12-2024;Dinas Contoh;197001011995031001"
        ' The bad row's slip number, "1.2-12.24-123", is shorter than the good ones and must be
        ' refused.
        GoodAndBad(New frmImporBpA2, frmImporBpA2.HEADER, String.Format(row, "1.2-12.24-0000001"), String.Format(row, "1.2-12.24-0000002"), String.Format(row, "1.2-12.24-123"),
                   "Nomor Bukti Potong tidak valid.", "dat_1721a2", New frmListBpA2)
    End Sub

    <Fact>
    Sub PemotonganBulanan()
        ' {0} is the name and {1} the tax object code; the bad row's 21-100-03 must be refused by
        ' this import.
        Dim row = "12;2024;0;" & Npwp & ";{0};{1};6000000;300000;"
        GoodAndBad(New frmImporPot, frmImporPot.HEADER, String.Format(row, "Eko", "21-100-01"), String.Format(row, "Fani", "21-100-02"), String.Format(row, "Gita", "21-100-03"),
                   "Kode Objek Pajak yang dimasukkan tidak valid.", "dat_1721i_detail", New frmDaftarPotong)
    End Sub

    <Fact>
    Sub Ssp()
        ' {0} is the KJS and {1} the SSP number suffix; KJS 999 must be refused.
        Dim row = "12;2024;0;{0};SSP-{1};10-01-2025;PPh 21;600000;" & Npwp
        GoodAndBad(New frmImporSsp, frmImporSsp.HEADER, String.Format(row, "100", 1), String.Format(row, "401", 2), String.Format(row, "999", 3),
                   "KJS yang dimasukkan tidak valid.", "dat_1721iv", New frmListSsp)
    End Sub
End Class

Imports System.IO
Imports valvilio

''' <summary>CSV > Ekspor and Impor Referensi: what one database exports, another imports unchanged.</summary>
Public Class EksporTests
    ''' <summary>
    ''' Each call makes a new, uniquely named folder under the temp path, so exports from separate
    ''' tests never meet in one folder.
    ''' </summary>
    Private Shared Function Folder() As String
        Dim dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' Looks the button up by name among the form's direct controls only; a name that is not found
    ''' gives Nothing, and the PerformClick taken from it then fails.
    ''' </summary>
    Private Shared Function Button(f As Form, name As String) As Button
        Return CType(f.Controls(name), Button)
    End Function

    ''' <summary>Exports through the form into a new folder; returns the folder.</summary>
    Private Shared Function Ekspor(f As Form) As String
        Dim dir = Folder()
        f.Show()
        ' The browse click asks for a folder, and Answering hands it this new folder, so every
        ' exported CSV lands where the caller's Path.Combine looks for it.
        Answering(AddressOf Button(f, "btnBrowse").PerformClick, choose:=dir)
        ' Exporting must raise exactly one message box; Assert.Single fails on none or on more.
        Assert.Single(Answering(AddressOf Button(f, "btnEkspor").PerformClick))
        f.Close()
        Return dir
    End Function

    ''' <summary>Imports the file through the form; returns the boxes shown.</summary>
    Private Shared Function Impor(f As Form, file As String) As List(Of String)
        f.Show()
        Answering(AddressOf Button(f, "btnGet").PerformClick, choose:=file)
        Dim seen = Answering(AddressOf Button(f, "btnImpor").PerformClick)
        f.Close()
        Return seen
    End Function

    Private Shared Function Dump(table As String) As String
        ' Dumps a table as one line per row, cells joined by "|", sorted on the first four columns
        ' so the comparison does not depend on insertion order; a table with fewer than four
        ' columns would make this query fail.
        Return String.Join(vbLf, Rows("select * from " & table & " order by 1, 2, 3, 4").Select(Function(r) String.Join("|", r)))
    End Function

    <Fact>
    Sub ReferencesGoRoundAndBadRowsAreLogged()
        Fresh()
        Exec("insert into ref_partner values ('012345674000000', '3171000000000001', 'Andi', 'Jl. A', 'N', '')")
        Exec("insert into ref_partner values ('000000000000000', '', 'Budi', 'Jl. B', 'Y', 'SGP')")
        Exec("insert into ref_pegawaia1 values ('012345674000000', '3171000000000002', 'Citra', 'Jl. C', 'F', 'K', 2, 'Staf', 'N', '')")
        Exec("insert into ref_pegawaia2 values ('012345674000000', '198001012005011001', 'Dewi', 'Penata', 'III/c', 'Jl. D', 'F', '3171000000000004', 'TK', 0, 'Analis')")
        Dim tables = {"ref_partner", "ref_pegawaia1", "ref_pegawaia2"}
        ' Snapshot of the three reference tables, taken before exporting and compared again after
        ' the imports into the second copy.
        Dim before = tables.Select(AddressOf Dump).ToList()
        Dim dir = Ekspor(New frmEksporRef)

        ' Fresh swaps in a new empty copy, so an unchanged dump after the imports shows that
        ' export followed by import rebuilds these rows exactly.
        Fresh()
        ' Both partner rows, the one with a country code and the one without, must be counted as
        ' imported.
        Assert.Equal({"Konfirmasi|Impor 2 record berhasil."}, Impor(New frmImporRefPartner, Path.Combine(dir, "ref_partner.csv")))
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporRefA1, Path.Combine(dir, "ref_pegawaia1.csv")))
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporRefA2, Path.Combine(dir, "ref_pegawaia2.csv")))
        Assert.Equal(before, tables.Select(AddressOf Dump).ToList())
        Assert.True(isA2())

        Dim bad = Path.Combine(dir, "bad.csv")
        File.WriteAllLines(bad, {frmImporRefA1.HEADER, "012345674000000;;Eko;Jl. E;X;K;5;Staf;N;"})
        Dim seen = Impor(New frmImporRefA1, bad)
        ' The message ends with the error log path after "detailnya: ", which the next assertion
        ' splits off and reads.
        Assert.StartsWith("Konfirmasi|Impor 0 record berhasil, 1 record gagal.", seen.Single())
        Assert.Equal("Error inserting line number: 2. Exception: Jenis Kelamin tidak diisi dengan M/F. Jumlah Tanggungan tidak diisi dengan 0/1/2/3.",
                     File.ReadAllText(seen.Single().Split({"detailnya: "}, StringSplitOptions.None)(1)).Trim())
    End Sub

    <Fact>
    Sub SlipsAndSspGoRoundIntoAnotherDatabase()
        Fresh()
        Seed.Spt()
        ' V_CNPWP is set before exporting because the slip file names below begin with this NPWP.
        V_CNPWP = Seed.Npwp
        Dim tables = {"dat_1721vi", "dat_1721vii", "dat_1721a1", "dat_1721a2", "dat_1721i_detail", "dat_1721iv"}
        Dim before = tables.Select(AddressOf Dump).ToList()
        Dim dir = Ekspor(New frmEksporBp)
        ' Each slip kind goes to its own file, named from the NPWP, the fixed infix "12202400_"
        ' and the kind; the infix starts with the masa 12 and tahun 2024 that Fresh opens by
        ' default.
        Dim file = Function(kind As String) Path.Combine(dir, Seed.Npwp & "12202400_" & kind & ".csv")

        Fresh()
        ' The second copy gets a ref_kpp row with code '001' before any slip or SSP is imported
        ' into it.
        Exec("insert into ref_kpp values ('001', 'KPP Satu', 'Jakarta')")
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporBpTf, file("1721-VI")))
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporBpF, file("1721-VII")))
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporBpA1, file("1721-A1")))
        Assert.Equal({"Konfirmasi|Impor 1 record berhasil."}, Impor(New frmImporBpA2, file("1721-A2")))
        ' The 1721-I and 1721-IV files each carry two rows, so both imports must report 2 records.
        Assert.Equal({"Konfirmasi|Impor 2 record berhasil."}, Impor(New frmImporPot, file("1721-I")))
        Assert.Equal({"Konfirmasi|Impor 2 record berhasil."}, Impor(New frmImporSsp, file("1721-IV")))
        Assert.Equal(before, tables.Select(AddressOf Dump).ToList())
        Dim list As New frmListSsp
        list.Show()
        ' The SSP list must show both imported SSP rows; Grid skips the grid's new-row line, so
        ' the count is data rows only.
        Assert.Equal(2, Grid(list.dgSsp).Count)
        list.Close()
    End Sub
End Class

''' <summary>A December 2024 SPT with its profile, slips, SSP and costs, put in as the forms would.</summary>
Module Seed
    Public Const Npwp As String = "012345674001000"

    ''' <summary>
    ''' Insert writes one "?" placeholder per argument and passes the values to Exec, so each call
    ''' must give exactly the table's columns, in order; the table name is joined into the SQL text
    ''' as given.
    ''' </summary>
    Private Sub Insert(table As String, ParamArray values() As Object)
        Exec("insert into " & table & " values (" & String.Join(",", values.Select(Function(v) "?")) & ")", values)
    End Sub

    Sub Spt(Optional ssp100 As Double = 600000)
        Insert("dat_profile", "012345674", "001", "000", "PT Contoh", "Jl. Merdeka 1", "021555", "pajak@contoh.id")
        ' Every row seeded here starts with the same 12, 2024, 0 key; the SPT row then grows to
        ' 107 values, indexes 0 to 106, so the assignments below address slots that already exist.
        Dim spt As New List(Of Object) From {12, 2024, 0, ""}
        For i = 4 To 106
            spt.Add(0)
        Next
        spt(4) = 2 : spt(5) = 10000000 : spt(6) = 500000 : spt(68) = 500000
        For i = 53 To 64
            spt(i) = ""
        Next
        ' Index 64 was blanked by the loop above and is set again here, so this line must stay
        ' after that loop.
        spt(64) = "1" : spt(65) = "2024" : spt(72) = ""
        For i = 88 To 101
            spt(i) = "N"
        Next
        spt(102) = "PEMOTONG" : spt(103) = Npwp : spt(104) = "Budi Santoso" : spt(105) = "31/12/2024" : spt(106) = "1"
        Insert("dat_spt", spt.ToArray())
        ' The two detail rows sum to the SPT's figures: 6.000.000 + 4.000.000 = 10.000.000 in
        ' spt(5) and 300.000 + 200.000 = 500.000 in spt(6).
        Insert("dat_1721i_detail", 12, 2024, 0, "098765431001000", "Eko", "21-100-01", 6000000, 300000, "")
        Insert("dat_1721i_detail", 12, 2024, 0, "000000000000000", "Fani", "21-100-01", 4000000, 200000, "")
        Insert("dat_1721i_header", 12, 2024, 0, 1, 3000000, 0, 0)
        Insert("dat_1721i_year", 12, 2024, 0, 2, 240000000)
        Insert("dat_1721vi", 12, 2024, 0, "1.3-12.24-0000001", Npwp, "3171000000000001", "Andi", "Jl. A", "N", "", "21-100-07", 5000000, 2500000, "N", 5, 125000, Npwp, "PT Contoh", "15-12-2024")
        Insert("dat_1721vii", 12, 2024, 0, "1.4-12.24-0000001", Npwp, "3171000000000002", "Budi", "Jl. B", "21-401-01", 60000000, 5, 500000, Npwp, "PT Contoh", "16-12-2024")
        Dim a1 As New List(Of Object) From {12, 2024, 0, "1.1-12.24-0000001", 1, 12, Npwp, "3171000000000003", "Citra", "Jl. C", "F", "K", 1, "Staf", "N", "", "21-100-01"}
        a1.AddRange({120000000, 0, 0, 0, 0, 0, 0, 120000000, 6000000, 0, 6000000, 114000000, 0, 114000000, 58500000, 55500000, 2775000, 0, 2775000, 2775000})
        a1.AddRange({"", Npwp, "PT Contoh", "31-12-2024"})
        Insert("dat_1721a1", a1.ToArray())
        ' The A2 row has 18 leading values; the 25 zeros take indexes 18 to 42, so a2(28), a2(39)
        ' and a2(40) set amounts inside that block before the six closing values are appended.
        Dim a2 As New List(Of Object) From {12, 2024, 0, "1.2-12.24-0000001", 1, 12, Npwp, "198001012005011001", "Dewi", "Penata", "III/c", "Jl. D", "F", "3171000000000004", "TK", 0, "Analis", "21-100-01"}
        For i = 1 To 25
            a2.Add(0)
        Next
        a2(28) = 100000000 : a2(39) = 1500000 : a2(40) = 1500000
        a2.AddRange({"", Npwp, "PT Contoh", "31-12-2024", "Dinas Contoh", "197001011995031001"})
        Insert("dat_1721a2", a2.ToArray())
        ' ssp100 feeds only this row, letting a caller vary the first payment while the second
        ' stays at 500.000.
        Insert("dat_1721iv", 12, 2024, 0, "100", "SSP-1", "10-01-2025", "PPh 21", ssp100, Npwp)
        Insert("dat_1721iv", 12, 2024, 0, "401", "SSP-2", "10-01-2025", "Pesangon", 500000, Npwp)
        Insert("dat_1721v", 12, 2024, 0, 1000000, 2000000, 0, 0, 0, 0, 0, 0, 0, 0)
    End Sub
End Module

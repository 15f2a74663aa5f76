Imports valvilio

''' <summary>Isi SPT > SPT Induk (1721): sections B and C from the slips, E entered, then printed.</summary>
Public Class IndukTests
    ''' <summary>
    ''' Enters the text one character at a time through AppendText, so change handlers run as they
    ''' would while typing; in the refusal test a letter typed this way is dropped.
    ''' </summary>
    Private Shared Sub Type(box As TextBox, text As String)
        box.Text = ""
        For Each c In text
            box.AppendText(c)
        Next
    End Sub

    <Fact>
    Sub SavedSptIndukIsPrinted()
        Fresh()
        Seed.Spt(ssp100:=725000)
        ' E2 and E5 are cleared so that the values checked after saving can only come from the
        ' form.
        Exec("update dat_spt set e2 = '', e5 = ''")
        ' One more non-final slip under 21-100-03, 2.000.000 gross and 100.000 PPh, which shows up
        ' as row B3 and raises B11 to 725.000.
        Exec("insert into dat_1721vi values (12, 2024, 0, '1.3-12.24-0000002', '', '', 'Gita', 'Jl. G', 'N', '', '21-100-03', 2000000, 2000000, 'Y', 5, 100000, ?, 'PT Contoh', '20-12-2024')", Seed.Npwp)
        V_CNPWP = "012345674"
        frmHome.Show()
        Dim f As New frmInduk With {.MdiParent = frmHome}
        f.Show()
        Assert.Equal("12 - 2024 (Normal)", f.lblMasaPajak.Text)
        Dim hitung = Grid(f.dgHitung)
        ' The rows sit at fixed positions: B1 to B10, with the six B4 rows, fill indices 0 to 14,
        ' so B11 is index 15 and C1 is index 16.
        Assert.Equal("B1|21-100-01|3|13.000.000|500.000", hitung(0))
        Assert.Equal("B3|21-100-03|1|2.000.000|100.000", hitung(2))
        Assert.Equal("B11||5|20.000.000|725.000", hitung(15))
        Assert.Equal("C1|21-401-01|1|60.000.000|500.000", hitung(16))
        ' With B12 and B13 left empty, B15 equals B11's PPh, 725.000.
        Assert.Equal("725.000", f.txtB15.Text)

        ' Choosing Kuasa is saved as "KUASA" in e1 and printed as the X in parE1c2.
        f.rbKuasa.Checked = True
        Type(f.txtE2, "012345674000000")
        f.txtE3.Text = "Rina Kuasa"
        f.dtE4.Value = New Date(2025, 1, 15)
        f.txtE5.Text = "Jakarta"
        Assert.Equal({"Konfirmasi|SPT Induk berhasil disimpan"}, Answering(AddressOf f.btnSave.PerformClick))
        ' The E4 date is saved as dd/MM/yyyy.
        Assert.Equal({"KUASA", "012345674000000", "15/01/2025", "Jakarta"}, Rows("select e1, e2, e4, e5 from dat_spt").Single().Select(Function(v) v.ToString()))
        f.Close()

        Dim cetak As New frmCetak With {.MdiParent = frmHome}
        cetak.Show()
        Assert.Empty(Answering(AddressOf cetak.btn1721.PerformClick))
        ' The report parameters are checked as "name = value" text, with amounts grouped the same
        ' way as in the grid.
        Dim shown = Viewer(Opened(Of frmDock1721)())
        Assert.Contains("parB1_4 = 3", shown)
        Assert.Contains("parB3_5 = 2.000.000", shown)
        Assert.Contains("parC1_6 = 500.000", shown)
        Assert.Contains("parB15 = 725.000", shown)
        Assert.Contains("parE1c2 = X", shown)
        Assert.Contains("parE2npwp = 01.234.567.4", shown)
        Assert.Contains("parE3 = Rina Kuasa", shown)
        Assert.Contains("parE4m = 01", shown)
        ' Every MDI child is closed so that no window from this test is left open under the home
        ' form.
        For Each child In frmHome.MdiChildren
            child.Close()
        Next
    End Sub

    <Fact>
    Sub SectionsBAndCAreSummedByTaxCodeAndSavedByPosition()
        Fresh(3, 2024)
        ' Fresh(3, 2024) only points the program at March 2024, so the SPT row for that period is
        ' inserted by hand.
        Exec("insert into dat_spt (masa, tahun, pembetulan) values (3, 2024, 0)")
        ' Two rows for 21-100-01, with 1.000.000 and 2.000.000 gross, and one row for 21-100-02.
        For Each row In {({"21-100-01", 1000000, 50000}), ({"21-100-01", 2000000, 100000}), ({"21-100-02", 500000, 25000})}
            Exec("insert into dat_1721i_detail values (3, 2024, 0, '', 'x', ?, ?, ?, '')", row)
        Next
        ' A masa 4 row, which must stay out of March's totals.
        Exec("insert into dat_1721i_detail values (4, 2024, 0, '', 'lain masa', '21-100-01', 9000000, 900000, '')")
        ' Worked through B1: 2 detail rows plus 4 from this header give 6; 3.000.000 plus
        ' 8.000.000 gives 11.000.000; PPh 150.000 comes from the details alone. B2 likewise gives
        ' 1 + 2 = 3 and 500.000 + 3.000.000 = 3.500.000.
        Exec("insert into dat_1721i_header values (3, 2024, 0, 4, 8000000, 2, 3000000)")
        Dim n = 0
        For Each row In {({"21-100-03", 0, 100000, 5000}), ({"21-100-03", 0, 300000, 15000}), ({"21-100-09", 0, 700000, 35000}),
                         ({"21-100-13", 0, 400000, 20000}), ({"21-100-99", 0, 200000, 10000}), ({"27-100-99", 0, 1000000, 200000}),
                         ({"21-100-03", 1, 5000000, 250000})}
            ' n numbers the slips across both loops, so every nomor_bp differs.
            n += 1
            Exec("insert into dat_1721vi (masa, tahun, pembetulan, nomor_bp, kode_pajak, jml_bruto, jml_pph) values (3, 2024, ?, ?, ?, ?, ?)", row(1), "vi" & n, row(0), row(2), row(3))
        Next
        For Each row In {({"21-401-01", 10000000, 500000}), ({"21-401-02", 20000000, 1000000}), ({"21-402-01", 3000000, 150000}),
                         ({"21-499-99", 1000000, 50000}), ({"21-499-99", 2000000, 100000})}
            n += 1
            Exec("insert into dat_1721vii (masa, tahun, pembetulan, nomor_bp, kode_pajak, jml_bruto, jml_pph) values (3, 2024, 0, ?, ?, ?, ?)", "vii" & n, row(0), row(1), row(2))
        Next

        Dim f As New frmInduk
        f.Show()
        ' B3 sums only the two pembetulan 0 rows (100.000 + 300.000 and 5.000 + 15.000), leaving
        ' out the pembetulan 1 slip; B11 is 15 slips, 17.200.000 and 460.000, and C5 is 5 slips,
        ' 36.000.000 and 1.800.000.
        Assert.Equal({"B1|21-100-01|6|11.000.000|150.000", "B2|21-100-02|3|3.500.000|25.000", "B3|21-100-03|2|400.000|20.000",
                      "B4a|21-100-04|0|0|0", "B4b|21-100-05|0|0|0", "B4c|21-100-06|0|0|0", "B4d|21-100-07|0|0|0", "B4e|21-100-08|0|0|0",
                      "B4f|21-100-09|1|700.000|35.000", "B5|21-100-10|0|0|0", "B6|21-100-11|0|0|0", "B7|21-100-12|0|0|0",
                      "B8|21-100-13|1|400.000|20.000", "B9|21-100-99|1|200.000|10.000", "B10|27-100-99|1|1.000.000|200.000",
                      "B11||15|17.200.000|460.000",
                      "C1|21-401-01|1|10.000.000|500.000", "C2|21-401-02|1|20.000.000|1.000.000", "C3|21-402-01|1|3.000.000|150.000",
                      "C4|21-499-99|2|3.000.000|150.000", "C5||5|36.000.000|1.800.000"}, Grid(f.dgHitung))

        ' B15 = PPh of B11 + B12 - B13.
        Type(f.txtB12, "40000")
        ' Moving focus after typing triggers the handlers that format the box and recompute B15:
        ' 460.000 + 40.000 - 100.000 = 400.000.
        f.txtB12.Focus()
        Type(f.txtB13, "100000")
        f.txtB13.Focus()
        f.txtE3.Focus()
        Assert.Equal("40.000", f.txtB12.Text)
        Assert.Equal("400.000", f.txtB15.Text)
        f.clbB13.SetItemChecked(1, True)
        f.txtB13y.Text = "2024"
        ' The month is saved as the selected index, so index 4 is stored as "4".
        f.cmbB18m.SelectedIndex = 4
        f.txtB18y.Text = "2024"
        f.chkD1.Checked = True
        f.txtD1n.Text = "2"
        f.chkD8.Checked = True
        Type(f.txtE2, "012345674000000")
        f.txtE3.Text = "Budi"
        f.dtE4.Value = New Date(2024, 4, 10)
        f.txtE5.Text = "Jakarta"
        Assert.Equal({"Konfirmasi|SPT Induk berhasil disimpan"}, Answering(AddressOf f.btnSave.PerformClick))
        ' The saved dat_spt row is read as text, with nulls as empty strings, and checked field by
        ' field at fixed positions, from masa, tahun and pembetulan at 0 to 2 up to E1 to E5 from
        ' position 102 on.
        Dim spt = Rows("select * from dat_spt").Single().Select(Function(v) If(v, "").ToString()).ToArray()
        Assert.Equal({"3", "2024", "0", ""}, spt.Take(4))
        Assert.Equal({"6", "11000000", "150000"}, spt.Skip(4).Take(3))
        Assert.Equal({"15", "17200000", "460000", "40000"}, spt.Skip(49).Take(4))
        Assert.Equal({"0", "1", "0"}, spt.Skip(53).Take(3))
        Assert.Equal({"2024", "100000", "0", "400000", "0", "0", "4", "2024"}, spt.Skip(65).Take(8))
        Assert.Equal({"1", "10000000", "500000"}, spt.Skip(73).Take(3))
        Assert.Equal({"5", "36000000", "1800000"}, spt.Skip(85).Take(3))
        Assert.Equal({"Y", "2", "N", ""}, spt.Skip(88).Take(4))
        Assert.Equal({"N", "N", "", "Y"}, spt.Skip(98).Take(4))
        Assert.Equal({"PEMOTONG", "012345674000000", "Budi", "10/04/2024", "Jakarta"}, spt.Skip(102))
        f.Close()
    End Sub

    <Fact>
    Sub EmptyFieldBadNpwpAndViewOnlyAreRefused()
        Fresh()
        Seed.Spt()
        Dim f As New frmInduk
        f.Show()
        ' The form loads the seeded E3 name, and the Pemotong choice is checked.
        Assert.Equal("Budi Santoso", f.txtE3.Text)
        Assert.True(f.rbPemotong.Checked)
        f.txtE5.Text = ""
        Assert.Equal({"Error|Isian belum lengkap"}, Answering(AddressOf f.btnSave.PerformClick))
        f.txtE5.Text = "Jakarta"
        ' The letter is dropped while typing, leaving 15 digits.
        Type(f.txtE2, "01234567a5000000")
        Assert.Equal("012345675000000", f.txtE2.Text)
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Answering(AddressOf f.btnSave.PerformClick))
        ' Eleven digits are refused as an invalid NPWP.
        Type(f.txtE2, "01234567400")
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Answering(AddressOf f.btnSave.PerformClick))
        ' This differs from the accepted 012345674000000 only in digits 10 to 12 and is refused
        ' with the KPP message instead.
        Type(f.txtE2, "012345674999000")
        Assert.Equal({"Error|Kode KPP pada NPWP yang dimasukkan tidak valid"}, Answering(AddressOf f.btnSave.PerformClick))
        ' None of the refused saves wrote anything: e5 still holds the value Seed.Spt left there.
        Assert.Equal("1", Scalar("select e5 from dat_spt"))
        f.Close()

        ' With V_EDIT at 0 the form opens view-only; a click on its disabled save button does
        ' nothing, and the stored E3 stays as seeded.
        V_EDIT = 0
        f = New frmInduk
        f.Show()
        Assert.Equal("Budi Santoso", f.txtE3.Text)
        Assert.False(f.btnSave.Enabled)
        Assert.False(f.txtE2.Enabled)
        Assert.False(f.txtB12.Enabled)
        Assert.False(f.chkD1.Enabled)
        f.txtE3.Text = "Lain"
        Assert.Empty(Answering(AddressOf f.btnSave.PerformClick))
        Assert.Equal("Budi Santoso", Scalar("select e3 from dat_spt"))
        f.Close()
    End Sub
End Class

Imports valvilio

''' <summary>Slip entry from the lists: 1721-VI (tidak final), 1721-VII (final) and the monthly 1721-I.</summary>
Public Class SlipTests
    Implements IDisposable

    ''' <summary>
    ''' Andi holds the same digits as Seed.Npwp, so slips filled with it pass the KPP lookup on 001.
    ''' </summary>
    Private Const Andi As String = "012345674001000"
    Private Const Tanpa As String = "000000000000000"

    ''' <summary>An open SPT whose profile and KPP 001 exist, so slips take the pemotong and pass the NPWP check.</summary>
    Private Shared Sub Open(Optional masa As Integer = 12, Optional tahun As Integer = 2024)
        ' Unlike the A1/A2 setup, no slips are seeded, only the profile and KPP rows, so the lists
        ' start empty.
        Fresh(masa, tahun)
        Exec("insert into dat_profile values ('012345674', '001', '000', 'PT Contoh', 'Jl. Merdeka 1', '021555', 'pajak@contoh.id')")
        Exec("insert into ref_kpp values ('001', 'KPP Contoh', '-')")
        V_CNPWP = Seed.Npwp
        frmHome.Show()
    End Sub

    Private Shared Function Child(Of T As {Form, New})() As T
        ' Opens a form of type T as a child of frmHome, as the menu would.
        Dim f As New T With {.MdiParent = frmHome}
        f.Show()
        Return f
    End Function

    Private Shared Function Click(b As Button, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Return Answering(AddressOf b.PerformClick, answer)
    End Function

    ''' <summary>Ticks the list row holding the text, as a user ticks it before Edit or Hapus.</summary>
    Private Shared Sub Tick(g As DataGridView, text As String)
        For Each row As DataGridViewRow In g.Rows
            ' Every row is set, ticked only where some cell's text equals the given text, so a
            ' tick left from an earlier action is cleared; empty cells count as "".
            row.Cells(0).Value = row.Cells.Cast(Of DataGridViewCell).Any(Function(c) If(c.Value, "").ToString() = text)
        Next
    End Sub

    ''' <summary>Fills a 1721-VI slip; the code comes last, as its choice computes the PPh.</summary>
    Private Shared Sub Fill(f As frmAddBpTidakFinal, npwp As String, nama As String, bruto As String, kode As String, Optional hari As String = "")
        f.cmbTgl.Text = "15"
        f.txtNpwp.Text = npwp
        f.txtNama.Text = nama
        f.txtAlamat.Text = "Jl. A"
        f.txtHari.Text = hari
        f.txtBruto.Text = bruto
        ' Clearing the selection first makes the following code a fresh choice even when the
        ' previous Fill used the same code, so the PPh is computed from the boxes just filled.
        f.cmbKodePajak.SelectedIndex = -1
        f.cmbKodePajak.Text = kode
    End Sub

    Private Shared Sub Fill(f As frmAddBpFinal, nama As String, bruto As String, kode As String, Optional golongan As String = Nothing)
        f.cmbTgl.Text = "16"
        f.txtNpwp.Text = Andi
        f.txtNama.Text = nama
        f.txtAlamat.Text = "Jl. B"
        f.txtBruto.Text = bruto
        f.cmbKodePajak.SelectedIndex = -1
        f.cmbKodePajak.Text = kode
        ' The golongan is set only when given, after the code; otherwise the box keeps what it
        ' had.
        If golongan IsNot Nothing Then f.cmbGolongan.Text = golongan
    End Sub

    Private Shared Sub Fill(f As frmAddDaftarPotong, npwp As String, nama As String, bruto As String, pph As String)
        f.txtNpwp.Text = npwp
        f.txtNama.Text = nama
        f.cmbKodePajak.Text = "21-100-01"
        f.txtBruto.Text = bruto
        f.txtPph.Text = pph
    End Sub

    ''' <summary>Tambah on the open 1721-VI list, the slip filled and saved; returns the boxes seen.</summary>
    Private Shared Function AddTidakFinal(nama As String, Optional npwp As String = Andi) As List(Of String)
        ' Expects the list opened by Child; saving closes the entry form and leaves one list open,
        ' as a test below checks.
        Opened(Of frmListBpTidakFinal)().btnInsert.PerformClick()
        Dim f = Opened(Of frmAddBpTidakFinal)()
        Fill(f, npwp, nama, "10000000", "21-100-07")
        Return Click(f.btnSave)
    End Function

    Private Shared Function AddFinal(nama As String) As List(Of String)
        Opened(Of frmListBpFinal)().btnInsert.PerformClick()
        Dim f = Opened(Of frmAddBpFinal)()
        Fill(f, nama, "80000000", "21-401-02")
        Return Click(f.btnSave)
    End Function

    Private Shared Function AddPotong(npwp As String, nama As String) As List(Of String)
        Opened(Of frmDaftarPotong)().btnInsert.PerformClick()
        Dim f = Opened(Of frmAddDaftarPotong)()
        Fill(f, npwp, nama, "6000000", "300000")
        Return Click(f.btnSave)
    End Function

    Private Shared Function Outcome(f As frmAddBpTidakFinal) As String
        ' DPP, rate, PPh and the surcharge box, joined so one assertion covers all four.
        Return f.txtDpp.Text & "|" & f.txtTarif.Text & "|" & f.txtPph.Text & "|" & f.chkTarif20.Checked
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and disposes it afterwards, so every test ends
        ' with frmHome's child windows closed.
        For Each w In frmHome.MdiChildren
            w.Close()
        Next
    End Sub

    <Fact>
    Sub TidakFinalAddsTwoSlipsNumberedInTurn()
        Open()
        Child(Of frmListBpTidakFinal)()
        Assert.Equal({"Konfirmasi|Bukti Potong berhasil ditambahkan"}, AddTidakFinal("Andi"))
        AddTidakFinal("Bima")
        Assert.Equal({"0|1|01.234.567.4-001.000|Andi|1.3-12.24-0000001|15-12-2024|21-100-07|10.000.000|250.000|",
                      "0|2|01.234.567.4-001.000|Bima|1.3-12.24-0000002|15-12-2024|21-100-07|10.000.000|250.000|"},
                     Grid(Opened(Of frmListBpTidakFinal)().dgBp))
        ' Two saves leave one list window and no entry form, so saving reuses the list rather than
        ' opening another.
        Assert.Equal(1, Application.OpenForms.OfType(Of frmListBpTidakFinal).Count())
        Assert.Empty(Application.OpenForms.OfType(Of frmAddBpTidakFinal))
        ' The stored row keeps plain numbers: bruto 10000000, DPP 5000000 as half of it, rate 5,
        ' and PPh 250000 as 5% of the DPP.
        Assert.Equal("12|2024|0|1.3-12.24-0000001|012345674001000||Andi|Jl. A|N||21-100-07|10000000|5000000|N|5|250000|012345674001000|PT Contoh|15-12-2024",
                     String.Join("|", Rows("select * from dat_1721vi where nama = 'Andi'")(0)))
    End Sub

    <Fact>
    Sub TidakFinalEditsASlip()
        Open()
        Child(Of frmListBpTidakFinal)()
        AddTidakFinal("Andi")
        Dim list = Opened(Of frmListBpTidakFinal)()
        Tick(list.dgBp, "Andi")
        list.btnEdit.PerformClick()
        Dim f = Opened(Of frmAddBpTidakFinal)()
        Assert.Equal("1.3-12.24-0000001|21-100-07|10.000.000|5.000.000|250.000|15", String.Join("|", f.txtNomorBp.Text, f.cmbKodePajak.Text, f.txtBruto.Text, f.txtDpp.Text, f.txtPph.Text, f.cmbTgl.Text))
        f.txtNama.Text = "Andi Wijaya"
        Assert.Equal({"Konfirmasi|Bukti Potong berhasil diubah"}, Click(f.btnSave))
        Assert.Equal({"0|1|01.234.567.4-001.000|Andi Wijaya|1.3-12.24-0000001|15-12-2024|21-100-07|10.000.000|250.000|"},
                     Grid(Opened(Of frmListBpTidakFinal)().dgBp))
        ' One add and one edit leave the counter at 2, so editing keeps the slip's number.
        Assert.Equal("2", Scalar("select nomor from ref_nomorbp where jenis = '1721-VI'"))
    End Sub

    <Fact>
    Sub TidakFinalDeletesASlip()
        Open()
        Child(Of frmListBpTidakFinal)()
        AddTidakFinal("Andi")
        AddTidakFinal("Bima")
        Dim list = Opened(Of frmListBpTidakFinal)()
        Tick(list.dgBp, "Andi")
        Assert.Equal({"Konfirmasi|Apakah Bukti Potong ini akan dihapus?", "Konfirmasi|Proses hapus selesai"}, Click(list.btnDelete, DialogResult.Yes))
        Assert.Equal({"Bima"}, Grid(list.dgBp).Select(Function(r) r.Split("|"c)(3)))
        ' The total after the delete counts only Bima's 250.000.
        Assert.Equal("250.000", list.txtTotPph.Text)
    End Sub

    <Fact>
    Sub TidakFinalPrintsTheList()
        Open()
        Child(Of frmListBpTidakFinal)()
        AddTidakFinal("Andi")
        Opened(Of frmListBpTidakFinal)().Button1.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockAll)())
        Assert.Contains("Andi | 1.3-12.24-0000001 | 15-12-2024 | 21-100-07 | 10.000.000 | 250.000", shown)
        Assert.Contains("txtJmlPph = 250.000", shown)
    End Sub

    <Fact>
    Sub TidakFinalPrintsASlip()
        Open()
        Child(Of frmListBpTidakFinal)()
        ' Added with Tanpa, this slip prints with 300.000 PPh and the parNonNpwp mark.
        AddTidakFinal("Andi", Tanpa)
        Dim f = Child(Of frmCetakBp)()
        f.Button3.PerformClick()
        f.chkAll.Checked = True
        f.btnCetak.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockTidakFinal)())
        For Each value In {"parNomorBp3 = 0000001", "parNama = Andi", "parDpp = 5.000.000", "parNonNpwp = X", "parTarif = 5", "parPph = 300.000", "parPotNama = PT Contoh", "parPotDd = 15"}
            Assert.Contains(value, shown)
        Next
    End Sub

    <Fact>
    Sub FinalAddsTwoSlipsNumberedInTurn()
        Open()
        Child(Of frmListBpFinal)()
        Assert.Equal({"Konfirmasi|Bukti Potong berhasil ditambahkan"}, AddFinal("Budi"))
        AddFinal("Cahya")
        ' Under 21-401-02, 5% of the 30.000.000 above 50.000.000 is 1.500.000.
        Assert.Equal({"0|1|01.234.567.4-001.000|Budi|1.4-12.24-0000001|16-12-2024|21-401-02|80.000.000|1.500.000",
                      "0|2|01.234.567.4-001.000|Cahya|1.4-12.24-0000002|16-12-2024|21-401-02|80.000.000|1.500.000"},
                     Grid(Opened(Of frmListBpFinal)().dgBp))
        Assert.Equal("12|2024|0|1.4-12.24-0000001|012345674001000||Budi|Jl. B|21-401-02|80000000|5|1500000|012345674001000|PT Contoh|16-12-2024",
                     String.Join("|", Rows("select * from dat_1721vii where nama = 'Budi'")(0)))
    End Sub

    <Fact>
    Sub FinalEditsASlip()
        Open()
        Child(Of frmListBpFinal)()
        AddFinal("Budi")
        Dim list = Opened(Of frmListBpFinal)()
        Tick(list.dgBp, "Budi")
        list.btnEdit.PerformClick()
        Dim f = Opened(Of frmAddBpFinal)()
        Assert.Equal("1.4-12.24-0000001|21-401-02|80.000.000|5|1.500.000", String.Join("|", f.txtNomorBp.Text, f.cmbKodePajak.Text, f.txtBruto.Text, f.txtTarif.Text, f.txtPph.Text))
        f.txtNama.Text = "Budi Hartono"
        Assert.Equal({"Konfirmasi|Bukti Potong berhasil diubah"}, Click(f.btnSave))
        Assert.Equal({"0|1|01.234.567.4-001.000|Budi Hartono|1.4-12.24-0000001|16-12-2024|21-401-02|80.000.000|1.500.000"},
                     Grid(Opened(Of frmListBpFinal)().dgBp))
        Assert.Equal("2", Scalar("select nomor from ref_nomorbp where jenis = '1721-VII'"))

        ' Imbalan PNS: Simpan needs the golongan, and Ubah shows it again from the stored tarif.
        For Each golongan In {"", "IV"}
            list = Opened(Of frmListBpFinal)()
            Tick(list.dgBp, "Budi Hartono")
            list.btnEdit.PerformClick()
            f = Opened(Of frmAddBpFinal)()
            f.cmbKodePajak.Text = "21-402-01"
            Assert.Equal(golongan, f.cmbGolongan.Text)
            If golongan = "" Then
                Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
                f.cmbGolongan.Text = "IV"
                Click(f.btnSave)
            End If
        Next
        ' 15% of 80.000.000 is 12.000.000.
        Assert.Equal("15|12.000.000", f.txtTarif.Text & "|" & f.txtPph.Text)
    End Sub

    <Fact>
    Sub FinalDeletesASlip()
        Open()
        Child(Of frmListBpFinal)()
        AddFinal("Budi")
        AddFinal("Cahya")
        Dim list = Opened(Of frmListBpFinal)()
        Tick(list.dgBp, "Budi")
        Assert.Equal({"Konfirmasi|Apakah Bukti Potong ini akan dihapus?", "Konfirmasi|Proses hapus selesai"}, Click(list.btnDelete, DialogResult.Yes))
        Assert.Equal({"Cahya"}, Grid(list.dgBp).Select(Function(r) r.Split("|"c)(3)))
    End Sub

    <Fact>
    Sub FinalPrintsTheList()
        Open()
        Child(Of frmListBpFinal)()
        AddFinal("Budi")
        Opened(Of frmListBpFinal)().Button1.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockAll)())
        Assert.Contains("Budi | 1.4-12.24-0000001 | 16-12-2024 | 21-401-02 | 80.000.000 | 1.500.000", shown)
        Assert.Contains("Section5.txtTotalPph = 1.500.000", shown)
    End Sub

    <Fact>
    Sub FinalPrintsASlip()
        Open()
        Child(Of frmListBpFinal)()
        AddFinal("Budi")
        Dim f = Child(Of frmCetakBp)()
        f.Button4.PerformClick()
        f.chkAll.Checked = True
        f.btnCetak.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockFinal)())
        For Each value In {"parNomorBp3 = 0000001", "parNama = Budi", "parKodeObjekPajak2 = 401", "parTarif = 5", "parPph = 1.500.000", "parPotDd = 16"}
            Assert.Contains(value, shown)
        Next
    End Sub

    <Fact>
    Sub DaftarPotongAddsARow()
        Open()
        Child(Of frmDaftarPotong)()
        Assert.Equal({"Konfirmasi|Pemotongan berhasil ditambahkan"}, AddPotong("098765431001000", "Eko"))
        Dim list = Opened(Of frmDaftarPotong)()
        Assert.Equal({"0|1|09.876.543.1-001.000|Eko|21-100-01|6.000.000|300.000|"}, Grid(list.dgBp))
        Assert.Equal("6.000.000", list.txtJmlBruto.Text)
        ' The stored row keeps plain numbers and ends with an empty column.
        Assert.Equal("12|2024|0|098765431001000|Eko|21-100-01|6000000|300000|", String.Join("|", Rows("select * from dat_1721i_detail")(0)))
    End Sub

    <Fact>
    Sub DaftarPotongEditsARow()
        Open()
        Child(Of frmDaftarPotong)()
        AddPotong("098765431001000", "Eko")
        Dim list = Opened(Of frmDaftarPotong)()
        Tick(list.dgBp, "Eko")
        list.btnEdit.PerformClick()
        Dim f = Opened(Of frmAddDaftarPotong)()
        Assert.Equal("098765431001000|21-100-01|6.000.000|300.000", String.Join("|", f.txtNpwp.Text, f.cmbKodePajak.Text, f.txtBruto.Text, f.txtPph.Text))
        f.txtNama.Text = "Eko Prasetyo"
        f.cmbKodePajak.Text = "21-100-02"
        f.txtPph.Text = "250000"
        Assert.Equal({"Konfirmasi|Pemotongan berhasil diubah"}, Click(f.btnSave))
        ' Both the code and the PPh typed during the edit reach the list.
        Assert.Equal({"0|1|09.876.543.1-001.000|Eko Prasetyo|21-100-02|6.000.000|250.000|"}, Grid(Opened(Of frmDaftarPotong)().dgBp))
    End Sub

    <Fact>
    Sub DaftarPotongDeletesARow()
        Open()
        Child(Of frmDaftarPotong)()
        AddPotong("098765431001000", "Eko")
        AddPotong(Tanpa, "Fani")
        Dim list = Opened(Of frmDaftarPotong)()
        Tick(list.dgBp, "Eko")
        Assert.Equal({"Konfirmasi|Apakah Pemotongan ini akan dihapus?", "Konfirmasi|Proses hapus selesai"}, Click(list.btnDelete, DialogResult.Yes))
        Assert.Equal({"Fani"}, Grid(list.dgBp).Select(Function(r) r.Split("|"c)(3)))
    End Sub

    <Fact>
    Sub DaftarPotongSavesSectionB()
        Open()
        Child(Of frmDaftarPotong)()
        AddPotong("098765431001000", "Eko")
        Dim list = Opened(Of frmDaftarPotong)()
        list.txtJmlPeg.Text = "3"
        list.txtJmlBruto2.Text = "15.000.000"
        list.txtJmlPen.Text = "1"
        list.txtJmlBrutoPen.Text = "2000000"
        Assert.Equal({"Konfirmasi|Bagian B berhasil disimpan"}, Click(list.btnSave))
        Assert.Equal("12|2024|0|3|15000000|1|2000000", String.Join("|", Rows("select * from dat_1721i_header")(0)))
        ' 6.000.000 from the detail row + 15.000.000 + 2.000.000 = 23.000.000; the PPh total
        ' counts only the detail row's 300.000.
        Assert.Equal("23.000.000", list.txtTotBruto.Text)
        Assert.Equal("300.000", list.txtTotPph.Text)
    End Sub

    <Fact>
    Sub TidakFinalPphFollowsCodeNpwpAndDailyWage()
        Open()
        V_EDITMODE = 0
        Dim f = Child(Of frmAddBpTidakFinal)()
        ' Bukan pegawai: DPP half the bruto; without NPWP 20% more.
        Fill(f, Andi, "Andi", "10000000", "21-100-07")
        Assert.Equal("5.000.000|5|250.000|False", Outcome(f))
        Assert.Equal("Imbalan kepada Tenaga Ahli", f.lblDesc.Text)
        Fill(f, Tanpa, "Andi", "10000000", "21-100-07")
        Assert.Equal("5.000.000|5|300.000|True", Outcome(f))
        ' Other pasal 21 codes: DPP is the bruto, at the pasal 17 layers.
        Fill(f, Andi, "Andi", "100000000", "21-100-10")
        ' Trace: 5% of the first 60.000.000 is 3.000.000 and 15% of the other 40.000.000 is
        ' 6.000.000, total 9.000.000; the rate shown is the top layer reached.
        Assert.Equal("100.000.000|15|9.000.000|False", Outcome(f))
        ' Upah harian: 600.000 a day over 450.000; then the bruto less PTKP/360 a day; then the yearly rates.
        Fill(f, Andi, "Andi", "3000000", "21-100-03", "5")
        ' 3.000.000 over 5 days is 600.000 a day; 150.000 above 450.000 times 5 is 750.000, and 5%
        ' gives 37.500.
        Assert.Equal("750.000|5|37.500|False", Outcome(f))
        Fill(f, Andi, "Andi", "6000000", "21-100-03", "10")
        ' 10 days: 6.000.000 less 10 × 150.000, which is 54.000.000 / 360, leaves 4.500.000; 5%
        ' gives 225.000.
        Assert.Equal("4.500.000|5|225.000|False", Outcome(f))
        Fill(f, Andi, "Andi", "12000000", "21-100-03", "20")
        Assert.Equal("7.500.000|15|625.000|False", Outcome(f))
        ' Pasal 26: 20% of the bruto, no surcharge.
        Fill(f, Tanpa, "Andi", "10000000", "27-100-99")
        ' 20% of 10.000.000 is 2.000.000; the surcharge box stays clear even with Tanpa.
        Assert.Equal("10.000.000|20|2.000.000|False", Outcome(f))
    End Sub

    <Fact>
    Sub FinalPphFollowsEachCode()
        Open()
        V_EDITMODE = 0
        Dim f = Child(Of frmAddBpFinal)()
        Dim pph = Function() f.txtTarif.Text & "|" & f.txtPph.Text
        ' Pesangon: the pasal 21 layers, 0% to 50M, 5% to 100M, 15% to 500M.
        Fill(f, "Budi", "150000000", "21-401-01")
        ' 150.000.000 splits into 0% on 50.000.000, 5% on the next 50.000.000 (2.500.000) and 15%
        ' on the last 50.000.000 (7.500.000), total 10.000.000; the rate shown is the top layer.
        Assert.Equal("15|10.000.000", pph())
        ' Manfaat pensiun: 5% above 50M, nothing below.
        Fill(f, "Budi", "80000000", "21-401-02")
        Assert.Equal("5|1.500.000", pph())
        Fill(f, "Budi", "40000000", "21-401-02")
        ' Below 50.000.000 the PPh is 0, though the rate still shows 5.
        Assert.Equal("5|0", pph())
        ' Imbalan PNS: golongan III 5%, IV 15%, I and II nothing.
        Fill(f, "Budi", "10000000", "21-402-01", "III")
        Assert.Equal("5|500.000", pph())
        f.cmbGolongan.Text = "IV"
        ' Changing only the golongan recomputes: 15% of 10.000.000 is 1.500.000.
        Assert.Equal("15|1.500.000", pph())
        f.cmbGolongan.Text = "II"
        Assert.Equal("0|0", pph())
        ' Other final codes: the rate typed in.
        f.txtTarif.Text = "10"
        Fill(f, "Budi", "10000000", "21-499-99")
        Assert.Equal("10|1.000.000", pph())
    End Sub

    <Fact>
    Sub NumbersComeFromPenomoranPerKindAndPeriod()
        Open(masa:=3, tahun:=2025)
        ' The 1721-VII counter is set to 41 so the next final slip takes that number.
        Exec("update ref_nomorbp set nomor = 41 where jenis = '1721-VII'")
        Child(Of frmListBpTidakFinal)().btnInsert.PerformClick()
        Dim cancelled = Opened(Of frmAddBpTidakFinal)()
        ' The number carries the SPT's period, 03.25 for masa 3 of 2025, and the cancelled form
        ' takes no number, as the 1721-VI row below shows.
        Assert.Equal("1.3-03.25-0000001", cancelled.txtNomorBp.Text)
        cancelled.btnCancel.PerformClick()
        Assert.True(cancelled.IsDisposed)
        AddTidakFinal("Andi")
        Child(Of frmListBpFinal)()
        AddFinal("Budi")
        Assert.Equal({"1.3-03.25-0000001|15-03-2025"}, Rows("select nomor_bp, tanggal_bp from dat_1721vi").Select(Function(r) r(0) & "|" & r(1)))
        Assert.Equal({"1.4-03.25-0000041|16-03-2025"}, Rows("select nomor_bp, tanggal_bp from dat_1721vii").Select(Function(r) r(0) & "|" & r(1)))
        ' VI rises to 2 after one save, VII from 41 to 42, and the A1 and A2 counters stay at 1.
        Assert.Equal({"1721-A1|1", "1721-A2|1", "1721-VI|2", "1721-VII|42"}, Rows("select jenis, nomor from ref_nomorbp order by jenis").Select(Function(r) r(0) & "|" & r(1)))
    End Sub

    <Fact>
    Sub EntriesAreRefusedWithTheCodesMessages()
        Open()
        V_EDITMODE = 0
        Dim tf = Child(Of frmAddBpTidakFinal)()
        Fill(tf, Andi, "", "10000000", "21-100-07")
        Assert.Equal({"Error|Isian belum lengkap"}, Click(tf.btnSave))
        Fill(tf, "012345675001000", "Andi", "10000000", "21-100-07")
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Click(tf.btnSave))
        ' On this form a KPP part absent from ref_kpp gets the general NPWP message, unlike the A1
        ' form.
        Fill(tf, "012345674999000", "Andi", "10000000", "21-100-07")
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Click(tf.btnSave))
        Fill(tf, Andi, "Andi", "10000000", "21-100-98")
        Assert.Equal({"Error|Kode Objek Pajak yang dimasukkan tidak valid"}, Click(tf.btnSave))
        Fill(tf, Andi, "Andi", "10000000", "27-100-99")
        tf.chkWpln.Checked = True
        Assert.Equal({"Error|Kode Negara tidak dimasukkan untuk WP Luar Negeri"}, Click(tf.btnSave))
        tf.txtKodeNegara.Text = "XYZ"
        Assert.Equal({"Error|Kode Negara yang dimasukkan tidak valid"}, Click(tf.btnSave))

        Dim fi = Child(Of frmAddBpFinal)()
        Fill(fi, "Budi", "10000000", "21-401-09")
        Assert.Equal({"Error|Kode Objek Pajak yang dimasukkan tidak valid"}, Click(fi.btnSave))

        Dim dp = Child(Of frmAddDaftarPotong)()
        ' A 13-digit NPWP is refused.
        Fill(dp, "0987654310010", "Eko", "6000000", "300000")
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Click(dp.btnSave))
        Fill(dp, "098765431001000", "Eko", "6000000", "")
        Assert.Equal({"Error|Isian belum lengkap"}, Click(dp.btnSave))
        ' A row with the same NPWP and name is put in directly, so the next save is refused as a
        ' duplicate whatever the amounts.
        Exec("insert into dat_1721i_detail values (12, 2024, 0, '098765431001000', 'Eko', '21-100-01', 1, 1, '')")
        Fill(dp, "098765431001000", "Eko", "6000000", "300000")
        Assert.Equal({"Error|NPWP dan Nama yang diisi sudah ada"}, Click(dp.btnSave))

        ' No refused save wrote a row; the one detail row is the one inserted directly.
        Assert.Equal("0", Scalar("select count(*) from dat_1721vi"))
        Assert.Equal("0", Scalar("select count(*) from dat_1721vii"))
        Assert.Equal("1", Scalar("select count(*) from dat_1721i_detail"))
    End Sub

    <Fact>
    Sub ViewOnlySptLocksTheListsAndEntries()
        Open()
        V_EDIT = 0
        Dim lists As Form() = {Child(Of frmListBpTidakFinal)(), Child(Of frmListBpFinal)(), Child(Of frmDaftarPotong)()}
        For Each list In lists
            For Each name In {"btnInsert", "btnEdit", "btnDelete"}
                ' The string indexer on Controls searches only the form's direct children, so this
                ' relies on the buttons sitting directly on each list; the message names the
                ' failing one.
                Assert.False(list.Controls(name).Enabled, list.Name & "." & name)
            Next
        Next
        ' On the Daftar Potong list the section B save is disabled as well.
        Assert.False(CType(lists(2), frmDaftarPotong).btnSave.Enabled)
        ' The entry forms are opened directly here, and each has its save button disabled while
        ' V_EDIT is 0.
        V_EDITMODE = 0
        Assert.False(Child(Of frmAddBpTidakFinal)().btnSave.Enabled)
        Assert.False(Child(Of frmAddBpFinal)().btnSave.Enabled)
        Assert.False(Child(Of frmAddDaftarPotong)().btnSave.Enabled)
    End Sub
End Class

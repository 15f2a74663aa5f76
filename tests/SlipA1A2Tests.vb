Imports valvilio

''' <summary>The yearly slips: 1721-A1 and 1721-A2 entered from their lists on the December SPT.</summary>
Public Class SlipA1A2Tests
    ''' <summary>
    ''' Returns what Answering reports for the click, which the tests compare as "caption|text"
    ''' strings; answer is handed on to Answering, and the delete tests pass Yes so the confirmation
    ''' goes ahead.
    ''' </summary>
    Private Shared Function Click(b As Button, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Return Answering(AddressOf b.PerformClick, answer)
    End Function

    ''' <summary>Runs the action while a timer answers frmGetStatus or frmGetStatusA2 with the named radio button and OK.</summary>
    Private Shared Sub Choosing(radio As String, action As Action)
        ' A Windows Forms timer ticks on the UI thread, so it can answer the status dialog only
        ' while a message loop, such as a modal dialog's, runs inside action; every 50 ms it looks
        ' for a visible form whose name starts with frmGetStatus.
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                ' ToList takes a copy first, since pressing btnSave may close the dialog and
                ' change Application.OpenForms during the loop.
                For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Name.StartsWith("frmGetStatus")).ToList()
                    ' Find(...)(0) fails with an index error if the dialog has no control of that
                    ' name.
                    CType(d.Controls.Find(radio, True)(0), RadioButton).Checked = True
                    CType(d.Controls.Find("btnSave", True)(0), Button).PerformClick()
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>The seeded December SPT, with the KPP code of its NPWP known.</summary>
    Private Shared Sub Setup()
        Fresh()
        Seed.Spt()
        ' KPP 001 matches the middle part of Seed.Npwp, which the save check looks up; the refusal
        ' test shows a 999 part refused with the KPP message.
        Exec("insert into ref_kpp values ('001', 'KPP Contoh', '-')")
        V_CNPWP = Seed.Npwp
        frmHome().Show()
    End Sub

    ''' <summary>
    ''' MdiChildren is an array, so closing children inside the loop does not disturb it; each test
    ''' ends here so the next one finds no stale forms through Opened.
    ''' </summary>
    Private Shared Sub CloseAll()
        For Each child In frmHome().MdiChildren
            child.Close()
        Next
    End Sub

    ''' <summary>
    ''' Tambah on the open list opens the entry form, which Opened then finds; the list must already
    ''' be shown.
    ''' </summary>
    Private Shared Function AddA1() As frmAddBpA1
        Dim l = Opened(Of frmListBpA1)()
        l.btnInsert.PerformClick()
        Return Opened(Of frmAddBpA1)()
    End Function

    ''' <summary>
    ''' Fills the fields the save check asks for; an emptied address is refused in the refusal test.
    ''' </summary>
    Private Shared Sub IsiA1(f As frmAddBpA1, nama As String, npwp As String, gaji As String)
        f.txtNpwp.Text = npwp
        f.txtNama.Text = nama
        f.txtAlamat.Text = "Jl. " & nama
        f.rbF.Checked = True
        f.cmbTgl.Text = "31"
        f.txtJml1.Text = gaji
    End Sub

    Private Shared Function AddA2() As frmAddBpA2
        Dim l = Opened(Of frmListBpA2)()
        l.btnInsert.PerformClick()
        Return Opened(Of frmAddBpA2)()
    End Function

    Private Shared Sub IsiA2(f As frmAddBpA2, nama As String, nip As String, gaji As String)
        f.txtNpwp.Text = Seed.Npwp
        f.txtNip.Text = nip
        f.txtNama.Text = nama
        f.txtAlamat.Text = "Jl. " & nama
        f.rbM.Checked = True
        f.cmbTgl.Text = "31"
        f.txtJml1.Text = gaji
    End Sub

    ''' <summary>
    ''' The one message a successful save shows.
    ''' </summary>
    Private Shared ReadOnly Saved As String() = {"Konfirmasi|Bukti Potong berhasil disimpan"}

    <Fact>
    Sub A1SlipsAreAddedListedEditedDeletedAndPrinted()
        Setup()
        ' With the seeded slip gone the counter still gives 0000001, and the list starts empty.
        Exec("delete from dat_1721a1")
        Dim l As New frmListBpA1 With {.MdiParent = frmHome()}
        l.Show()
        Dim f = AddA1()
        Assert.Equal("1.1-12.24-0000001", f.txtNomorBp.Text)
        Assert.Equal(Seed.Npwp, f.txtNpwpPot.Text)
        IsiA1(f, "Citra", Seed.Npwp, "120.000.000")
        Assert.Equal(Saved, Click(f.btnSave))

        f = AddA1()
        Assert.Equal("1.1-12.24-0000002", f.txtNomorBp.Text)
        ' Month 7 as start opens the status dialog; choosing rd3 there sets the yearly status to
        ' "Pegawai Dipindahkan2".
        Choosing("rd3", Sub() f.cmbMasa1.Text = "7")
        Assert.Equal("Pegawai Dipindahkan2", f.cmbSetahun.Text)
        IsiA1(f, "Eko", "000000000000000", "60.000.000")
        Assert.Equal(Saved, Click(f.btnSave))
        ' Leaving or entering Indonesia (PINDAH "N") is stored with no status.
        Assert.Equal("", Scalar("select status_pindah from dat_1721a1 where nama = 'Eko'"))

        AddA1().btnCancel.PerformClick()
        l = Opened(Of frmListBpA1)()
        ' Cell 0 is the unticked row checkbox; the last field joins the first and last month, 01
        ' and 12 for Citra, 07 and 12 for Eko as chosen above.
        Assert.Equal({"0|1|01.234.567.4-001.000|Citra|1.1-12.24-0000001|31-12-2024|21-100-01|120.000.000|3.000.000|0112|",
                      "0|2|00.000.000.0-000.000|Eko|1.1-12.24-0000002|31-12-2024|21-100-01|60.000.000|1.500.000|0712|"}, Grid(l.dgBp))
        ' Two saves and one cancelled entry leave the counter at 3, so opening a form and
        ' cancelling does not take a number.
        Assert.Equal("3", Scalar("select nomor from ref_nomorbp where jenis = '1721-A1'"))

        ' Ticking a row's checkbox is how the list knows which slip Edit opens.
        l.dgBp.Rows(0).Cells(0).Value = True
        l.btnEdit.PerformClick()
        f = Opened(Of frmAddBpA1)()
        Assert.Equal("Citra", f.txtNama.Text)
        f.txtJml1.Text = "132.000.000"
        Assert.Equal(Saved, Click(f.btnSave))
        l = Opened(Of frmListBpA1)()
        ' Raising the salary from 120.000.000 to 132.000.000 raises the listed PPh from 3.000.000
        ' to 4.800.000.
        Assert.EndsWith("|132.000.000|4.800.000|0112|", Grid(l.dgBp)(0))

        l.dgBp.Rows(1).Cells(0).Value = True
        ' Yes answers the confirmation, so the second message reports the delete and Eko's row
        ' leaves the grid.
        Assert.Equal({"Konfirmasi|Apakah Bukti Potong ini akan dihapus?", "Konfirmasi|Proses hapus selesai"}, Click(l.btnDelete, DialogResult.Yes))
        Assert.Single(Grid(l.dgBp))

        Dim c As New frmCetakBp With {.MdiParent = frmHome()}
        c.Show()
        ' With Button5 pressed and every row ticked, Cetak opens frmDockA1, and the viewer text
        ' carries Citra's edited values.
        c.Button5.PerformClick()
        c.chkAll.Checked = True
        c.btnCetak.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockA1)())
        Assert.Contains("parNama = Citra", shown)
        Assert.Contains("parB20 = 4.800.000", shown)
        CloseAll()
    End Sub

    <Fact>
    Sub A2SlipsAreAddedListedEditedDeletedPrintedAndTotalled()
        Setup()
        Exec("delete from dat_1721a2")
        ' Fajar is entered as a known A2 employee before the entry form opens.
        Exec("insert into ref_pegawaia2 (npwp, nip, nama) values (?, ?, ?)", Seed.Npwp, "198001012005011002", "Fajar")
        ' DetectDecember runs before the A2 menu is checked, as the test expects it enabled for
        ' the December SPT.
        DetectDecember()
        Assert.True(frmHome().A2ToolStripMenuItem.Enabled)
        Dim l As New frmListBpA2 With {.MdiParent = frmHome()}
        l.Show()
        Dim f = AddA2()
        Assert.Equal("1.2-12.24-0000001", f.txtNomorBp.Text)
        IsiA2(f, "Fajar", "198001012005011002", "60.000.000")
        f.txtJml2.Text = "6.000.000"
        f.txtJml3.Text = "3.000.000"
        f.txtJml13.Text = "1.380.000"
        Assert.Equal(Saved, Click(f.btnSave))

        f = AddA2()
        ' Start month 6 with rd1 stores "Pegawai Dipindahkan"; Gilang's months then list as 0106.
        Choosing("rd1", Sub() f.cmbMasa2.Text = "6")
        IsiA2(f, "Gilang", "198501012010011003", "30.000.000")
        Assert.Equal(Saved, Click(f.btnSave))
        Assert.Equal("Pegawai Dipindahkan", Scalar("select status_pindah from dat_1721a2 where nama = 'Gilang'"))

        l = Opened(Of frmListBpA2)()
        ' Fajar's listed bruto is 60.000.000 + 6.000.000 + 3.000.000 = 69.000.000, the sum of the
        ' three boxes filled above.
        Assert.Equal({"0|1|01.234.567.4-001.000|Fajar|1.2-12.24-0000001|31-12-2024|21-100-01|69.000.000|508.500|0112",
                      "0|2|01.234.567.4-001.000|Gilang|1.2-12.24-0000002|31-12-2024|21-100-01|30.000.000|75.000|0106"}, Grid(l.dgBp))

        l.dgBp.Rows(1).Cells(0).Value = True
        l.btnEdit.PerformClick()
        f = Opened(Of frmAddBpA2)()
        Assert.Equal("Pegawai Dipindahkan", f.cmbSetahun.Text)
        f.txtJml1.Text = "36.000.000"
        Assert.Equal(Saved, Click(f.btnSave))
        l = Opened(Of frmListBpA2)()
        ' At 36.000.000 Gilang's PPh is 360.000, the figure the printed slip shows below.
        Assert.EndsWith("|36.000.000|360.000|0106", Grid(l.dgBp)(1))
        ' Deleting Fajar leaves only Gilang, so the printed A2 slip is his.
        l.dgBp.Rows(0).Cells(0).Value = True
        Click(l.btnDelete, DialogResult.Yes)
        Assert.Single(Grid(l.dgBp))

        Dim c As New frmCetakBp With {.MdiParent = frmHome()}
        c.Show()
        c.Button6.PerformClick()
        c.chkAll.Checked = True
        c.btnCetak.PerformClick()
        Dim shown = Viewer(Opened(Of frmDockA2)())
        Assert.Contains("parB23 = 360.000", shown)
        Assert.Contains("parC1 = X", shown)

        ' The seeded A1 slip (120.000.000, PPh 2.775.000) and this A2 slip; section B holds 240.000.000.
        Dim d As New frmDaftarPotongTahunan With {.MdiParent = frmHome()}
        d.Show()
        Assert.Equal(2, Grid(d.dgBp).Count)
        ' 120.000.000 + 36.000.000 = 156.000.000 and 2.775.000 + 360.000 = 3.135.000; adding
        ' section B's 240.000.000 gives 396.000.000.
        Assert.Equal("156.000.000", d.txtJmlBruto.Text)
        Assert.Equal("3.135.000", d.txtJmlPph.Text)
        Assert.Equal("396.000.000", d.txtTotBruto.Text)
        ' Section B saves with one box left empty; a search keeps to the slips with tax, as the list does.
        d.txtJmlPeg.Text = "3"
        d.txtJmlBruto2.Text = ""
        Assert.Equal({"Konfirmasi|Bagian B berhasil disimpan"}, Click(d.btnSave))
        ' Zeroing jml_19 on every A1 slip leaves only the A2 slip with tax; the filter "1."
        ' matches both slip numbers, so the single row comes from the tax rule.
        Exec("update dat_1721a1 set jml_19 = 0")
        d.cmbFilterField.Text = "Nomor BP"
        d.txtFilterValue.Text = "1."
        d.btnExecuteFilter.PerformClick()
        Assert.Single(Grid(d.dgBp))
        CloseAll()
    End Sub

    <Fact>
    Sub A1LinesFollowPtkpBiayaJabatanRoundingAndThePartOfTheYear()
        Setup()
        Dim l As New frmListBpA1 With {.MdiParent = frmHome()}
        l.Show()
        Dim f = AddA1()
        ' Each change of a combo computes the lines again.
        f.txtJml1.Text = "60.000.000"
        f.txtJml3.Text = "1.234.567"
        f.cmbStatus.Text = "K"
        Assert.Equal("58.500.000", f.txtJml15.Text)
        Assert.Equal("0", f.txtJml16.Text)
        f.cmbTanggungan.Text = "3"
        Assert.Equal("72.000.000", f.txtJml15.Text)
        f.cmbStatus.Text = "HB"
        Assert.Equal("67.500.000", f.txtJml15.Text)
        f.cmbTanggungan.Text = "0"
        f.cmbStatus.Text = "TK"
        ' Trace: 60.000.000 + 1.234.567 = 61.234.567; 5% biaya jabatan rounds to 3.061.728; neto
        ' 58.172.839 less PTKP 54.000.000 is 4.172.839, rounded down to 4.172.000; 5% of that is
        ' 208.600.
        Assert.Equal({"61.234.567", "3.061.728", "58.172.839", "58.172.839", "54.000.000", "4.172.000", "208.600", "208.600", "208.600"},
                     {f.txtJml8.Text, f.txtJml9.Text, f.txtJml12.Text, f.txtJml14.Text, f.txtJml15.Text, f.txtJml16.Text, f.txtJml17.Text, f.txtJml19.Text, f.txtJml20.Text})

        ' Biaya jabatan and biaya pensiun stop at their yearly maxima.
        f.txtJml1.Text = "200.000.000"
        f.cmbKodePajak.Text = "21-100-02"
        ' 5% of 200.000.000 would be 10.000.000, so each code shows its own cap: 2.400.000 for
        ' 21-100-02 and 6.000.000 for 21-100-01.
        Assert.Equal("2.400.000", f.txtJml9.Text)
        f.cmbKodePajak.Text = "21-100-01"
        Assert.Equal("6.000.000", f.txtJml9.Text)

        ' July to December, moved to another branch: the maximum is taken for 6 months, the neto
        ' annualized and the PPh taken back to 6 months.
        f.txtJml1.Text = "60.000.000"
        f.txtJml3.Text = "0"
        Choosing("rd1", Sub() f.cmbMasa1.Text = "7")
        Assert.Equal("Pegawai Dipindahkan", f.cmbSetahun.Text)
        ' Trace: cap 6.000.000 × 6/12 = 3.000.000; neto 57.000.000 doubled to 114.000.000; less
        ' 54.000.000 gives 60.000.000; 5% is 3.000.000 a year, halved to 1.500.000.
        Assert.Equal({"3.000.000", "57.000.000", "114.000.000", "60.000.000", "3.000.000", "1.500.000"},
                     {f.txtJml9.Text, f.txtJml12.Text, f.txtJml14.Text, f.txtJml16.Text, f.txtJml17.Text, f.txtJml19.Text})

        ' A new employee (July to November) is not annualized.
        Choosing("rd4", Sub() f.cmbMasa2.Text = "11")
        ' Five months give a 2.500.000 cap and neto 57.500.000; less 54.000.000 leaves 3.500.000,
        ' taxed 5% to 175.000 with no annualizing.
        Assert.Equal({"2.500.000", "57.500.000", "3.500.000", "175.000"}, {f.txtJml9.Text, f.txtJml14.Text, f.txtJml16.Text, f.txtJml19.Text})

        ' A transferred-in employee (July to October) brings the neto and PPh of the months before.
        Choosing("rd5", Sub() f.cmbMasa2.Text = "10")
        ' rd5 is the choice that enables the two boxes for the earlier months' neto and PPh.
        Assert.True(f.txtJml13.Enabled And f.txtJml18.Enabled)
        f.txtJml13.Text = "50.000.000"
        f.txtJml18.Text = "500.000"
        f.cmbTanggungan.Text = "1"
        ' Four months cap costs at 2.000.000; neto 58.000.000 + 50.000.000 = 108.000.000; TK with
        ' one dependant leaves 49.500.000, taxed 2.475.000, and less the 500.000 already cut gives
        ' 1.975.000.
        Assert.Equal({"2.000.000", "108.000.000", "49.500.000", "2.475.000", "1.975.000"}, {f.txtJml9.Text, f.txtJml14.Text, f.txtJml16.Text, f.txtJml17.Text, f.txtJml19.Text})
        CloseAll()
    End Sub

    <Fact>
    Sub BadNpwpUnknownCountryAndEmptyFieldsAreRefused()
        Setup()
        Exec("delete from dat_1721a1")
        Dim l As New frmListBpA1 With {.MdiParent = frmHome()}
        l.Show()
        Dim f = AddA1()
        IsiA1(f, "Hana", Seed.Npwp, "60.000.000")
        f.txtAlamat.Text = ""
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.txtAlamat.Text = "Jl. Hana"
        f.txtNpwp.Text = "012345675001000"
        ' This number differs from Seed.Npwp in one digit and fails the NPWP check before the KPP
        ' is looked at.
        Assert.Equal({"Error|NPWP yang dimasukkan tidak valid"}, Click(f.btnSave))
        f.txtNpwp.Text = "012345674999000"
        ' With the KPP part changed to 999, which ref_kpp lacks, this form gives the KPP message.
        Assert.Equal({"Error|Kode KPP pada NPWP yang dimasukkan tidak valid"}, Click(f.btnSave))
        f.txtNpwp.Text = Seed.Npwp
        f.chkWpln.Checked = True
        Assert.Equal({"Error|Kode Negara tidak dimasukkan untuk WP Luar Negeri"}, Click(f.btnSave))
        f.txtKodeNegara.Text = "XYZ"
        Assert.Equal({"Error|Kode Negara yang dimasukkan tidak valid"}, Click(f.btnSave))
        ' None of the refused saves wrote a row.
        Assert.Equal("0", Scalar("select count(*) from dat_1721a1"))
        f.txtKodeNegara.Text = "SGP"
        Assert.Equal(Saved, Click(f.btnSave))
        ' A ticked foreign-taxpayer box is stored as Y together with the country code.
        Assert.Equal("Y|SGP", Scalar("select wp_ln || '|' || kode_negara from dat_1721a1"))

        Dim l2 As New frmListBpA2 With {.MdiParent = frmHome()}
        l2.Show()
        Dim a2 = AddA2()
        IsiA2(a2, "Indra", "", "60.000.000")
        Assert.Equal({"Error|Isian belum lengkap"}, Click(a2.btnSave))
        a2.txtNip.Text = "199001012015011004"
        ' A nine-digit NPWP Pemotong is refused once the missing NIP is filled.
        a2.txtNpwpPot.Text = "012345674"
        Assert.Equal({"Error|NPWP Pemotong yang dimasukkan tidak valid"}, Click(a2.btnSave))
        CloseAll()
    End Sub

    <Fact>
    Sub ListsAreReadOnlyWhenTheSptCannotBeChanged()
        Setup()
        ' V_EDIT = 0 makes the SPT view-only; the seeded slip of each kind is still listed, but
        ' all three buttons are disabled.
        V_EDIT = 0
        Dim a1 As New frmListBpA1 With {.MdiParent = frmHome()}
        a1.Show()
        Assert.Single(Grid(a1.dgBp))
        Assert.False(a1.btnInsert.Enabled Or a1.btnEdit.Enabled Or a1.btnDelete.Enabled)
        Dim a2 As New frmListBpA2 With {.MdiParent = frmHome()}
        a2.Show()
        Assert.Single(Grid(a2.dgBp))
        Assert.False(a2.btnInsert.Enabled Or a2.btnEdit.Enabled Or a2.btnDelete.Enabled)
        CloseAll()
    End Sub
End Class

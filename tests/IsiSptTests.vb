Imports valvilio

''' <summary>Isi SPT: the SSP/Pbk list (1721-IV) and the Daftar Biaya (1721-V).</summary>
Public Class IsiSptTests
    ''' <summary>
    ''' Click runs the button's PerformClick inside Answering and returns the messages that the
    ''' click raised, each one as caption and text joined by "|", which is the form the asserts
    ''' compare against.
    ''' </summary>
    Private Shared Function Click(b As Button) As List(Of String)
        Return Answering(AddressOf b.PerformClick)
    End Function

    ''' <summary>
    ''' Cetak opens a print form as an MDI child of frmHome and presses the button that the selector
    ''' picks from it. It then closes that form and returns what the viewer of the opened frmDockAll
    ''' shows, so one helper serves both the 1721-IV and the 1721-V print.
    ''' </summary>
    Private Shared Function Cetak(button As Func(Of frmCetak, Button)) As String
        Dim f As New frmCetak With {.MdiParent = frmHome()}
        f.Show()
        button(f).PerformClick()
        f.Close()
        Return Viewer(Opened(Of frmDockAll)())
    End Function

    <Fact>
    Sub SspAddsEditsDeletesAndPrints()
        ' Seed.Spt gives a known SSP list whose total starts at 1.100.000, and V_CNPWP is set so
        ' that btnNew fills txtNpwp with the seeded NPWP.
        Fresh()
        Seed.Spt()
        V_CNPWP = Seed.Npwp
        frmHome().Show()
        Dim f As New frmListSsp
        f.Show()
        Assert.Equal("1.100.000", f.txtTotal.Text)
        f.btnNew.PerformClick()
        Assert.Equal(Seed.Npwp, f.txtNpwp.Text)
        ' A blank new entry is refused before anything is written.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.cmbKjs.Text = "104"
        f.txtNomor.Text = "SSP-3"
        f.txtTanggal.Text = "12-01-2025"
        f.txtKet.Text = "PPh 26"
        f.txtJumlah.Text = "300.000"
        Assert.Equal({"Konfirmasi|SSP/Pbk berhasil ditambahkan"}, Click(f.btnSave))
        ' The new entry lands third in the grid, after the two seeded rows, numbered 3 and with
        ' the NPWP appended.
        Assert.Equal("3|104|SSP-3|12-01-2025|PPh 26|300.000|" & Seed.Npwp, Grid(f.dgSsp)(2))
        f.btnNew.PerformClick()
        f.cmbKjs.Text = "100"
        f.txtNomor.Text = "SSP-1"
        f.txtTanggal.Text = "13-01-2025"
        f.txtJumlah.Text = "1"
        ' SSP-1 already exists in the seeded data, so the number is refused as a duplicate even
        ' though the kode and the date differ.
        Assert.Equal({"Error|Nomor yang diisi sudah ada"}, Click(f.btnSave))
        f.btnCancel.PerformClick()
        f.dgSsp.CurrentCell = f.dgSsp.Rows(2).Cells(0)
        f.btnEdit.PerformClick()
        f.txtJumlah.Text = "350.000"
        Assert.Equal({"Konfirmasi|SSP/Pbk berhasil diubah"}, Click(f.btnSave))
        ' Worked total: 1.100.000 seeded, minus SSP-3's 300.000, plus its new 350.000, gives
        ' 1.450.000.
        Assert.Equal("1.450.000", f.txtTotal.Text)
        f.dgSsp.CurrentCell = f.dgSsp.Rows(0).Cells(0)
        ' Deleting row 0 removes SSP-1, and the query below then finds only SSP-2 and SSP-3.
        Assert.Equal({"Konfirmasi|SSP/Pbk sudah dihapus"}, Click(f.btnDel))
        Assert.Equal({"SSP-2", "SSP-3"}, Rows("select nomor from dat_1721iv order by nomor").Select(Function(r) r(0).ToString()))
        ' The print reads the stored rows: 1.450.000 minus the deleted SSP-1 leaves 850.000, which
        ' is SSP-2 plus SSP-3.
        Assert.Contains("Section5.txtTotal = 850.000", Cetak(Function(c) c.btn1721iv))
        f.Close()

        ' With V_EDIT at 0 the list opens read-only, so new, edit and delete are all disabled.
        V_EDIT = 0
        f = New frmListSsp
        f.Show()
        Assert.False(f.btnNew.Enabled Or f.btnEdit.Enabled Or f.btnDel.Enabled)
        f.Close()
    End Sub

    <Fact>
    Sub BiayaMakesTheMissingRowAndPrintsIt()
        Fresh()
        Seed.Spt()
        ' Emptying dat_1721v leaves the form with no stored row, so its fields start at 0 and the
        ' save has to create the row.
        Exec("delete from dat_1721v")
        frmHome().Show()
        Dim f As New frmBiaya
        f.Show()
        Assert.Equal("0", f.txtBiaya1.Text)
        f.txtBiaya1.Text = "1.500.000"
        f.txtBiaya10.Text = "500.000"
        Assert.Equal({"Konfirmasi|Daftar Biaya berhasil disimpan"}, Click(f.btnSave))
        ' Total = 1.500.000 + 500.000 = 2.000.000, because every other cost field stays 0.
        Assert.Equal("2.000.000", f.txtTotal.Text)
        f.txtBiaya3.Text = ""
        ' One empty cost field is enough for the whole save to be refused.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.Close()
        ' The print reads the row saved earlier, so it shows the accepted values and not the blank
        ' field left on the closed form.
        Dim shown = Cetak(Function(c) c.btn1721v)
        Assert.Contains("pBiaya1 = 1.500.000", shown)
        Assert.Contains("pBiayaT = 2.000.000", shown)

        V_EDIT = 0
        f = New frmBiaya
        f.Show()
        Assert.Equal("1.500.000", f.txtBiaya1.Text)
        ' In read-only mode the stored values are still loaded, but the save button and the fields
        ' are disabled.
        Assert.False(f.btnSave.Enabled Or f.txtBiaya1.Enabled)
        f.Close()
    End Sub
End Class

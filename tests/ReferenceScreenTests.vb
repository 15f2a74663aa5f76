Imports valvilio

''' <summary>The reference screens present in the first commit, driven as a user drives them.</summary>
Public Class ReferenceScreenTests
    Private Shared Function Click(b As Button) As List(Of String)
        ' Click returns the messages raised by the click as "caption|text" strings.
        Return Answering(AddressOf b.PerformClick)
    End Function

    <Fact>
    Sub KodeKppAddsEditsDeletesAndRefuses()
        Fresh()
        Dim f As New frmKpp
        f.Show()
        Assert.Empty(Grid(f.dgkpp))
        f.btnNew.PerformClick()
        ' Each character is appended as if typed, and the field drops the letters, so "0a1b2" ends
        ' as "012".
        For Each typed In "0a1b2"
            f.txtkode.AppendText(typed)
        Next
        Assert.Equal("012", f.txtkode.Text)
        f.txtnama.Text = "KPP Satu"
        f.txtalamat.Text = "Jakarta"
        Assert.Equal({"Konfirmasi|KPP berhasil ditambahkan"}, Click(f.btnSave))
        ' Grid gives each row as its cells joined by "|": here kode, nama and alamat.
        Assert.Equal({"012|KPP Satu|Jakarta"}, Grid(f.dgkpp))

        f.btnNew.PerformClick()
        f.txtkode.Text = "012"
        f.txtnama.Text = "Lain"
        f.txtalamat.Text = "Bandung"
        ' With every field filled, the only problem is the kode already saved.
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(f.btnSave))
        f.txtnama.Text = ""
        ' Emptying nama while the kode is still a duplicate yields the completeness error, so
        ' completeness is checked before duplicates.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        ' Cancel leaves new mode, so the next Edit acts on the one existing row.
        f.btnCancel.PerformClick()

        f.btnEdit.PerformClick()
        Assert.Equal("KPP Satu", f.txtnama.Text)
        f.txtnama.Text = "KPP Dua"
        Assert.Equal({"Konfirmasi|KPP berhasil diubah"}, Click(f.btnSave))
        ' The change is checked in ref_kpp itself as well as in the grid.
        Assert.Equal("KPP Dua", Scalar("select nama from ref_kpp where kode = '012'"))

        Assert.Equal({"Konfirmasi|KPP sudah dihapus"}, Click(f.btnDel))
        Assert.Empty(Grid(f.dgkpp))
        ' The count confirms that the delete removed the row from the table and not only from the
        ' grid.
        Assert.Equal("0", Scalar("select count(*) from ref_kpp where kode = '012'"))
        f.Close()
    End Sub

    <Fact>
    Sub KodeNegaraAddsWithP3bAndRefuses()
        Fresh()
        Dim f As New frmNegara
        f.Show()
        ' The seeded data already holds Singapura, and the third column shows the P3B checkbox as
        ' Y or N.
        Assert.Contains("SGP|Singapura|Y", Grid(f.dgcountry))
        f.btnNew.PerformClick()
        f.txtkode.Text = "FRA"
        f.txtnegara.Text = "Perancis"
        f.chkP3b.Checked = True
        Assert.Equal({"Konfirmasi|Negara berhasil ditambahkan"}, Click(f.btnSave))
        Assert.Contains("FRA|Perancis|Y", Grid(f.dgcountry))
        f.btnNew.PerformClick()
        f.txtkode.Text = "FRA"
        f.txtnegara.Text = "Lagi"
        ' FRA was just added, so a second FRA is refused even with another name.
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(f.btnSave))
        f.txtnegara.Text = ""
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.Close()
    End Sub

    <Fact>
    Sub PtkpEditsARangeAndRefusesOverlaps()
        Fresh()
        Dim f As New frmPtkp
        f.Show()
        ' Row 3 is the 2016–2030 PTKP period, with a base of 54.000.000 and 4.500.000 per
        ' dependant.
        Assert.Equal("54.000.000|4.500.000|2016|2030", Grid(f.dgptkp)(3))
        f.dgptkp.CurrentCell = f.dgptkp.Rows(3).Cells(0)
        f.btnEdit.PerformClick()
        f.txtptkp.Text = "60.000.000"
        Assert.Equal({"Konfirmasi|PTKP berhasil diubah"}, Click(f.btnSave))
        Assert.Equal("60.000.000|4.500.000|2016|2030", Grid(f.dgptkp)(3))
        V_CTAHUN = 2024
        ' 2024 falls within 2016–2030, so calculatePtkp for TK with no dependants returns the
        ' edited base of 60.000.000.
        Assert.Equal(60000000L, calculatePtkp("TK", 0))
        ' An earlier period may not reach into the next one.
        f.dgptkp.CurrentCell = f.dgptkp.Rows(2).Cells(0)
        f.btnEdit.PerformClick()
        ' Ending row 2's period in 2016 overlaps the 2016 start of row 3.
        f.txtakhir.Text = "2016"
        Assert.Equal({"Error|Masa berlaku PTKP sudah ada "}, Click(f.btnSave))

        f.btnNew.PerformClick()
        f.txtptkp.Text = "1"
        f.txtplus.Text = "1"
        f.txtawal.Text = "2020"
        f.txtakhir.Text = "2021"
        ' 2020–2021 lies inside the stored 2016–2030 period.
        Assert.Equal({"Error|Masa berlaku PTKP sudah ada "}, Click(f.btnSave))
        f.txtawal.Text = "2022"
        ' A start year after the end year is reported as a filling error rather than an overlap.
        Assert.Equal({"Error|Ada kesalahan dalam pengisian masa berlaku PTKP "}, Click(f.btnSave))
        f.txtawal.Text = ""
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.Close()
    End Sub

    <Fact>
    Sub UpahEditsOnlyTheLastRangeAndRefusesOverlaps()
        Fresh()
        Dim f As New frmUpah
        f.Show()
        ' Row 1 is the second and last layer set, valid from 2016 to 2030.
        Assert.Equal("2|450.000|4.500.000|10.200.000|2016|2030", Grid(f.dgptkp)(1))
        f.dgptkp.CurrentCell = f.dgptkp.Rows(0).Cells(0)
        ' Only the last row may be edited, so Edit refuses while row 0 is current.
        Assert.Equal({"Error|Untuk menjaga konsistensi data Anda Hanya Boleh mengedit Record Terakhir"}, Click(f.btnEdit))
        f.dgptkp.CurrentCell = f.dgptkp.Rows(1).Cells(0)
        f.btnEdit.PerformClick()
        f.txtLapis1.Text = "500.000"
        Assert.Equal({"Konfirmasi|Lapis Tarif Upah berhasil diubah"}, Click(f.btnSave))
        Assert.Equal("2|500.000|4.500.000|10.200.000|2016|2030", Grid(f.dgptkp)(1))
        V_CTAHUN = 2024
        ' For 2024, getWageLimit returns the first layer of the edited row, 500.000.
        Assert.Equal(500000L, getWageLimit())

        f.btnNew.PerformClick()
        f.txtLapis1.Text = "1"
        f.txtLapis2.Text = "1"
        f.txtLapis3.Text = "1"
        f.txtawal.Text = "2025"
        f.txtakhir.Text = "2024"
        Assert.Equal({"Error|Tahun Awal Berlaku tidak boleh lebih besar dari Tahun Akhir berlaku"}, Click(f.btnSave))
        f.txtakhir.Text = "2025"
        ' The new start year 2025 does not come after the stored end year 2030.
        Assert.Equal({"Error|Tahun Awal harus lebih besar dari tahun akhir tersimpan"}, Click(f.btnSave))
        ' With ref_lapisUpah emptied there is no stored end year, so 2025–2025 is accepted.
        Exec("delete from ref_lapisUpah")
        f.btnNew.PerformClick()
        f.txtLapis1.Text = "1"
        f.txtLapis2.Text = "1"
        f.txtLapis3.Text = "1"
        f.txtawal.Text = "2025"
        f.txtakhir.Text = "2025"
        Assert.Equal({"Konfirmasi|Lapis Tarif Upah berhasil ditambahkan"}, Click(f.btnSave))
        f.Close()
    End Sub

    <Fact>
    Sub BiayaJabatanSavesOrRefusesAnEmptyCell()
        Fresh()
        Dim f As New frmTarifJab
        f.Show()
        ' The columns are name, percentage and maximum amount.
        Assert.Equal({"Biaya Jabatan|5|6000000", "Biaya Pensiun|5|2400000"}, Grid(f.dgjab))
        f.dgjab.Item(2, 0).Value = "7000000"
        ' Button1 saves the whole grid, and the new maximum is then read back through
        ' getMaxBiayaJabatan.
        Assert.Equal({"Konfirmasi|Referensi biaya berhasil disimpan"}, Click(f.Button1))
        Assert.Equal(7000000, getMaxBiayaJabatan())

        ' A new form reloads from the table, which proves that 7000000 was stored.
        f = New frmTarifJab
        f.Show()
        f.dgjab.Item(2, 1).Value = ""
        Assert.Equal({"Error|Referensi biaya tidak dapat disimpan"}, Click(f.Button1))
        ' After the refusal the grid shows the stored values again, including 2400000 for the
        ' emptied cell.
        Assert.Equal({"Biaya Jabatan|5|7000000", "Biaya Pensiun|5|2400000"}, Grid(f.dgjab))
        f.Close()
    End Sub

    <Fact>
    Sub ManfaatPensiunSavesOrRefusesAnEmptyField()
        Fresh()
        Dim f As New frmTarif21Final
        f.Show()
        Assert.Equal("50.000.000", f.txt401limit.Text)
        Assert.Equal("5", f.txt401persen.Text)
        f.txt401persen.Text = ""
        ' This screen's completeness message ends with a period, unlike the list screens.
        Assert.Equal({"Error|Isian belum lengkap."}, Click(f.Button1))
        f.txt401limit.Text = "60.000.000"
        f.txt401persen.Text = "10"
        Assert.Equal({"Konfirmasi|Tarif berhasil diubah"}, Click(f.Button1))
        ' Both saved values are read back through their getters, 60.000.000 and 10.
        Assert.Equal(60000000L, getLimit401_02())
        Assert.Equal(10, getPersen401_02())
    End Sub

    <Fact>
    Sub ChangePasswordNeedsTheOldOne()
        Fresh()
        Dim f As New frmChangePwd
        f.Show()
        Assert.Equal({"Error|Password belum diisi"}, Click(f.btnUbah))
        f.olpwd.Text = "Admin"
        f.nupwd.Text = "rahasia"
        ' The old password is compared case-sensitively, so "Admin" does not match the stored
        ' "admin".
        Assert.Equal({"Error|Password lama salah"}, Click(f.btnUbah))
        f.olpwd.Text = "admin"
        Assert.Equal({"Konfirmasi|Password telah berhasil diubah"}, Click(f.btnUbah))
        ' The table holds the new password exactly as it was typed.
        Assert.Equal("rahasia", Scalar("select password from db_user"))
    End Sub
End Class

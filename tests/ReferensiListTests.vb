Imports valvilio

''' <summary>Referensi lists with tables of their own: Kode SSP (as Jabatan and Golongan/Pangkat, through frmKodeNama), Penerima Penghasilan, Pegawai A1 and A2.</summary>
Public Class ReferensiListTests
    ''' <summary>
    ''' Valid is a 15-digit NPWP that every person screen here accepts, and the refusal test varies
    ''' it one part at a time.
    ''' </summary>
    Private Const Valid As String = "012345674000000"

    Private Shared Function Click(b As Button) As List(Of String)
        Return Answering(AddressOf b.PerformClick)
    End Function

    ''' <summary>
    ''' Pick makes a row current by selecting its first cell, which is the row that Edit and Delete
    ''' act on.
    ''' </summary>
    Private Shared Sub Pick(g As DataGridView, row As Integer)
        g.CurrentCell = g.Rows(row).Cells(0)
    End Sub

    <Fact>
    Sub KodeSspAddsEditsDeletesAndLists()
        Fresh()
        Dim f As New frmKodeSsp
        f.Show()
        ' The grid lists the seeded codes sorted by kode.
        Assert.Equal({"100|PPh Tidak Final", "104|PPh Tidak Final", "401|PPh Final", "402|PPh Final"}, Grid(f.dgkode))
        For Each row In {({"199", "Setoran Lain"}), ({"300", "STP"})}
            f.btnNew.PerformClick()
            f.txtkode.Text = row(0)
            f.txtnama.Text = row(1)
            Assert.Equal({"Konfirmasi|Kode SSP berhasil ditambahkan"}, Click(f.btnSave))
        Next
        ' After the two adds the sorted grid is 100, 104, 199, 300, 401, 402, so row 3 is 300.
        Pick(f.dgkode, 3)
        f.btnEdit.PerformClick()
        Assert.Equal("300", f.txtkode.Text)
        ' An edit may change the key itself, here from 300 to 311.
        f.txtkode.Text = "311"
        f.txtnama.Text = "Surat Tagihan"
        Assert.Equal({"Konfirmasi|Kode SSP berhasil diubah"}, Click(f.btnSave))
        ' After the edit, row 2 is 199, which is the one deleted.
        Pick(f.dgkode, 2)
        Assert.Equal({"Konfirmasi|Kode SSP sudah dihapus"}, Click(f.btnDel))
        Assert.Equal({"100|PPh Tidak Final", "104|PPh Tidak Final", "311|Surat Tagihan", "401|PPh Final", "402|PPh Final"}, Grid(f.dgkode))
        Assert.Equal("Surat Tagihan", Scalar("select nama from ref_kodessp where kode = '311'"))
        f.Close()
    End Sub

    <Fact>
    Sub PartnerAddsEditsDeletesAndLists()
        Fresh()
        Dim f As New frmPartner
        f.Show()
        f.btnNew.PerformClick()
        f.txtnpwp.Text = Valid
        f.txtnik.Text = "3171000000000001"
        f.txtnama.Text = "Andi"
        f.txtalamat.Text = "Jl. A"
        Assert.Equal({"Konfirmasi|Penerima Penghasilan berhasil ditambahkan"}, Click(f.btnSave))
        f.btnNew.PerformClick()
        f.txtnpwp.Text = "000000000000000"
        f.txtnama.Text = "John"
        f.chkwpln.Checked = True
        f.txtnegara.Text = "SGP"
        Assert.Equal({"Konfirmasi|Penerima Penghasilan berhasil ditambahkan"}, Click(f.btnSave))
        ' The columns are npwp, nik, nama, alamat, the foreign flag as Y or N, and negara. The
        ' foreign recipient has no nik or alamat.
        Assert.Equal({"000000000000000||John||Y|SGP", Valid & "|3171000000000001|Andi|Jl. A|N|"}, Grid(f.dgpartner))

        ' Row 1 is Andi, whose nik is loaded back by Edit.
        Pick(f.dgpartner, 1)
        f.btnEdit.PerformClick()
        Assert.Equal("3171000000000001", f.txtnik.Text)
        f.txtalamat.Text = "Jl. B"
        Assert.Equal({"Konfirmasi|Penerima Penghasilan berhasil diubah"}, Click(f.btnSave))
        ' Row 0 is John, the foreign recipient, who is deleted.
        Pick(f.dgpartner, 0)
        Assert.Equal({"Konfirmasi|Penerima Penghasilan sudah dihapus"}, Click(f.btnDel))
        Assert.Equal({Valid & "|3171000000000001|Andi|Jl. B|N|"}, Grid(f.dgpartner))
        f.Close()
    End Sub

    <Fact>
    Sub PegawaiA1AddsEditsDeletesAndLists()
        Fresh()
        Dim f As New frmPegawaiA1
        f.Show()
        ' Each entry gives the npwp, the nama, and the sex, PTKP status and number of dependants
        ' picked in the combo boxes.
        For Each row In {({Valid, "Citra", "F", "K", "2"}), ({"000000000000000", "Dedi", "M", "TK", "0"})}
            f.btnNew.PerformClick()
            f.txtnpwp.Text = row(0)
            f.txtnama.Text = row(1)
            f.txtjabatan.Text = "Staf"
            f.cbsex.SelectedItem = row(2)
            f.cbptkp.SelectedItem = row(3)
            f.cbtanggung.SelectedItem = row(4)
            Assert.Equal({"Konfirmasi|Pegawai berhasil ditambahkan"}, Click(f.btnSave))
        Next
        ' Row 1 is Citra, and her combo values come back from the stored row.
        Pick(f.dgpegawai, 1)
        f.btnEdit.PerformClick()
        Assert.Equal("F|K|2", f.cbsex.Text & "|" & f.cbptkp.Text & "|" & f.cbtanggung.Text)
        f.cbtanggung.SelectedItem = "3"
        f.txtalamat.Text = "Jl. C"
        Assert.Equal({"Konfirmasi|Pegawai berhasil diubah"}, Click(f.btnSave))
        ' The form is cleared after a save, so cbsex is empty again.
        Assert.Equal("", f.cbsex.Text)
        Pick(f.dgpegawai, 0)
        Assert.Equal({"Konfirmasi|Pegawai sudah dihapus"}, Click(f.btnDel))
        ' Citra keeps her sex and status, with the new address and 3 dependants.
        Assert.Equal({Valid & "||Citra|Jl. C|F|K|3|Staf|N|"}, Grid(f.dgpegawai))
        ' The dependants count is checked in ref_pegawaia1 itself as well.
        Assert.Equal("3", Scalar("select jml_tanggung from ref_pegawaia1"))
        f.Close()
    End Sub

    <Fact>
    Sub PegawaiA2AddsEditsDeletesListsAndMakesTheSptA2()
        Fresh()
        ' isA2 is false until the first A2 employee is saved, and true from then on.
        Assert.False(isA2())
        Dim f As New frmPegawaiA2
        f.Show()
        ' Each entry gives the nip, nama, pangkat and golongan, all under the same NPWP.
        For Each row In {({"198001012005011001", "Eka", "Penata", "III/c"}), ({"199001012015011002", "Fajar", "Pengatur", "II/c"})}
            f.btnNew.PerformClick()
            f.txtnpwp.Text = Valid
            f.txtnip.Text = row(0)
            f.txtnama.Text = row(1)
            f.txtpangkat.Text = row(2)
            f.txtgolongan.Text = row(3)
            f.cbsex.SelectedItem = "M"
            f.cbptkp.SelectedItem = "TK"
            f.cbtanggung.SelectedItem = "0"
            Assert.Equal({"Konfirmasi|Pegawai berhasil ditambahkan"}, Click(f.btnSave))
            Assert.True(isA2())
        Next
        ' Row 1 is Fajar, whose golongan loads as II/c.
        Pick(f.dgpegawai, 1)
        f.btnEdit.PerformClick()
        Assert.Equal("II/c", f.txtgolongan.Text)
        f.txtgolongan.Text = "II/d"
        f.txtpangkat.Text = "Pengatur Tingkat I"
        Assert.Equal({"Konfirmasi|Pegawai berhasil diubah"}, Click(f.btnSave))
        Pick(f.dgpegawai, 0)
        Assert.Equal({"Konfirmasi|Pegawai sudah dihapus"}, Click(f.btnDel))
        ' The remaining row carries Fajar's edited pangkat and golongan.
        Assert.Equal({Valid & "|199001012015011002|Fajar|Pengatur Tingkat I|II/d||M||TK|0|"}, Grid(f.dgpegawai))
        f.Close()
    End Sub

    <Fact>
    Sub KodeListRefusesAnEmptyFieldAndADuplicateKode()
        Fresh()
        Dim f As New frmKodeSsp
        f.Show()
        f.btnNew.PerformClick()
        f.txtkode.Text = "100"
        ' An empty nama is reported before the duplicate kode 100.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.txtnama.Text = "Lagi"
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(f.btnSave))
        ' The refused saves leave the seeded name of code 100 untouched.
        Assert.Equal("PPh Tidak Final", Scalar("select nama from ref_kodessp where kode = '100'"))
        f.Close()
    End Sub

    <Fact>
    Sub PersonListsRefuseEmptyFieldsBadNpwpBadNegaraAndDuplicates()
        Fresh()
        ' Seeding each table directly with Valid makes the last save on each screen a duplicate.
        Exec("insert into ref_partner (npwp, nama) values (?, 'Andi')", Valid)
        Exec("insert into ref_pegawaia1 (npwp, nama) values (?, 'Citra')", Valid)
        Exec("insert into ref_pegawaia2 (npwp, nip, nama) values (?, '198001012005011001', 'Eka')", Valid)

        Dim p As New frmPartner
        p.Show()
        p.btnNew.PerformClick()
        p.txtnama.Text = "Andi"
        ' Without an NPWP the entry is incomplete.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(p.btnSave))
        ' Too short, a wrong check digit, a KPP code not in ref_kpp.
        For Each bad In {"01234567400000", "012345675000000", "012345674001000"}
            p.txtnpwp.Text = bad
            Assert.Equal({"Error|NPWP tidak valid"}, Click(p.btnSave))
        Next
        p.txtnpwp.Text = Valid
        p.txtnegara.Text = "XXX"
        ' XXX is not a known country code.
        Assert.Equal({"Error|Kode Negara tidak valid"}, Click(p.btnSave))
        p.txtnegara.Text = ""
        ' With negara cleared, the only remaining problem is the duplicate with the seeded Andi.
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(p.btnSave))

        Dim a1 As New frmPegawaiA1
        a1.Show()
        a1.btnNew.PerformClick()
        a1.txtnpwp.Text = Valid
        a1.txtnama.Text = "Citra"
        a1.cbsex.SelectedItem = "F"
        a1.cbptkp.SelectedItem = "K"
        ' No dependants count has been chosen yet.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(a1.btnSave))
        a1.cbtanggung.SelectedItem = "1"
        a1.txtnegara.Text = "XXX"
        Assert.Equal({"Error|Kode Negara tidak valid"}, Click(a1.btnSave))
        a1.txtnegara.Text = ""
        a1.txtnpwp.Text = "012345675000000"
        Assert.Equal({"Error|NPWP tidak valid"}, Click(a1.btnSave))
        a1.txtnpwp.Text = Valid
        ' Valid was seeded for Citra, so the entry is a duplicate.
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(a1.btnSave))

        Dim a2 As New frmPegawaiA2
        a2.Show()
        a2.btnNew.PerformClick()
        a2.txtnpwp.Text = Valid
        a2.txtnama.Text = "Lain"
        a2.cbsex.SelectedItem = "M"
        a2.cbptkp.SelectedItem = "TK"
        a2.cbtanggung.SelectedItem = "0"
        Assert.Equal({"Error|Isian belum lengkap"}, Click(a2.btnSave))
        ' The NIP matches seeded Eka, so once the NPWP is valid the save is refused as a
        ' duplicate.
        a2.txtnip.Text = "198001012005011001"
        a2.txtnpwp.Text = "012345675000000"
        Assert.Equal({"Error|NPWP tidak valid"}, Click(a2.btnSave))
        a2.txtnpwp.Text = Valid
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(a2.btnSave))

        ' One row per table shows that none of the refused saves wrote anything.
        Assert.Equal("1|1|1", Scalar("select (select count(*) from ref_partner) || '|' || (select count(*) from ref_pegawaia1) || '|' || (select count(*) from ref_pegawaia2)"))
    End Sub
End Class

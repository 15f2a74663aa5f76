Imports valvilio

''' <summary>Referensi: Pasal 17 Berlapis, Pesangon, Imbalan PNS, Kode Objek Pajak and Penomoran BP, and what reads them.</summary>
Public Class ReferensiTarifTests
    Private Shared Function Click(b As Button) As List(Of String)
        Return Answering(AddressOf b.PerformClick)
    End Function

    <Fact>
    Sub Pasal17BracketChangedIsUsedByTheCalculation()
        ' tahun 2024 is the year that calculatePs17 reads its brackets for.
        Fresh(tahun:=2024)
        Dim f As New frmTarif17
        f.Show()
        ' The columns are layer, upper limit and rate in percent, and the last layer shows "-" for
        ' no upper limit.
        Assert.Equal({"1|60.000.000|5", "2|250.000.000|15", "3|500.000.000|25", "4|5.000.000.000|30", "5|-|35"}, Grid(f.dgtarif))
        f.dgtarif.Item(1, 0).Value = "70.000.000"
        Assert.Equal({"Konfirmasi|Tarif berhasil disimpan"}, Click(f.Button1))
        ' A successful save closes and disposes the form.
        Assert.True(f.IsDisposed)

        f = New frmTarif17
        f.Show()
        ' A new form reloads the changed first limit from the table.
        Assert.Equal("1|70.000.000|5", Grid(f.dgtarif)(0))
        f.Close()
        ' 70M * 5% + 180M * 15% + 50M * 25%
        Assert.Equal(43000000L, calculatePs17(300000000))
    End Sub

    <Fact>
    Sub PesangonRateChangedIsUsedByTheCalculation()
        Fresh()
        Dim f As New frmTarif21
        f.Show()
        ' Layers 3 and 4 show the same 500.000.000 limit, and layer 5 has none.
        Assert.Equal({"1|50.000.000|0", "2|100.000.000|5", "3|500.000.000|15", "4|500.000.000|25", "5|-|25"}, Grid(f.dgtarif))
        ' This cell is the rate of layer 2, changed from 5 to 10.
        f.dgtarif.Item(2, 1).Value = "10"
        Assert.Equal({"Konfirmasi|Tarif berhasil disimpan"}, Click(f.Button1))

        f = New frmTarif21
        f.Show()
        Assert.Equal("2|100.000.000|10", Grid(f.dgtarif)(1))
        f.Close()
        ' 50M * 10% + 400M * 15% + 100M * 25%
        Assert.Equal(90000000L, calculatePs21(600000000))
    End Sub

    <Fact>
    Sub ImbalanPnsValuesChangedAreReadByTheGetters()
        Fresh()
        Dim f As New frmTarif21Pns
        f.Show()
        ' The fields are gol1, lower, gol2 and upper.
        Assert.Equal({"3", "5", "4", "15"}, {f.txtgol1.Text, f.txtlower.Text, f.txtgol2.Text, f.txtupper.Text})
        f.txtupper.Text = ""
        ' Typing "2x0" leaves "20", because the letter is dropped.
        For Each typed In "2x0"
            f.txtupper.AppendText(typed)
        Next
        Assert.Equal("20", f.txtupper.Text)
        Assert.Equal({"Konfirmasi|Tarif berhasil diubah"}, Click(f.Button1))

        f = New frmTarif21Pns
        f.Show()
        Assert.Equal("20", f.txtupper.Text)
        f.Close()
        ' The getters return lower 5, upper 20, gol1 3 and gol2 4 from the stored values.
        Assert.Equal({5, 20, 3, 4}, {getLower402_01(), getUpper402_01(), getGol1402_01(), getGol2402_01()})
    End Sub

    <Fact>
    Sub KodeObjekPajakAddedEditedAndDeletedIsWhatGetDescObjekFinds()
        Fresh()
        Dim f As New frmKodePajak
        f.Show()
        Assert.Equal("21-100-01|Penghasilan yang Diterima atau Diperoleh Pegawai Tetap", Grid(f.dgkode)(0))
        f.btnNew.PerformClick()
        ' The letter is dropped and the dashes kept, so the field ends as "21-999-01".
        For Each typed In "21a-999-01"
            f.txtkode.AppendText(typed)
        Next
        Assert.Equal("21-999-01", f.txtkode.Text)
        f.txtjenis.Text = "Contoh"
        Assert.Equal({"Konfirmasi|Kode Objek Pajak berhasil ditambahkan"}, Click(f.btnSave))
        f.Close()
        Assert.Equal("Contoh", getDescObjek("21-999-01"))

        f = New frmKodePajak
        f.Show()
        ' The new code is found by its content rather than by a fixed row index.
        Dim row = Grid(f.dgkode).IndexOf("21-999-01|Contoh")
        Assert.True(row >= 0)
        f.dgkode.CurrentCell = f.dgkode.Rows(row).Cells(0)
        f.btnEdit.PerformClick()
        Assert.Equal("Contoh", f.txtjenis.Text)
        f.txtjenis.Text = "Contoh Lain"
        Assert.Equal({"Konfirmasi|Kode Objek Pajak berhasil diubah"}, Click(f.btnSave))
        Assert.Equal("Contoh Lain", getDescObjek("21-999-01"))

        ' The row is selected again before delete, so the edited code is the one removed.
        f.dgkode.CurrentCell = f.dgkode.Rows(row).Cells(0)
        Assert.Equal({"Konfirmasi|Kode Objek Pajak sudah dihapus"}, Click(f.btnDel))
        Assert.DoesNotContain("21-999-01|Contoh Lain", Grid(f.dgkode))
        ' getDescObjek returns an empty string once the code no longer exists.
        Assert.Equal("", getDescObjek("21-999-01"))
        f.Close()
    End Sub

    <Fact>
    Sub PenomoranBpChangedGivesTheNextSlipNumber()
        ' masa 3 and tahun 2024 feed the slip number head.
        Fresh(masa:=3, tahun:=2024)
        Dim f As New frmPenomoranBp
        f.Show()
        ' The columns are form, prefix and next sequence number.
        Assert.Equal({"1721-A1|1.1|1", "1721-A2|1.2|1", "1721-VI|1.3|1", "1721-VII|1.4|1"}, Grid(f.dgnomor))
        f.dgnomor.Item(1, 2).Value = "1.5"
        f.dgnomor.Item(2, 2).Value = "125"
        Assert.Equal({"Konfirmasi|Penomoran BP berhasil disimpan"}, Click(f.Button1))

        f = New frmPenomoranBp
        f.Show()
        Assert.Equal("1721-VI|1.5|125", Grid(f.dgnomor)(2))
        f.Close()
        ' The head is the prefix, then the masa as two digits and the two-digit year: "1.5" and
        ' "-03.24".
        Assert.Equal("1.5-03.24", getNomorBpHead("1721-VI"))
        ' The sequence is zero-padded to seven digits, so 125 gives "0000125" and the untouched
        ' 1721-VII still gives "0000001".
        Assert.Equal("0000125", getNomorBp("1721-VI"))
        Assert.Equal("0000001", getNomorBp("1721-VII"))
    End Sub

    <Fact>
    Sub EmptyFieldsBadCodesAndDuplicatesAreRefused()
        Fresh()
        Dim t17 As New frmTarif17
        t17.Show()
        ' A cell set to Nothing is refused just like an empty one.
        t17.dgtarif.Item(2, 4).Value = Nothing
        Assert.Equal({"Error|Tarif tidak dapat disimpan"}, Click(t17.Button1))
        Assert.Equal("5|-|35", Grid(t17.dgtarif)(4))
        t17.Close()

        Dim t21 As New frmTarif21
        t21.Show()
        t21.dgtarif.Item(1, 0).Value = ""
        Assert.Equal({"Error|Tarif tidak dapat disimpan"}, Click(t21.Button1))
        Assert.Equal("1|50.000.000|0", Grid(t21.dgtarif)(0))
        t21.Close()

        Dim pns As New frmTarif21Pns
        pns.Show()
        pns.txtgol1.Text = ""
        Assert.Equal({"Error|Isian belum lengkap."}, Click(pns.Button1))
        pns.Close()
        ' The refused save leaves gol1 at 3.
        Assert.Equal(3, getGol1402_01())

        Dim kode As New frmKodePajak
        kode.Show()
        kode.btnNew.PerformClick()
        kode.txtkode.Text = "21-100-01"
        kode.txtjenis.Text = "Lagi"
        Assert.Equal({"Error|Kode yang diisi sudah ada"}, Click(kode.btnSave))
        kode.txtkode.Text = "2110001"
        ' Codes without dashes, or with groups of the wrong length, fail the NN-NNN-NN format.
        Assert.Equal({"Error|Kode Objek Pajak harus berformat NN-NNN-NN"}, Click(kode.btnSave))
        kode.txtkode.Text = "21-1-0001"
        Assert.Equal({"Error|Kode Objek Pajak harus berformat NN-NNN-NN"}, Click(kode.btnSave))
        kode.txtjenis.Text = ""
        ' With jenis emptied, the completeness error is reported instead of the format error.
        Assert.Equal({"Error|Isian belum lengkap"}, Click(kode.btnSave))
        kode.Close()
        Assert.Equal("Penghasilan yang Diterima atau Diperoleh Pegawai Tetap", getDescObjek("21-100-01"))

        Dim nomor As New frmPenomoranBp
        nomor.Show()
        nomor.dgnomor.Item(2, 0).Value = Nothing
        Assert.Equal({"Error|Penomoran BP tidak dapat disimpan"}, Click(nomor.Button1))
        nomor.dgnomor.Item(1, 1).Value = ""
        Assert.Equal({"Error|Penomoran BP tidak dapat disimpan"}, Click(nomor.Button1))
        ' Neither refusal changed any stored numbering row.
        Assert.Equal({"1721-A1|1.1|1", "1721-A2|1.2|1", "1721-VI|1.3|1", "1721-VII|1.4|1"}, Grid(nomor.dgnomor))
        nomor.Close()
    End Sub
End Class

Imports valvilio

''' <summary>Cetak and Pelaporan SPT on a December SPT holding a profile, slips, SSP and costs.</summary>
Public Class ReportTests
    ''' <summary>The Pelaporan file as the CAPICOM stand-in writes it: salt, IV and the AES-256 ciphertext of UTF-16 text, keyed from the secret capcay passes.</summary>
    Private Shared Function Decrypt(base64 As String) As String
        ' The decoded bytes hold 16 bytes of salt, then 16 bytes of IV, then the ciphertext
        ' starting at offset 32.
        Dim all = Convert.FromBase64String(base64.Trim())
        ' Rfc2898DeriveBytes derives the key by PBKDF2 over the salt with 10000 iterations, and 32
        ' bytes give an AES-256 key.
        Using aes = Security.Cryptography.Aes.Create(), kdf As New Security.Cryptography.Rfc2898DeriveBytes("YOUR_ENCRYPTION_SECRET", all.Take(16).ToArray(), 10000)
            aes.Key = kdf.GetBytes(32)
            aes.IV = all.Skip(16).Take(16).ToArray()
            ' Only the bytes after the salt and IV are decrypted.
            Return Text.Encoding.Unicode.GetString(aes.CreateDecryptor().TransformFinalBlock(all, 32, all.Length - 32))
        End Using
    End Function

    <Fact>
    Sub FormulirSptOpensEachReportAndPrintsIt()
        Fresh()
        Seed.Spt()
        ' With e5 emptied the SPT Induk counts as unsaved, so btn1721 refuses while the other
        ' reports stay enabled.
        Exec("update dat_spt set e5 = ''")
        frmHome.Show()
        Dim f As New frmCetak With {.MdiParent = frmHome}
        f.Show()
        Assert.True(f.btn1721iy.Enabled)
        Assert.Equal({"Error|SPT Induk harus disimpan terlebih dahulu"}, Answering(AddressOf f.btn1721.PerformClick))
        Exec("update dat_spt set e5 = '1'")
        f.btn1721.PerformClick()
        Dim induk = Viewer(Opened(Of frmDock1721)())
        ' The viewer output is read as "name = value" pairs, and the NPWP is shown with dots.
        Assert.Contains("parNpwp = 01.234.567.4", induk)
        Assert.Contains("parB1_5 = 10.000.000", induk)
        Assert.Contains("parE3 = Budi Santoso", induk)

        f.btn1721im.PerformClick()
        Dim monthly = Viewer(Opened(Of frmDockAll)())
        Assert.Contains("Section5.txtJmlBrutoA = 10.000.000", monthly)
        ' The total gross of 13.000.000 includes the part-A gross of 10.000.000.
        Assert.Contains("Section5.txtJmlBruto = 13.000.000", monthly)
        Assert.Contains("09.876.543.1-001.000 | Eko", monthly)
        f.btn1721iy.PerformClick()
        Dim yearly = Viewer(Opened(Of frmDockAll)())
        ' The slip numbers join the form prefix, masa 12, year 24 and a seven-digit sequence.
        Assert.Contains("Citra | 1.1-12.24-0000001", yearly)
        Assert.Contains("Dewi | 1.2-12.24-0000001", yearly)
        Assert.Contains("Section5.txtJmlBrutoB = 240.000.000", yearly)
        f.btn1721ii.PerformClick()
        Assert.Contains("Andi | 1.3-12.24-0000001 | 15-12-2024 | 21-100-07 | 5.000.000 | 125.000", Viewer(Opened(Of frmDockAll)()))
        f.btn1721iii.PerformClick()
        Assert.Contains("Section5.txtTotalPph = 500.000", Viewer(Opened(Of frmDockAll)()))
        f.btn1721iv.PerformClick()
        Assert.Contains("Section5.txtTotal = 1.100.000", Viewer(Opened(Of frmDockAll)()))
        f.btn1721v.PerformClick()
        Assert.Contains("pBiayaT = 3.000.000", Viewer(Opened(Of frmDockAll)()))

        ' With chkDirect set the report goes straight to Printed, whose text names the report and
        ' lists its parameters.
        f.chkDirect.Checked = True
        Dim direct = Printed(AddressOf f.btn1721im.PerformClick)
        Assert.Contains("Report: Crystal_Report11721i", direct)
        Assert.Contains("Section5.txtJmlBruto = 13.000.000", direct)
        Assert.Contains("pBiayaT = 3.000.000", Printed(AddressOf f.btn1721v.PerformClick))
        Exec("delete from dat_profile")
        ' Without a profile the Induk report stops with the "Data laporan tidak lengkap." message.
        Assert.StartsWith("Error|Data laporan tidak lengkap. ", Answering(AddressOf f.btn1721.PerformClick).Single())
        ' Every MDI child is closed, so no report form stays open under frmHome.
        For Each child In frmHome.MdiChildren
            child.Close()
        Next
    End Sub

    <Fact>
    Sub BuktiPotongListsAndPrintsEachKind()
        Fresh()
        Seed.Spt()
        frmHome.Show()
        Dim f As New frmCetakBp With {.MdiParent = frmHome}
        f.Show()
        ' Each pair is a slip-list button and a parameter value that its slip must show.
        Dim kinds = {(f.Button3, "parPph = 125.000"), (f.Button4, "parPph = 500.000"), (f.Button5, "parB20 = 2.775.000"), (f.Button6, "parB23 = 1.500.000")}
        For Each kind In kinds
            f.chkDirect.Checked = False
            kind.Item1.PerformClick()
            ' The seeded data holds exactly one record of each kind.
            Assert.Equal("1", f.txtJmlRec.Text)
            ' chkAll selects every listed record for printing.
            f.chkAll.Checked = True
            f.btnCetak.PerformClick()
            ' The newest MDI child is the viewer that btnCetak just opened.
            Dim shown = Viewer(frmHome.MdiChildren.Last())
            Assert.Contains(kind.Item2, shown)
            Assert.Contains("parPotNama = PT Contoh", shown)
            f.chkDirect.Checked = True
            Assert.Contains(kind.Item2, Printed(AddressOf f.btnCetak.PerformClick))
        Next
        ' The final and non-final docks opened in the loop are still open to be read.
        Assert.Contains("parKodeObjekPajak2 = 401", Viewer(Opened(Of frmDockFinal)()))
        Assert.Contains("parNpwpKpp = 001", Viewer(Opened(Of frmDockTidakFinal)()))
        ' Without a profile the A1 and A2 slips say that they are not complete.
        Exec("delete from dat_profile")
        f.chkDirect.Checked = False
        For Each kind In {f.Button5, f.Button6}
            kind.PerformClick()
            f.chkAll.Checked = True
            ' Both A1 and A2 slips give the incomplete-data error now that the profile is gone.
            Assert.StartsWith("Error|Data laporan tidak lengkap. ", Answering(AddressOf f.btnCetak.PerformClick).Single())
        Next
        For Each child In frmHome.MdiChildren
            child.Close()
        Next
    End Sub

    <Fact>
    Sub PelaporanWritesTheEncryptedReportOrRefusesUnpaidTax()
        Fresh()
        ' ssp100 at 400000 pays less than the 500.000 owed under code 100.
        Seed.Spt(ssp100:=400000)
        V_CNPWP = Seed.Npwp
        Dim f As New frmLaporSpt
        f.Show()
        Assert.Equal({"Desember|2024|0"}, Grid(f.dgSPT))
        Assert.Equal("500.000", f.txtpph100.Text)
        ' The report is refused while the tax owed is not fully paid.
        Assert.Equal({"Error|Masih ada PPh Terutang yang belum dibayar."}, Answering(AddressOf f.Button1.PerformClick))
        f.Close()

        ' Raising the code-100 payment to 600.000 covers the 500.000 owed.
        Exec("update dat_1721iv set jumlah = 600000 where kjs = '100'")
        f = New frmLaporSpt
        f.Show()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        ' choose answers the save dialog with the temporary file path.
        Dim seen = Answering(AddressOf f.Button1.PerformClick, choose:=file)
        Assert.Equal({"Konfirmasi|CSV berhasil dibuat"}, seen)
        Dim content = Decrypt(IO.File.ReadAllText(file))
        ' The file opens with a version header, and every record is wrapped in "<--;" and ";-->"
        ' with fields separated by semicolons.
        Assert.StartsWith("<--;VER;2.4;djp80;-->", content)
        Assert.Contains("<--;111;PROFIL;012345674;001;000;PT Contoh;Jl. Merdeka 1;021555;pajak@contoh.id;-->", content)
        Assert.Contains("<--;111;1721;012345674;001;000;12;2024;1;0;0;2;10000000;500000;", content)
        Assert.Contains("<--;111;D1721-I;012345674;001;000;12;2024;098765431001000;Eko;;;21-100-01;6000000;300000;;;-->", content)
        Assert.Contains("<--;111;D1721-I-12;012345674;001;000;12;2024;012345674001000;Citra;1.1-12.24-0000001;", content)
        Assert.Contains("<--;111;D1721-II;012345674;001;000;12;2024;012345674001000;Andi;1.3-12.24-0000001;15-12-2024;21-100-07;5000000;125000;;-->", content)
        Assert.Contains("<--;111;D1721-III;012345674;001;000;12;2024;012345674001000;Budi;1.4-12.24-0000001;", content)
        Assert.Contains("<--;111;D1721-IV;012345674;001;000;12;2024;401;SSP-2;10-01-2025;Pesangon;500000;", content)
        ' The 1721-V cost record is the last one in the file.
        Assert.EndsWith("<--;111;1721-V;012345674;001;000;12;2024;1000000;2000000;0;0;0;0;0;0;0;0;1000000;-->", content)

        ' A record that cannot be read stops the export and leaves no file.
        Exec("delete from dat_1721i_header")
        ' The earlier file is deleted so that the check below proves the failed export wrote
        ' nothing.
        IO.File.Delete(file)
        Assert.StartsWith("Error|CSV tidak dapat dibuat. ", Answering(AddressOf f.Button1.PerformClick, choose:=file).Single())
        Assert.False(IO.File.Exists(file))
        ' A filter with no return leaves nothing to recompute or export.
        f.dtTahun.Text = "2023"
        f.btnFilter.PerformClick()
        ' OnKeyUp is protected, so it is invoked through reflection to send a Down key to the grid
        ' as a user would.
        GetType(Control).GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgSPT, {New KeyEventArgs(Keys.Down)})
        ' An empty list means that the export raised no message at all.
        Assert.Empty(Answering(AddressOf f.Button1.PerformClick))
        f.Close()
    End Sub
End Class

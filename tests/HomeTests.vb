Imports System.Globalization
Imports System.Threading
Imports valvilio

''' <summary>The running program: frmHome's menu from login to every screen, and the start under another culture.</summary>
Public Class HomeTests
    ''' <summary>
    ''' Reads the menu item from the home form through a property of that name, public or not; a
    ''' misspelt name makes GetProperty return Nothing, and GetValue then throws.
    ''' </summary>
    Private Shared Function Item(name As String) As ToolStripMenuItem
        Return CType(frmHome().GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).GetValue(frmHome()), ToolStripMenuItem)
    End Function

    ''' <summary>
    ''' Logs in as a user does: opens the database chooser from the menu, picks the file, types the
    ''' admin credentials and expects no message box at all, so any error box fails the login.
    ''' </summary>
    Private Shared Sub Login(db As String)
        Item("PilihDatabaseToolStripMenuItem").PerformClick()
        Dim f = Opened(Of frmConnectDb)()
        ' The connect window must open as an MDI child of the home form.
        Assert.Same(frmHome(), f.MdiParent)
        Answering(AddressOf f.btnBrowse.PerformClick, choose:=db)
        f.txtUser.Text = "admin"
        f.txtPwd.Text = "admin"
        Assert.Empty(Answering(AddressOf f.btnMasuk.PerformClick))
    End Sub

    <Fact>
    Sub MenuOpensEveryScreenFromLogin()
        Dim db = Fresh()
        Seed.Spt()
        frmHome().Show()
        Assert.StartsWith("eSPT Masa 2126 - V.", frmHome().Text)
        Login(db)
        Assert.Equal("Nama: PT Contoh", frmHome().statusNama.Text)
        ' After login the SPT, reference, CSV and profile menus are on, while form entry and
        ' printing stay off until an SPT is opened.
        Assert.True(Item("pilihSpt").Enabled And Item("pilihRef").Enabled And Item("pilihCsv").Enabled And Item("pilihProfil").Enabled)
        Assert.False(Item("pilihForm").Enabled Or Item("pilihCetak").Enabled)

        Item("BuatSPTBaruToolStripMenuItem").PerformClick()
        Dim create = Opened(Of frmCreateSPT)()
        create.dtMasa.Text = "Desember"
        create.dtTahun.Text = "2025"
        Assert.Equal({"Konfirmasi|SPT berhasil dibuat"}, Answering(AddressOf create.btnBuat.PerformClick))
        Item("DaftarSPTToolStripMenuItem").PerformClick()
        Dim list = Opened(Of frmListSpt)()
        list.btnBuka.PerformClick()
        ' The list's Buka opens the 12 - 2024 SPT seeded by Seed.Spt, not the December 2025 one
        ' just created.
        Assert.Equal("Masa Pajak yang sedang dibuka: 12 - 2024 (Normal)", frmHome().statusMasa.Text)
        Assert.True(Item("pilihForm").Enabled And Item("pilihCetak").Enabled And Item("menuEksporBp").Available And Item("A1ToolStripMenuItem").Enabled)
        ' A2 stays off while ref_pegawaia2 is empty; after a row is inserted it turns on only once
        ' the SPT is opened again, so the A2 item is decided when an SPT is opened.
        Assert.False(Item("A2ToolStripMenuItem").Enabled)
        Exec("insert into ref_pegawaia2 (npwp, nip, nama) values ('012345674000000', '198001012005011001', 'Dewi')")
        Item("DaftarSPTToolStripMenuItem").PerformClick()
        Opened(Of frmListSpt)().btnBuka.PerformClick()
        Assert.True(Item("A2ToolStripMenuItem").Enabled)

        ' Maps each menu item's property name, as Item reads it, to the form type its click must
        ' open.
        Dim screens As New Dictionary(Of String, Type) From {
            {"CompactDatabaseToolStripMenuItem", GetType(frmCompactDb)}, {"SPTIndukToolStripMenuItem1", GetType(frmInduk)},
            {"TidakFinalToolStripMenuItem", GetType(frmListBpTidakFinal)}, {"FinalToolStripMenuItem", GetType(frmListBpFinal)},
            {"A1ToolStripMenuItem", GetType(frmListBpA1)}, {"A2ToolStripMenuItem", GetType(frmListBpA2)},
            {"SSPPbkToolStripMenuItem", GetType(frmListSsp)}, {"DaftarBiayaToolStripMenuItem", GetType(frmBiaya)},
            {"SatuMasaPajakToolStripMenuItem", GetType(frmDaftarPotong)}, {"SatuTahunPajakToolStripMenuItem", GetType(frmDaftarPotongTahunan)},
            {"menuEksporRef", GetType(frmEksporRef)}, {"menuEksporBp", GetType(frmEksporBp)},
            {"PenerimaPenghasilanToolStripMenuItem", GetType(frmImporRefPartner)}, {"PegawaiA1ToolStripMenuItem1", GetType(frmImporRefA1)},
            {"PegawaiA2ToolStripMenuItem1", GetType(frmImporRefA2)}, {"TidakFinalToolStripMenuItem2", GetType(frmImporBpTf)},
            {"FinalToolStripMenuItem2", GetType(frmImporBpF)}, {"PemotonganPajakBulananToolStripMenuItem1", GetType(frmImporPot)},
            {"A1ToolStripMenuItem2", GetType(frmImporBpA1)}, {"A2ToolStripMenuItem2", GetType(frmImporBpA2)},
            {"SSPToolStripMenuItem", GetType(frmImporSsp)}, {"PelaporanSPTToolStripMenuItem", GetType(frmLaporSpt)},
            {"ToolStripMenuItem1", GetType(frmCetak)}, {"BuktiPotongToolStripMenuItem2", GetType(frmCetakBp)},
            {"UbahPasswordToolStripMenuItem", GetType(frmChangePwd)}, {"UbahUsernameToolStripMenuItem", GetType(frmChangeUser)},
            {"PTKPToolStripMenuItem", GetType(frmPtkp)}, {"Pasal17ToolStripMenuItem", GetType(frmTarif17)},
            {"BiayaJabatanToolStripMenuItem", GetType(frmTarifJab)}, {"UpahHarianToolStripMenuItem", GetType(frmUpah)},
            {"PesangonToolStripMenuItem", GetType(frmTarif21)}, {"PNSToolStripMenuItem", GetType(frmTarif21Final)},
            {"ImbalanPNSToolStripMenuItem", GetType(frmTarif21Pns)}, {"KodeNegaraToolStripMenuItem", GetType(frmNegara)},
            {"KodeBagianToolStripMenuItem", GetType(frmKpp)}, {"KodeObjekPajakToolStripMenuItem", GetType(frmKodePajak)},
            {"KodeSSPToolStripMenuItem", GetType(frmKodeSsp)}, {"JabatanToolStripMenuItem", GetType(frmJabatan)},
            {"GolonganPangkatToolStripMenuItem", GetType(frmGolpat)}, {"PenomoranBPToolStripMenuItem", GetType(frmPenomoranBp)},
            {"LawanTransaksiToolStripMenuItem", GetType(frmPartner)}, {"PegawaiA1ToolStripMenuItem", GetType(frmPegawaiA1)},
            {"PegawaiA2ToolStripMenuItem", GetType(frmPegawaiA2)}, {"pilihProfil", GetType(frmProfile)}}
        For Each screen In screens
            ' No screen may raise a message box when opened from its menu item.
            Assert.Empty(Answering(AddressOf Item(screen.Key).PerformClick))
            ' LastOrDefault takes the newest open form of the expected type, so an earlier
            ' instance still listed cannot be mistaken for this click's window.
            Dim shown = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.GetType() Is screen.Value)
            Assert.True(shown IsNot Nothing, screen.Key)
            ' Ubah Password opens its window on its own, as frmHome's code does; every other screen is a child.
            If screen.Value IsNot GetType(frmChangePwd) Then Assert.Same(frmHome(), shown.MdiParent)
            ' Each screen is closed before the next one is clicked, so it cannot be found again in
            ' a later lookup.
            shown.Close()
        Next

        ' About is modal: a timer closes it once it is up.
        Dim about As frmAbout = Nothing
        Dim modal As Boolean
        ' A Windows Forms timer ticks on the UI thread inside the About dialog's modal loop; every
        ' 100 ms it looks for the dialog and stops once it finds it, then records Modal before
        ' closing it, which lets PerformClick return.
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   about = Application.OpenForms.OfType(Of frmAbout)().FirstOrDefault()
                                   If about Is Nothing Then Exit Sub
                                   timer.Stop()
                                   modal = about.Modal
                                   about.Close()
                               End Sub
        timer.Start()
        Item("AboutToolStripMenuItem").PerformClick()
        Assert.True(modal)

        ' A second database: its own profile, and no SPT open.
        Login(Fresh())
        ' Logging into a second fresh copy must reset the status bar and switch the SPT-only menus
        ' off again.
        Assert.Equal("NPWP: <kosong>", frmHome().statusNPWP.Text)
        Assert.Equal("Masa Pajak yang sedang dibuka: <kosong>", frmHome().statusMasa.Text)
        Assert.False(Item("pilihForm").Enabled Or Item("pilihCetak").Enabled Or Item("menuEksporBp").Available)
    End Sub

    <Fact>
    Sub OtherCultureSaysSoAndCloses()
        ' A separate instance, apart from the one frmHome() returns, is made and expected to close
        ' itself.
        Dim home As New frmHome
        Dim seen = Answering(Sub()
                                 ' The culture is switched inside the Answering callback, so the
                                 ' check during loading sees en-US; UseIndonesian afterwards
                                 ' restores it for the tests that follow on this thread.
                                 Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
                                 Try
                                     home.Show()
                                 Catch ex As ObjectDisposedException
                                     ' Mono goes on to show the form that closed itself in Load.
                                 End Try
                             End Sub)
        UseIndonesian()
        Assert.Equal({"Konfirmasi|Regional Setting pada OS Windows tidak ditetapkan pada pilihan Indonesia. Masuk pada [Control Panel]-[Region and Language] untuk memilih Indonesia sebagai Regional Setting pada OS anda."}, seen)
        ' After the refusal the form must be disposed, and no connect window may be left as its
        ' child.
        Assert.True(home.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of frmConnectDb)().Where(Function(f) f.MdiParent Is home))
    End Sub
End Class

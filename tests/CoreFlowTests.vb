Imports valvilio

''' <summary>Choosing the database and logging in, creating and opening SPTs, profile, username, compact, about.</summary>
Public Class CoreFlowTests
    ''' <summary>
    ''' Clicks through Answering, so any box the click raises is answered with answer (OK unless
    ''' given) and recorded; each entry reads title|text.
    ''' </summary>
    Private Shared Function Click(b As Button, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        Return Answering(AddressOf b.PerformClick, answer)
    End Function

    ''' <summary>Logs in through frmConnectDb as a user does; returns the boxes shown.</summary>
    Private Shared Function Login(db As String, user As String, pwd As String) As List(Of String)
        ' The home form is shown first because the connect form becomes its MDI child, and the
        ' status bar and menus checked later belong to it.
        frmHome().Show()
        Dim f As New frmConnectDb With {.MdiParent = frmHome()}
        f.Show()
        ' Browse is answered by choosing db, so the path comes from the file dialog as a user
        ' would set it.
        Answering(AddressOf f.btnBrowse.PerformClick, choose:=db)
        f.txtUser.Text = user
        f.txtPwd.Text = pwd
        Dim seen = Click(f.btnMasuk)
        f.Close()
        Return seen
    End Function

    Private Shared Function Create(masa As String, tahun As String, pembetulan As Boolean) As List(Of String)
        Dim f As New frmCreateSPT With {.MdiParent = frmHome()}
        f.Show()
        f.dtMasa.Text = masa
        f.dtTahun.Text = tahun
        f.rdPembetulan.Checked = pembetulan
        ' The two radio buttons must not overlap, and the second must end inside the form.
        Assert.True(f.rdNormal.Right <= f.rdPembetulan.Left And f.rdPembetulan.Right <= f.ClientSize.Width)
        Dim seen = Click(f.btnBuat)
        f.Close()
        Return seen
    End Function

    <Fact>
    Sub LoginFillsTheStatusBarOrIsRefused()
        Dim db = Fresh()
        Seed.Spt()
        ' Username and password are both compared with case, so Admin in either field is refused,
        ' and a refused login leaves the SPT and reference menus disabled.
        Assert.Equal({"Error|Username atau password salah"}, Login(db, "admin", "Admin"))
        Assert.False(frmHome().pilihSpt.Enabled Or frmHome().pilihRef.Enabled)
        Assert.Equal({"Error|Username atau password salah"}, Login(db, "Admin", "admin"))
        Assert.Equal({"Error|Isian belum lengkap"}, Login(db, "", "admin"))
        ' GetTempFileName creates an empty file, which OleDbConnection.Open refuses, so the login
        ' reports that the database cannot be opened.
        Dim empty = IO.Path.GetTempFileName()
        Assert.Equal({"Error|Database tidak dapat dibuka"}, Login(empty, "admin", "admin"))
        ' An empty list means the good login raised no box at all.
        Assert.Empty(Login(db, "admin", "admin"))
        Assert.True(frmHome().pilihSpt.Enabled And frmHome().pilihProfil.Enabled And frmHome().pilihRef.Enabled And frmHome().pilihCsv.Enabled)
        ' With no SPT open yet, form entry and printing stay disabled.
        Assert.False(frmHome().pilihForm.Enabled Or frmHome().pilihCetak.Enabled)
        Assert.Equal("NPWP: 01.234.567.4-001.000", frmHome().statusNPWP.Text)
        Assert.Equal("Nama: PT Contoh", frmHome().statusNama.Text)
        Assert.Equal("Masa Pajak yang sedang dibuka: <kosong>", frmHome().statusMasa.Text)
        Assert.Equal(Seed.Npwp, V_CNPWP)
    End Sub

    <Fact>
    Sub CreateAndOpenSptsSetTheMenus()
        Dim db = Fresh()
        Exec("insert into dat_profile values ('012345674', '000', '000', 'PT Contoh', '', '', '')")
        Login(db, "admin", "admin")
        Assert.Equal({"Konfirmasi|SPT berhasil dibuat"}, Create("Mei", "2024", False))
        Assert.Equal("Masa Pajak yang sedang dibuka: 05 - 2024 (Normal)", frmHome().statusMasa.Text)
        Assert.True(frmHome().pilihForm.Enabled And frmHome().pilihCetak.Enabled And frmHome().menuEksporBp.Available)
        Assert.False(frmHome().A1ToolStripMenuItem.Enabled Or frmHome().DaftarBiayaToolStripMenuItem.Enabled)
        ' A second Normal for the same month is refused, a pembetulan needs an existing Normal for
        ' its month, and an empty month is refused.
        Assert.Equal({"Error|SPT untuk masa pajak ini sudah ada"}, Create("Mei", "2024", False))
        Assert.Equal({"Error|SPT Normal belum ada"}, Create("Juni", "2024", True))
        Assert.Equal({"Error|Isian belum lengkap"}, Create("", "2024", False))
        Assert.Equal({"Konfirmasi|SPT berhasil dibuat"}, Create("Mei", "2024", True))
        Assert.Equal("Masa Pajak yang sedang dibuka: 05 - 2024 (Pembetulan ke-1)", frmHome().statusMasa.Text)
        ' Both rows for May are stored: the Normal as 0 and the first pembetulan as 1.
        Assert.Equal({"0", "1"}, Rows("select pembetulan from dat_spt where masa = 5 order by 1").Select(Function(r) r(0).ToString()))

        ' December: A1, yearly 1721-I and Daftar Biaya; A2 only with a Pegawai A2.
        Create("Desember", "2024", False)
        Assert.True(frmHome().A1ToolStripMenuItem.Enabled And frmHome().SatuTahunPajakToolStripMenuItem.Enabled And frmHome().DaftarBiayaToolStripMenuItem.Enabled)
        Assert.False(frmHome().A2ToolStripMenuItem.Enabled)
        ' A new SPT prints and is reported before any list is visited.
        Dim induk As New frmInduk With {.MdiParent = frmHome()}
        induk.Show()
        induk.txtE2.Text = "012345674000000"
        induk.txtE3.Text = "Budi"
        induk.txtE5.Text = "Jakarta"
        Assert.Equal({"Konfirmasi|SPT Induk berhasil disimpan"}, Click(induk.btnSave))
        induk.Close()
        Dim cetak As New frmCetak With {.MdiParent = frmHome()}
        cetak.Show()
        cetak.btn1721im.PerformClick()
        ' The text checked follows ReportDocument.ToString, which writes each text object as
        ' Section.Object = text and each parameter as name = values, so a new SPT prints zero
        ' totals.
        Assert.Contains("Section5.txtJmlBrutoB = 0", Viewer(Opened(Of frmDockAll)()))
        cetak.btn1721iy.PerformClick()
        Assert.Contains("Section5.txtJmlBrutoB = 0", Viewer(Opened(Of frmDockAll)()))
        cetak.btn1721v.PerformClick()
        Assert.Contains("pBiayaT = 0", Viewer(Opened(Of frmDockAll)()))
        Dim lapor As New frmLaporSpt
        lapor.Show()
        ' A GUID name keeps the CSV from clashing with any earlier file.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        Assert.Equal({"Konfirmasi|CSV berhasil dibuat"}, Answering(AddressOf lapor.Button1.PerformClick, choose:=file))
        lapor.Close()
        For Each child In frmHome().MdiChildren
            child.Close()
        Next
        ' Adding a Pegawai A2 here is what lets A2 become enabled when the December SPT is
        ' reopened below, after it was disabled at creation.
        Exec("insert into ref_pegawaia2 (npwp, nip, nama) values ('000000000000000', '198001012005011001', 'Budi')")

        ' An older pembetulan opens view-only; the latest, and the December SPT, editable.
        Dim list As New frmListSpt With {.MdiParent = frmHome()}
        list.Show()
        ' Each row reads masa|tahun|pembetulan, so row 0 is the May Normal and row 2 is the
        ' December SPT.
        Assert.Equal({"Mei|2024|0", "Mei|2024|1", "Desember|2024|0"}, Grid(list.dgSPT))
        list.dgSPT.CurrentCell = list.dgSPT.Rows(0).Cells(0)
        list.btnBuka.PerformClick()
        Assert.Equal(0, V_EDIT)
        Assert.Equal("Masa Pajak yang sedang dibuka: 05 - 2024 (Normal)", frmHome().statusMasa.Text)
        Assert.False(frmHome().menuEksporBp.Available Or frmHome().menuImporBp.Available Or frmHome().A1ToolStripMenuItem.Enabled)
        Dim ssp As New frmListSsp
        ssp.Show()
        ' In view-only mode a new SSP cannot be started.
        Assert.False(ssp.btnNew.Enabled)
        ssp.Close()
        list = New frmListSpt With {.MdiParent = frmHome()}
        list.Show()
        list.dgSPT.CurrentCell = list.dgSPT.Rows(2).Cells(0)
        list.btnBuka.PerformClick()
        ' V_EDIT is 1 for an editable SPT, and export and A2 come back with it.
        Assert.Equal(1, V_EDIT)
        Assert.True(frmHome().menuEksporBp.Available And frmHome().A2ToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Sub ProfileSavesAndRefusesBadNumbers()
        Dim db = Fresh()
        Login(db, "admin", "admin")
        Dim f As New frmProfile
        f.Show()
        f.txtNpwp.Text = "012345675"
        f.txtKpp.Text = "000"
        f.txtCab.Text = "000"
        f.txtNama.Text = "CV Baru"
        ' The checks come one at a time: the bad NPWP is reported first, then, once it is fixed,
        ' the bad KPP, then the empty name.
        Assert.Equal({"Error|NPWP tidak valid"}, Click(f.btnSave))
        f.txtNpwp.Text = "012345674"
        f.txtKpp.Text = "999"
        Assert.Equal({"Error|Kode KPP tidak valid"}, Click(f.btnSave))
        f.txtKpp.Text = "000"
        f.txtNama.Text = ""
        Assert.Equal({"Error|Isian belum lengkap"}, Click(f.btnSave))
        f.txtNama.Text = "CV Baru"
        Assert.Equal({"Konfirmasi|Profil berhasil disimpan"}, Click(f.btnSave))
        Assert.Equal("NPWP: 01.234.567.4-000.000", frmHome().statusNPWP.Text)
        Assert.Equal("Nama: CV Baru", frmHome().statusNama.Text)
        ' A new profile form loads the saved name back from the database.
        f = New frmProfile
        f.Show()
        Assert.Equal("CV Baru", f.txtNama.Text)
        f.Close()
    End Sub

    <Fact>
    Sub ChangedUsernameIsTheOneThatLogsIn()
        Dim db = Fresh()
        Dim f As New frmChangeUser
        f.Show()
        f.olusr.Text = "Admin"
        f.nuusr.Text = "pemotong"
        ' The old username must match with case, as at login.
        Assert.Equal({"Error|Username lama salah"}, Click(f.btnUbah))
        f.olusr.Text = "admin"
        Assert.Equal({"Konfirmasi|Username telah berhasil diubah"}, Click(f.btnUbah))
        Assert.Equal({"Error|Username atau password salah"}, Login(db, "admin", "admin"))
        ' After the change only the new name logs in, and the password stays the same.
        Assert.Empty(Login(db, "pemotong", "admin"))
    End Sub

    <Fact>
    Sub CompactKeepsTheDatabaseWorking()
        Dim db = Fresh()
        Login(db, "admin", "admin")
        Dim f As New frmCompactDb
        f.Show()
        Assert.Equal(db, f.txtPath.Text)
        ' Yes answers the confirmation; the success box is the last one shown, so only that one is
        ' checked.
        Dim seen = Click(f.btnCompact, DialogResult.Yes)
        Assert.Equal("Konfirmasi|Compact database berhasil", seen.Last())
        ' No temporary copy is left beside the database, which still answers lookups and still
        ' holds the user after compacting.
        Assert.False(IO.File.Exists(db & ".tmp"))
        Assert.True(cekKpp("000"))
        Assert.Equal("admin", Scalar("select username from db_user"))
    End Sub

    <Fact>
    Sub AboutShowsTheVersion()
        Dim f As New frmAbout
        f.Show()
        Assert.Equal("Versi 2.5.0.0", f.lblVersi.Text)
        f.Close()
    End Sub
End Class

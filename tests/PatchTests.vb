Imports System.IO
Imports Patch2

Public Class PatchTests
    ''' <summary>The Patch button: no folder chosen, a folder without valvilio.exe (chosen through Browse), and a real update.</summary>
    <Fact>
    Sub PatchButtonWarnsReportsOrCopies()
        ' exeDir is the folder of the patch assembly, and its "files" subfolder holds the
        ' valvilio.exe that a successful patch copies into the install folder.
        Dim exeDir = Path.GetDirectoryName(GetType(Patch2126).Assembly.Location)
        ' A uniquely named temp folder stands for the installation, so separate runs never share
        ' files.
        Dim install = Path.Combine(Path.GetTempPath(), "patch-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(install)
        Dim form As New Patch2126
        form.Show()
        Assert.EndsWith("-==V.2.5.0.0=--", form.Text)

        ' With no folder chosen, the patch asks for the database and the install location and
        ' copies nothing.
        Assert.Equal({"Pesan Aplikasi|Silahkan pilih File Database eSPT serta Lokasi instalasi Aplikasi eSPT"}, Answering(AddressOf form.btnPatch.PerformClick))

        ' The choose argument answers the Browse dialog with the temp folder, and that folder then
        ' appears in txtPath2.
        Answering(AddressOf form.btnBrowseFolder.PerformClick, choose:=install)
        Assert.Equal(install, form.txtPath2.Text)
        Assert.Equal({"Pesan GAGAL|File valvilio.exe yang akan di-update tidak ditemukan"}, Answering(AddressOf form.btnPatch.PerformClick))

        File.WriteAllText(Path.Combine(install, "valvilio.exe"), "old")
        File.WriteAllText(Path.Combine(install, "Help e-SPT Masa 21-26 2014.chm"), "help")
        ' Once a valvilio.exe exists, the patch succeeds. The asserts below check that it was
        ' replaced byte for byte by the shipped copy while the help file kept its own content.
        Assert.Equal({"Pesan SUKSES|Patch Aplikasi eSPT 2126 BERHASIL"}, Answering(AddressOf form.btnPatch.PerformClick))
        Dim shipped = File.ReadAllBytes(Path.Combine(exeDir, "files", "valvilio.exe"))
        Assert.Equal(shipped, File.ReadAllBytes(Path.Combine(install, "valvilio.exe")))
        Assert.Equal("help", File.ReadAllText(Path.Combine(install, "Help e-SPT Masa 21-26 2014.chm")))
        form.Close()
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHome
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHome))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PilihDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompactDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihSpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuatSPTBaruToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarSPTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuktiPotongToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TidakFinalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.A2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPTIndukToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SatuMasaPajakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SatuTahunPajakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DaftarBiayaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SPTIndukToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSPPbkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihCsv = New System.Windows.Forms.ToolStripMenuItem()
        Me.EksporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEksporRef = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuEksporBp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImporToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuImporRef = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenerimaPenghasilanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegawaiA1ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegawaiA2ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuImporBp = New System.Windows.Forms.ToolStripMenuItem()
        Me.TidakFinalToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinalToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A1ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.A2ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PemotonganPajakBulananToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PelaporanSPTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihCetak = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuktiPotongToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihRef = New System.Windows.Forms.ToolStripMenuItem()
        Me.BuktiPotongToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LawanTransaksiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegawaiA1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PegawaiA2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PenomoranBPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodeNegaraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodeBagianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodeObjekPajakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KodeSSPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JabatanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GolonganPangkatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TarifToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PTKPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pasal17ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pasal21FinalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesangonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PNSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImbalanPNSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BiayaJabatanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpahHarianToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UbahUsernameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UbahPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pilihProfil = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusHome = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusNPWP = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusNama = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statusMasa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.statusHome.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DatabaseToolStripMenuItem, Me.pilihSpt, Me.pilihForm, Me.pilihCsv, Me.pilihCetak, Me.pilihRef, Me.pilihProfil, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(794, 29)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'DatabaseToolStripMenuItem
        '
        Me.DatabaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PilihDatabaseToolStripMenuItem, Me.CompactDatabaseToolStripMenuItem})
        Me.DatabaseToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DatabaseToolStripMenuItem.Name = "DatabaseToolStripMenuItem"
        Me.DatabaseToolStripMenuItem.Size = New System.Drawing.Size(89, 25)
        Me.DatabaseToolStripMenuItem.Text = "Database"
        '
        'PilihDatabaseToolStripMenuItem
        '
        Me.PilihDatabaseToolStripMenuItem.Name = "PilihDatabaseToolStripMenuItem"
        Me.PilihDatabaseToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.PilihDatabaseToolStripMenuItem.Text = "Pilih Database"
        '
        'CompactDatabaseToolStripMenuItem
        '
        Me.CompactDatabaseToolStripMenuItem.Name = "CompactDatabaseToolStripMenuItem"
        Me.CompactDatabaseToolStripMenuItem.Size = New System.Drawing.Size(217, 26)
        Me.CompactDatabaseToolStripMenuItem.Text = "Compact Database"
        '
        'pilihSpt
        '
        Me.pilihSpt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuatSPTBaruToolStripMenuItem, Me.DaftarSPTToolStripMenuItem})
        Me.pilihSpt.Enabled = False
        Me.pilihSpt.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihSpt.Name = "pilihSpt"
        Me.pilihSpt.Size = New System.Drawing.Size(83, 25)
        Me.pilihSpt.Text = "Pilih SPT"
        '
        'BuatSPTBaruToolStripMenuItem
        '
        Me.BuatSPTBaruToolStripMenuItem.Name = "BuatSPTBaruToolStripMenuItem"
        Me.BuatSPTBaruToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.BuatSPTBaruToolStripMenuItem.Text = "Buat SPT Baru"
        '
        'DaftarSPTToolStripMenuItem
        '
        Me.DaftarSPTToolStripMenuItem.Name = "DaftarSPTToolStripMenuItem"
        Me.DaftarSPTToolStripMenuItem.Size = New System.Drawing.Size(181, 26)
        Me.DaftarSPTToolStripMenuItem.Text = "Buka SPT"
        '
        'pilihForm
        '
        Me.pilihForm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuktiPotongToolStripMenuItem, Me.SPTIndukToolStripMenuItem, Me.DaftarBiayaToolStripMenuItem, Me.SPTIndukToolStripMenuItem1, Me.SSPPbkToolStripMenuItem})
        Me.pilihForm.Enabled = False
        Me.pilihForm.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihForm.Name = "pilihForm"
        Me.pilihForm.Size = New System.Drawing.Size(69, 25)
        Me.pilihForm.Text = "Isi SPT"
        '
        'BuktiPotongToolStripMenuItem
        '
        Me.BuktiPotongToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TidakFinalToolStripMenuItem, Me.FinalToolStripMenuItem, Me.A1ToolStripMenuItem, Me.A2ToolStripMenuItem})
        Me.BuktiPotongToolStripMenuItem.Name = "BuktiPotongToolStripMenuItem"
        Me.BuktiPotongToolStripMenuItem.Size = New System.Drawing.Size(318, 26)
        Me.BuktiPotongToolStripMenuItem.Text = "Daftar Bukti Potong"
        '
        'TidakFinalToolStripMenuItem
        '
        Me.TidakFinalToolStripMenuItem.Name = "TidakFinalToolStripMenuItem"
        Me.TidakFinalToolStripMenuItem.Size = New System.Drawing.Size(220, 26)
        Me.TidakFinalToolStripMenuItem.Text = "Tidak Final  (1721-II)"
        '
        'FinalToolStripMenuItem
        '
        Me.FinalToolStripMenuItem.Name = "FinalToolStripMenuItem"
        Me.FinalToolStripMenuItem.Size = New System.Drawing.Size(220, 26)
        Me.FinalToolStripMenuItem.Text = "Final (1721-III)"
        '
        'A1ToolStripMenuItem
        '
        Me.A1ToolStripMenuItem.Name = "A1ToolStripMenuItem"
        Me.A1ToolStripMenuItem.Size = New System.Drawing.Size(220, 26)
        Me.A1ToolStripMenuItem.Text = "A1"
        '
        'A2ToolStripMenuItem
        '
        Me.A2ToolStripMenuItem.Name = "A2ToolStripMenuItem"
        Me.A2ToolStripMenuItem.Size = New System.Drawing.Size(220, 26)
        Me.A2ToolStripMenuItem.Text = "A2"
        '
        'SPTIndukToolStripMenuItem
        '
        Me.SPTIndukToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SatuMasaPajakToolStripMenuItem, Me.SatuTahunPajakToolStripMenuItem})
        Me.SPTIndukToolStripMenuItem.Name = "SPTIndukToolStripMenuItem"
        Me.SPTIndukToolStripMenuItem.Size = New System.Drawing.Size(318, 26)
        Me.SPTIndukToolStripMenuItem.Text = "Daftar Pemotongan Pajak (1721-I)"
        '
        'SatuMasaPajakToolStripMenuItem
        '
        Me.SatuMasaPajakToolStripMenuItem.Name = "SatuMasaPajakToolStripMenuItem"
        Me.SatuMasaPajakToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.SatuMasaPajakToolStripMenuItem.Text = "Satu Masa Pajak"
        '
        'SatuTahunPajakToolStripMenuItem
        '
        Me.SatuTahunPajakToolStripMenuItem.Name = "SatuTahunPajakToolStripMenuItem"
        Me.SatuTahunPajakToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.SatuTahunPajakToolStripMenuItem.Text = "Satu Tahun Pajak"
        '
        'DaftarBiayaToolStripMenuItem
        '
        Me.DaftarBiayaToolStripMenuItem.Name = "DaftarBiayaToolStripMenuItem"
        Me.DaftarBiayaToolStripMenuItem.Size = New System.Drawing.Size(318, 26)
        Me.DaftarBiayaToolStripMenuItem.Text = "Daftar Biaya  (1721-V)"
        '
        'SPTIndukToolStripMenuItem1
        '
        Me.SPTIndukToolStripMenuItem1.Name = "SPTIndukToolStripMenuItem1"
        Me.SPTIndukToolStripMenuItem1.Size = New System.Drawing.Size(318, 26)
        Me.SPTIndukToolStripMenuItem1.Text = "SPT Induk  (1721)"
        '
        'SSPPbkToolStripMenuItem
        '
        Me.SSPPbkToolStripMenuItem.Name = "SSPPbkToolStripMenuItem"
        Me.SSPPbkToolStripMenuItem.Size = New System.Drawing.Size(318, 26)
        Me.SSPPbkToolStripMenuItem.Text = "Daftar SSP/Pbk  (1721-IV)"
        '
        'pilihCsv
        '
        Me.pilihCsv.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EksporToolStripMenuItem, Me.ImporToolStripMenuItem, Me.PelaporanSPTToolStripMenuItem})
        Me.pilihCsv.Enabled = False
        Me.pilihCsv.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihCsv.Name = "pilihCsv"
        Me.pilihCsv.Size = New System.Drawing.Size(51, 25)
        Me.pilihCsv.Text = "CSV"
        '
        'EksporToolStripMenuItem
        '
        Me.EksporToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuEksporRef, Me.menuEksporBp})
        Me.EksporToolStripMenuItem.Name = "EksporToolStripMenuItem"
        Me.EksporToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.EksporToolStripMenuItem.Text = "Ekspor"
        '
        'menuEksporRef
        '
        Me.menuEksporRef.Name = "menuEksporRef"
        Me.menuEksporRef.Size = New System.Drawing.Size(236, 26)
        Me.menuEksporRef.Text = "Referensi"
        '
        'menuEksporBp
        '
        Me.menuEksporBp.Name = "menuEksporBp"
        Me.menuEksporBp.Size = New System.Drawing.Size(236, 26)
        Me.menuEksporBp.Text = "Bukti Potong dan SSP"
        Me.menuEksporBp.Visible = False
        '
        'ImporToolStripMenuItem
        '
        Me.ImporToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuImporRef, Me.menuImporBp, Me.SSPToolStripMenuItem})
        Me.ImporToolStripMenuItem.Name = "ImporToolStripMenuItem"
        Me.ImporToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.ImporToolStripMenuItem.Text = "Impor"
        '
        'menuImporRef
        '
        Me.menuImporRef.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PenerimaPenghasilanToolStripMenuItem, Me.PegawaiA1ToolStripMenuItem1, Me.PegawaiA2ToolStripMenuItem1})
        Me.menuImporRef.Name = "menuImporRef"
        Me.menuImporRef.Size = New System.Drawing.Size(174, 26)
        Me.menuImporRef.Text = "Referensi"
        '
        'PenerimaPenghasilanToolStripMenuItem
        '
        Me.PenerimaPenghasilanToolStripMenuItem.Name = "PenerimaPenghasilanToolStripMenuItem"
        Me.PenerimaPenghasilanToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.PenerimaPenghasilanToolStripMenuItem.Text = "Penerima Penghasilan"
        '
        'PegawaiA1ToolStripMenuItem1
        '
        Me.PegawaiA1ToolStripMenuItem1.Name = "PegawaiA1ToolStripMenuItem1"
        Me.PegawaiA1ToolStripMenuItem1.Size = New System.Drawing.Size(236, 26)
        Me.PegawaiA1ToolStripMenuItem1.Text = "Pegawai A1"
        '
        'PegawaiA2ToolStripMenuItem1
        '
        Me.PegawaiA2ToolStripMenuItem1.Name = "PegawaiA2ToolStripMenuItem1"
        Me.PegawaiA2ToolStripMenuItem1.Size = New System.Drawing.Size(236, 26)
        Me.PegawaiA2ToolStripMenuItem1.Text = "Pegawai A2"
        '
        'menuImporBp
        '
        Me.menuImporBp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TidakFinalToolStripMenuItem2, Me.FinalToolStripMenuItem2, Me.A1ToolStripMenuItem2, Me.A2ToolStripMenuItem2, Me.PemotonganPajakBulananToolStripMenuItem1})
        Me.menuImporBp.Name = "menuImporBp"
        Me.menuImporBp.Size = New System.Drawing.Size(174, 26)
        Me.menuImporBp.Text = "Bukti Potong"
        Me.menuImporBp.Visible = False
        '
        'TidakFinalToolStripMenuItem2
        '
        Me.TidakFinalToolStripMenuItem2.Name = "TidakFinalToolStripMenuItem2"
        Me.TidakFinalToolStripMenuItem2.Size = New System.Drawing.Size(275, 26)
        Me.TidakFinalToolStripMenuItem2.Text = "Tidak Final"
        '
        'FinalToolStripMenuItem2
        '
        Me.FinalToolStripMenuItem2.Name = "FinalToolStripMenuItem2"
        Me.FinalToolStripMenuItem2.Size = New System.Drawing.Size(275, 26)
        Me.FinalToolStripMenuItem2.Text = "Final"
        '
        'A1ToolStripMenuItem2
        '
        Me.A1ToolStripMenuItem2.Name = "A1ToolStripMenuItem2"
        Me.A1ToolStripMenuItem2.Size = New System.Drawing.Size(275, 26)
        Me.A1ToolStripMenuItem2.Text = "A1"
        '
        'A2ToolStripMenuItem2
        '
        Me.A2ToolStripMenuItem2.Name = "A2ToolStripMenuItem2"
        Me.A2ToolStripMenuItem2.Size = New System.Drawing.Size(275, 26)
        Me.A2ToolStripMenuItem2.Text = "A2"
        '
        'PemotonganPajakBulananToolStripMenuItem1
        '
        Me.PemotonganPajakBulananToolStripMenuItem1.Name = "PemotonganPajakBulananToolStripMenuItem1"
        Me.PemotonganPajakBulananToolStripMenuItem1.Size = New System.Drawing.Size(275, 26)
        Me.PemotonganPajakBulananToolStripMenuItem1.Text = "Pemotongan Pajak Bulanan"
        '
        'SSPToolStripMenuItem
        '
        Me.SSPToolStripMenuItem.Name = "SSPToolStripMenuItem"
        Me.SSPToolStripMenuItem.Size = New System.Drawing.Size(174, 26)
        Me.SSPToolStripMenuItem.Text = "SSP"
        '
        'PelaporanSPTToolStripMenuItem
        '
        Me.PelaporanSPTToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PelaporanSPTToolStripMenuItem.Name = "PelaporanSPTToolStripMenuItem"
        Me.PelaporanSPTToolStripMenuItem.Size = New System.Drawing.Size(190, 26)
        Me.PelaporanSPTToolStripMenuItem.Text = "Pelaporan SPT"
        '
        'pilihCetak
        '
        Me.pilihCetak.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.BuktiPotongToolStripMenuItem2})
        Me.pilihCetak.Enabled = False
        Me.pilihCetak.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihCetak.Name = "pilihCetak"
        Me.pilihCetak.Size = New System.Drawing.Size(63, 25)
        Me.pilihCetak.Text = "Cetak"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 26)
        Me.ToolStripMenuItem1.Text = "Formulir SPT"
        '
        'BuktiPotongToolStripMenuItem2
        '
        Me.BuktiPotongToolStripMenuItem2.Name = "BuktiPotongToolStripMenuItem2"
        Me.BuktiPotongToolStripMenuItem2.Size = New System.Drawing.Size(174, 26)
        Me.BuktiPotongToolStripMenuItem2.Text = "Bukti Potong"
        '
        'pilihRef
        '
        Me.pilihRef.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuktiPotongToolStripMenuItem1, Me.KodeToolStripMenuItem, Me.TarifToolStripMenuItem, Me.UbahUsernameToolStripMenuItem, Me.UbahPasswordToolStripMenuItem})
        Me.pilihRef.Enabled = False
        Me.pilihRef.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihRef.Name = "pilihRef"
        Me.pilihRef.Size = New System.Drawing.Size(91, 25)
        Me.pilihRef.Text = "Referensi"
        '
        'BuktiPotongToolStripMenuItem1
        '
        Me.BuktiPotongToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LawanTransaksiToolStripMenuItem, Me.PegawaiA1ToolStripMenuItem, Me.PegawaiA2ToolStripMenuItem, Me.PenomoranBPToolStripMenuItem})
        Me.BuktiPotongToolStripMenuItem1.Name = "BuktiPotongToolStripMenuItem1"
        Me.BuktiPotongToolStripMenuItem1.Size = New System.Drawing.Size(195, 26)
        Me.BuktiPotongToolStripMenuItem1.Text = "Bukti Potong"
        '
        'LawanTransaksiToolStripMenuItem
        '
        Me.LawanTransaksiToolStripMenuItem.Name = "LawanTransaksiToolStripMenuItem"
        Me.LawanTransaksiToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.LawanTransaksiToolStripMenuItem.Text = "Penerima Penghasilan"
        '
        'PegawaiA1ToolStripMenuItem
        '
        Me.PegawaiA1ToolStripMenuItem.Name = "PegawaiA1ToolStripMenuItem"
        Me.PegawaiA1ToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.PegawaiA1ToolStripMenuItem.Text = "Pegawai A1"
        '
        'PegawaiA2ToolStripMenuItem
        '
        Me.PegawaiA2ToolStripMenuItem.Name = "PegawaiA2ToolStripMenuItem"
        Me.PegawaiA2ToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.PegawaiA2ToolStripMenuItem.Text = "Pegawai A2"
        '
        'PenomoranBPToolStripMenuItem
        '
        Me.PenomoranBPToolStripMenuItem.Name = "PenomoranBPToolStripMenuItem"
        Me.PenomoranBPToolStripMenuItem.Size = New System.Drawing.Size(236, 26)
        Me.PenomoranBPToolStripMenuItem.Text = "Penomoran BP"
        '
        'KodeToolStripMenuItem
        '
        Me.KodeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KodeNegaraToolStripMenuItem, Me.KodeBagianToolStripMenuItem, Me.KodeObjekPajakToolStripMenuItem, Me.KodeSSPToolStripMenuItem, Me.JabatanToolStripMenuItem, Me.GolonganPangkatToolStripMenuItem})
        Me.KodeToolStripMenuItem.Name = "KodeToolStripMenuItem"
        Me.KodeToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.KodeToolStripMenuItem.Text = "Kode"
        '
        'KodeNegaraToolStripMenuItem
        '
        Me.KodeNegaraToolStripMenuItem.Name = "KodeNegaraToolStripMenuItem"
        Me.KodeNegaraToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.KodeNegaraToolStripMenuItem.Text = "Kode Negara"
        '
        'KodeBagianToolStripMenuItem
        '
        Me.KodeBagianToolStripMenuItem.Name = "KodeBagianToolStripMenuItem"
        Me.KodeBagianToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.KodeBagianToolStripMenuItem.Text = "Kode KPP"
        '
        'KodeObjekPajakToolStripMenuItem
        '
        Me.KodeObjekPajakToolStripMenuItem.Name = "KodeObjekPajakToolStripMenuItem"
        Me.KodeObjekPajakToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.KodeObjekPajakToolStripMenuItem.Text = "Kode Objek Pajak"
        '
        'KodeSSPToolStripMenuItem
        '
        Me.KodeSSPToolStripMenuItem.Name = "KodeSSPToolStripMenuItem"
        Me.KodeSSPToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.KodeSSPToolStripMenuItem.Text = "Kode SSP"
        '
        'JabatanToolStripMenuItem
        '
        Me.JabatanToolStripMenuItem.Name = "JabatanToolStripMenuItem"
        Me.JabatanToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.JabatanToolStripMenuItem.Text = "Jabatan"
        '
        'GolonganPangkatToolStripMenuItem
        '
        Me.GolonganPangkatToolStripMenuItem.Name = "GolonganPangkatToolStripMenuItem"
        Me.GolonganPangkatToolStripMenuItem.Size = New System.Drawing.Size(216, 26)
        Me.GolonganPangkatToolStripMenuItem.Text = "Golongan/Pangkat"
        '
        'TarifToolStripMenuItem
        '
        Me.TarifToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PTKPToolStripMenuItem, Me.Pasal17ToolStripMenuItem, Me.Pasal21FinalToolStripMenuItem, Me.BiayaJabatanToolStripMenuItem, Me.UpahHarianToolStripMenuItem})
        Me.TarifToolStripMenuItem.Name = "TarifToolStripMenuItem"
        Me.TarifToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.TarifToolStripMenuItem.Text = "Tarif"
        '
        'PTKPToolStripMenuItem
        '
        Me.PTKPToolStripMenuItem.Name = "PTKPToolStripMenuItem"
        Me.PTKPToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.PTKPToolStripMenuItem.Text = "PTKP"
        '
        'Pasal17ToolStripMenuItem
        '
        Me.Pasal17ToolStripMenuItem.Name = "Pasal17ToolStripMenuItem"
        Me.Pasal17ToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.Pasal17ToolStripMenuItem.Text = "Pasal 17 Berlapis"
        '
        'Pasal21FinalToolStripMenuItem
        '
        Me.Pasal21FinalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PesangonToolStripMenuItem, Me.PNSToolStripMenuItem, Me.ImbalanPNSToolStripMenuItem})
        Me.Pasal21FinalToolStripMenuItem.Name = "Pasal21FinalToolStripMenuItem"
        Me.Pasal21FinalToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.Pasal21FinalToolStripMenuItem.Text = "Pasal 21 Final"
        '
        'PesangonToolStripMenuItem
        '
        Me.PesangonToolStripMenuItem.Name = "PesangonToolStripMenuItem"
        Me.PesangonToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.PesangonToolStripMenuItem.Text = "Pesangon"
        '
        'PNSToolStripMenuItem
        '
        Me.PNSToolStripMenuItem.Name = "PNSToolStripMenuItem"
        Me.PNSToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.PNSToolStripMenuItem.Text = "Manfaat Pensiun"
        '
        'ImbalanPNSToolStripMenuItem
        '
        Me.ImbalanPNSToolStripMenuItem.Name = "ImbalanPNSToolStripMenuItem"
        Me.ImbalanPNSToolStripMenuItem.Size = New System.Drawing.Size(199, 26)
        Me.ImbalanPNSToolStripMenuItem.Text = "Imbalan PNS"
        '
        'BiayaJabatanToolStripMenuItem
        '
        Me.BiayaJabatanToolStripMenuItem.Name = "BiayaJabatanToolStripMenuItem"
        Me.BiayaJabatanToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.BiayaJabatanToolStripMenuItem.Text = "Biaya Jabatan"
        '
        'UpahHarianToolStripMenuItem
        '
        Me.UpahHarianToolStripMenuItem.Name = "UpahHarianToolStripMenuItem"
        Me.UpahHarianToolStripMenuItem.Size = New System.Drawing.Size(197, 26)
        Me.UpahHarianToolStripMenuItem.Text = "Upah Harian"
        '
        'UbahUsernameToolStripMenuItem
        '
        Me.UbahUsernameToolStripMenuItem.Name = "UbahUsernameToolStripMenuItem"
        Me.UbahUsernameToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.UbahUsernameToolStripMenuItem.Text = "Ubah Username"
        '
        'UbahPasswordToolStripMenuItem
        '
        Me.UbahPasswordToolStripMenuItem.Name = "UbahPasswordToolStripMenuItem"
        Me.UbahPasswordToolStripMenuItem.Size = New System.Drawing.Size(195, 26)
        Me.UbahPasswordToolStripMenuItem.Text = "Ubah Password"
        '
        'pilihProfil
        '
        Me.pilihProfil.Enabled = False
        Me.pilihProfil.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pilihProfil.Name = "pilihProfil"
        Me.pilihProfil.Size = New System.Drawing.Size(61, 25)
        Me.pilihProfil.Text = "Profil"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManualToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(57, 25)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ManualToolStripMenuItem
        '
        Me.ManualToolStripMenuItem.Name = "ManualToolStripMenuItem"
        Me.ManualToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.ManualToolStripMenuItem.Text = "Manual"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(133, 26)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'statusHome
        '
        Me.statusHome.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.statusNPWP, Me.ToolStripStatusLabel3, Me.statusNama, Me.ToolStripStatusLabel5, Me.statusMasa})
        Me.statusHome.Location = New System.Drawing.Point(0, 550)
        Me.statusHome.Name = "statusHome"
        Me.statusHome.Size = New System.Drawing.Size(794, 22)
        Me.statusHome.TabIndex = 9
        Me.statusHome.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'statusNPWP
        '
        Me.statusNPWP.Name = "statusNPWP"
        Me.statusNPWP.Size = New System.Drawing.Size(102, 17)
        Me.statusNPWP.Text = "NPWP: <kosong>"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel3.Text = "       "
        '
        'statusNama
        '
        Me.statusNama.Name = "statusNama"
        Me.statusNama.Size = New System.Drawing.Size(100, 17)
        Me.statusNama.Text = "Nama: <kosong>"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel5.Text = "       "
        '
        'statusMasa
        '
        Me.statusMasa.Name = "statusMasa"
        Me.statusMasa.Size = New System.Drawing.Size(236, 17)
        Me.statusMasa.Text = "Masa Pajak yang sedang dibuka: <kosong>"
        '
        'frmHome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = Global.valvilio.My.Resources.Resources.versi_2_2
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(794, 572)
        Me.Controls.Add(Me.statusHome)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmHome"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.statusHome.ResumeLayout(False)
        Me.statusHome.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents pilihSpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pilihProfil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pilihForm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pilihRef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pilihCsv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuktiPotongToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TidakFinalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EksporToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImporToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelaporanSPTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SSPPbkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarBiayaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPTIndukToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statusHome As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusNPWP As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusNama As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statusMasa As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BuktiPotongToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TarifToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UbahPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PTKPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pasal17ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BiayaJabatanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpahHarianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodeNegaraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodeBagianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodeObjekPajakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KodeSSPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LawanTransaksiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegawaiA1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegawaiA2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenomoranBPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuatSPTBaruToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DaftarSPTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SPTIndukToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SatuMasaPajakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SatuTahunPajakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEksporRef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuEksporBp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuImporRef As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuImporBp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TidakFinalToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinalToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A1ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents A2ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PemotonganPajakBulananToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PenerimaPenghasilanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegawaiA1ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PegawaiA2ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JabatanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GolonganPangkatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pasal21FinalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PilihDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompactDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UbahUsernameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesangonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PNSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImbalanPNSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pilihCetak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuktiPotongToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SSPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

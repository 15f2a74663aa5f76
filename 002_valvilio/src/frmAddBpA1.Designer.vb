<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBpA1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddBpA1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMasaPajak = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblNpwp = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtNomorBp = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbMasa1 = New System.Windows.Forms.ComboBox
        Me.cmbMasa2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNpwp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtNik = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtNama = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAlamat = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.rbM = New System.Windows.Forms.RadioButton
        Me.rbF = New System.Windows.Forms.RadioButton
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmbStatus = New System.Windows.Forms.ComboBox
        Me.cmbTanggungan = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtJabatan = New System.Windows.Forms.TextBox
        Me.chkWpln = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtKodeNegara = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbKodePajak = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmbSetahun = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNpwpPot = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtNamaPot = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmbTgl = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtJml1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtJml2 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtJml3 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtJml4 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtJml5 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtJml6 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtJml7 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtJml8 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtJml9 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtJml10 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtJml11 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtJml12 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtJml13 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtJml14 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtJml15 = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtJml16 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtJml17 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtJml18 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtJml19 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtJml20 = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Masa Pajak :"
        '
        'lblMasaPajak
        '
        Me.lblMasaPajak.AutoSize = True
        Me.lblMasaPajak.Location = New System.Drawing.Point(100, 9)
        Me.lblMasaPajak.Name = "lblMasaPajak"
        Me.lblMasaPajak.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "NPWP :"
        '
        'lblNpwp
        '
        Me.lblNpwp.AutoSize = True
        Me.lblNpwp.Location = New System.Drawing.Point(100, 30)
        Me.lblNpwp.Name = "lblNpwp"
        Me.lblNpwp.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nomor Bukti Potong :"
        '
        'txtNomorBp
        '
        Me.txtNomorBp.ReadOnly = True
        Me.txtNomorBp.Location = New System.Drawing.Point(150, 60)
        Me.txtNomorBp.Name = "txtNomorBp"
        Me.txtNomorBp.Size = New System.Drawing.Size(200, 20)
        Me.txtNomorBp.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Masa Perolehan :"
        '
        'cmbMasa1
        '
        Me.cmbMasa1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasa1.Location = New System.Drawing.Point(150, 86)
        Me.cmbMasa1.Name = "cmbMasa1"
        Me.cmbMasa1.Size = New System.Drawing.Size(50, 21)
        Me.cmbMasa1.TabIndex = 1
        '
        'cmbMasa2
        '
        Me.cmbMasa2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasa2.Location = New System.Drawing.Point(230, 86)
        Me.cmbMasa2.Name = "cmbMasa2"
        Me.cmbMasa2.Size = New System.Drawing.Size(50, 21)
        Me.cmbMasa2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "NPWP :"
        '
        'txtNpwp
        '
        Me.txtNpwp.MaxLength = 15
        Me.txtNpwp.Location = New System.Drawing.Point(150, 112)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(200, 20)
        Me.txtNpwp.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "NIK :"
        '
        'txtNik
        '
        Me.txtNik.Location = New System.Drawing.Point(150, 138)
        Me.txtNik.Name = "txtNik"
        Me.txtNik.Size = New System.Drawing.Size(200, 20)
        Me.txtNik.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Nama :"
        '
        'txtNama
        '
        Me.txtNama.Location = New System.Drawing.Point(150, 164)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(200, 20)
        Me.txtNama.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 193)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Alamat :"
        '
        'txtAlamat
        '
        Me.txtAlamat.Location = New System.Drawing.Point(150, 190)
        Me.txtAlamat.Name = "txtAlamat"
        Me.txtAlamat.Size = New System.Drawing.Size(200, 20)
        Me.txtAlamat.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 219)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Jenis Kelamin :"
        '
        'rbM
        '
        Me.rbM.AutoSize = True
        Me.rbM.Location = New System.Drawing.Point(150, 216)
        Me.rbM.Name = "rbM"
        Me.rbM.TabIndex = 7
        Me.rbM.Text = "Laki-laki"
        '
        'rbF
        '
        Me.rbF.AutoSize = True
        Me.rbF.Location = New System.Drawing.Point(240, 216)
        Me.rbF.Name = "rbF"
        Me.rbF.TabIndex = 8
        Me.rbF.Text = "Perempuan"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 245)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Status PTKP :"
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.Location = New System.Drawing.Point(150, 242)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(50, 21)
        Me.cmbStatus.TabIndex = 9
        Me.cmbStatus.Items.AddRange(New Object() {"TK", "K", "HB"})
        '
        'cmbTanggungan
        '
        Me.cmbTanggungan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTanggungan.Location = New System.Drawing.Point(230, 242)
        Me.cmbTanggungan.Name = "cmbTanggungan"
        Me.cmbTanggungan.Size = New System.Drawing.Size(50, 21)
        Me.cmbTanggungan.TabIndex = 10
        Me.cmbTanggungan.Items.AddRange(New Object() {"0", "1", "2", "3"})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 271)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Jabatan :"
        '
        'txtJabatan
        '
        Me.txtJabatan.Location = New System.Drawing.Point(150, 268)
        Me.txtJabatan.Name = "txtJabatan"
        Me.txtJabatan.Size = New System.Drawing.Size(200, 20)
        Me.txtJabatan.TabIndex = 11
        '
        'chkWpln
        '
        Me.chkWpln.AutoSize = True
        Me.chkWpln.Location = New System.Drawing.Point(150, 294)
        Me.chkWpln.Name = "chkWpln"
        Me.chkWpln.TabIndex = 12
        Me.chkWpln.Text = "WP Luar Negeri"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Kode Negara :"
        '
        'txtKodeNegara
        '
        Me.txtKodeNegara.MaxLength = 3
        Me.txtKodeNegara.Location = New System.Drawing.Point(150, 320)
        Me.txtKodeNegara.Name = "txtKodeNegara"
        Me.txtKodeNegara.Size = New System.Drawing.Size(50, 20)
        Me.txtKodeNegara.TabIndex = 13
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 349)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Kode Objek Pajak :"
        '
        'cmbKodePajak
        '
        Me.cmbKodePajak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKodePajak.Location = New System.Drawing.Point(150, 346)
        Me.cmbKodePajak.Name = "cmbKodePajak"
        Me.cmbKodePajak.Size = New System.Drawing.Size(200, 21)
        Me.cmbKodePajak.TabIndex = 14
        Me.cmbKodePajak.Items.AddRange(New Object() {"21-100-01", "21-100-02"})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 375)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Keterangan :"
        '
        'cmbSetahun
        '
        Me.cmbSetahun.Enabled = False
        Me.cmbSetahun.Location = New System.Drawing.Point(150, 372)
        Me.cmbSetahun.Name = "cmbSetahun"
        Me.cmbSetahun.Size = New System.Drawing.Size(200, 21)
        Me.cmbSetahun.TabIndex = 15
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 401)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "NPWP Pemotong :"
        '
        'txtNpwpPot
        '
        Me.txtNpwpPot.MaxLength = 15
        Me.txtNpwpPot.Location = New System.Drawing.Point(150, 398)
        Me.txtNpwpPot.Name = "txtNpwpPot"
        Me.txtNpwpPot.Size = New System.Drawing.Size(200, 20)
        Me.txtNpwpPot.TabIndex = 16
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 427)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Nama Pemotong :"
        '
        'txtNamaPot
        '
        Me.txtNamaPot.Location = New System.Drawing.Point(150, 424)
        Me.txtNamaPot.Name = "txtNamaPot"
        Me.txtNamaPot.Size = New System.Drawing.Size(200, 20)
        Me.txtNamaPot.TabIndex = 17
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 453)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Tanggal :"
        '
        'cmbTgl
        '
        Me.cmbTgl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTgl.Location = New System.Drawing.Point(150, 450)
        Me.cmbTgl.Name = "cmbTgl"
        Me.cmbTgl.Size = New System.Drawing.Size(50, 21)
        Me.cmbTgl.TabIndex = 18
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(400, 63)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "1. Gaji/Pensiun atau THT/JHT"
        '
        'txtJml1
        '
        Me.txtJml1.Location = New System.Drawing.Point(700, 60)
        Me.txtJml1.Name = "txtJml1"
        Me.txtJml1.Size = New System.Drawing.Size(120, 20)
        Me.txtJml1.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(400, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "2. Tunjangan PPh"
        '
        'txtJml2
        '
        Me.txtJml2.Location = New System.Drawing.Point(700, 84)
        Me.txtJml2.Name = "txtJml2"
        Me.txtJml2.Size = New System.Drawing.Size(120, 20)
        Me.txtJml2.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(400, 111)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "3. Tunjangan Lainnya, Uang Lembur"
        '
        'txtJml3
        '
        Me.txtJml3.Location = New System.Drawing.Point(700, 108)
        Me.txtJml3.Name = "txtJml3"
        Me.txtJml3.Size = New System.Drawing.Size(120, 20)
        Me.txtJml3.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(400, 135)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "4. Honorarium dan Imbalan Lain"
        '
        'txtJml4
        '
        Me.txtJml4.Location = New System.Drawing.Point(700, 132)
        Me.txtJml4.Name = "txtJml4"
        Me.txtJml4.Size = New System.Drawing.Size(120, 20)
        Me.txtJml4.TabIndex = 22
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(400, 159)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "5. Premi Asuransi oleh Pemberi Kerja"
        '
        'txtJml5
        '
        Me.txtJml5.Location = New System.Drawing.Point(700, 156)
        Me.txtJml5.Name = "txtJml5"
        Me.txtJml5.Size = New System.Drawing.Size(120, 20)
        Me.txtJml5.TabIndex = 23
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(400, 183)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "6. Natura dan Kenikmatan Lainnya"
        '
        'txtJml6
        '
        Me.txtJml6.Location = New System.Drawing.Point(700, 180)
        Me.txtJml6.Name = "txtJml6"
        Me.txtJml6.Size = New System.Drawing.Size(120, 20)
        Me.txtJml6.TabIndex = 24
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(400, 207)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "7. Tantiem, Bonus, Gratifikasi, THR"
        '
        'txtJml7
        '
        Me.txtJml7.Location = New System.Drawing.Point(700, 204)
        Me.txtJml7.Name = "txtJml7"
        Me.txtJml7.Size = New System.Drawing.Size(120, 20)
        Me.txtJml7.TabIndex = 25
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(400, 231)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "8. Jumlah Penghasilan Bruto (1 s.d. 7)"
        '
        'txtJml8
        '
        Me.txtJml8.ReadOnly = True
        Me.txtJml8.Location = New System.Drawing.Point(700, 228)
        Me.txtJml8.Name = "txtJml8"
        Me.txtJml8.Size = New System.Drawing.Size(120, 20)
        Me.txtJml8.TabIndex = 26
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(400, 255)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "9. Biaya Jabatan/Biaya Pensiun"
        '
        'txtJml9
        '
        Me.txtJml9.ReadOnly = True
        Me.txtJml9.Location = New System.Drawing.Point(700, 252)
        Me.txtJml9.Name = "txtJml9"
        Me.txtJml9.Size = New System.Drawing.Size(120, 20)
        Me.txtJml9.TabIndex = 27
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(400, 279)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "10. Iuran Pensiun atau Iuran THT/JHT"
        '
        'txtJml10
        '
        Me.txtJml10.Location = New System.Drawing.Point(700, 276)
        Me.txtJml10.Name = "txtJml10"
        Me.txtJml10.Size = New System.Drawing.Size(120, 20)
        Me.txtJml10.TabIndex = 28
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(400, 303)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "11. Jumlah Pengurangan (9 + 10)"
        '
        'txtJml11
        '
        Me.txtJml11.ReadOnly = True
        Me.txtJml11.Location = New System.Drawing.Point(700, 300)
        Me.txtJml11.Name = "txtJml11"
        Me.txtJml11.Size = New System.Drawing.Size(120, 20)
        Me.txtJml11.TabIndex = 29
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(400, 327)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "12. Jumlah Penghasilan Neto (8 - 11)"
        '
        'txtJml12
        '
        Me.txtJml12.ReadOnly = True
        Me.txtJml12.Location = New System.Drawing.Point(700, 324)
        Me.txtJml12.Name = "txtJml12"
        Me.txtJml12.Size = New System.Drawing.Size(120, 20)
        Me.txtJml12.TabIndex = 30
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(400, 351)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "13. Penghasilan Neto Masa Sebelumnya"
        '
        'txtJml13
        '
        Me.txtJml13.Enabled = False
        Me.txtJml13.Location = New System.Drawing.Point(700, 348)
        Me.txtJml13.Name = "txtJml13"
        Me.txtJml13.Size = New System.Drawing.Size(120, 20)
        Me.txtJml13.TabIndex = 31
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(400, 375)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "14. Penghasilan Neto Setahun/Disetahunkan"
        '
        'txtJml14
        '
        Me.txtJml14.ReadOnly = True
        Me.txtJml14.Location = New System.Drawing.Point(700, 372)
        Me.txtJml14.Name = "txtJml14"
        Me.txtJml14.Size = New System.Drawing.Size(120, 20)
        Me.txtJml14.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(400, 399)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "15. PTKP"
        '
        'txtJml15
        '
        Me.txtJml15.ReadOnly = True
        Me.txtJml15.Location = New System.Drawing.Point(700, 396)
        Me.txtJml15.Name = "txtJml15"
        Me.txtJml15.Size = New System.Drawing.Size(120, 20)
        Me.txtJml15.TabIndex = 33
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(400, 423)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "16. PKP Setahun/Disetahunkan"
        '
        'txtJml16
        '
        Me.txtJml16.ReadOnly = True
        Me.txtJml16.Location = New System.Drawing.Point(700, 420)
        Me.txtJml16.Name = "txtJml16"
        Me.txtJml16.Size = New System.Drawing.Size(120, 20)
        Me.txtJml16.TabIndex = 34
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(400, 447)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "17. PPh Pasal 21 atas PKP"
        '
        'txtJml17
        '
        Me.txtJml17.ReadOnly = True
        Me.txtJml17.Location = New System.Drawing.Point(700, 444)
        Me.txtJml17.Name = "txtJml17"
        Me.txtJml17.Size = New System.Drawing.Size(120, 20)
        Me.txtJml17.TabIndex = 35
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(400, 471)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "18. PPh Pasal 21 Masa Sebelumnya"
        '
        'txtJml18
        '
        Me.txtJml18.Enabled = False
        Me.txtJml18.Location = New System.Drawing.Point(700, 468)
        Me.txtJml18.Name = "txtJml18"
        Me.txtJml18.Size = New System.Drawing.Size(120, 20)
        Me.txtJml18.TabIndex = 36
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(400, 495)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "19. PPh Pasal 21 Terutang"
        '
        'txtJml19
        '
        Me.txtJml19.ReadOnly = True
        Me.txtJml19.Location = New System.Drawing.Point(700, 492)
        Me.txtJml19.Name = "txtJml19"
        Me.txtJml19.Size = New System.Drawing.Size(120, 20)
        Me.txtJml19.TabIndex = 37
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(400, 519)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "20. PPh Pasal 21 Dipotong dan Dilunasi"
        '
        'txtJml20
        '
        Me.txtJml20.Location = New System.Drawing.Point(700, 516)
        Me.txtJml20.Name = "txtJml20"
        Me.txtJml20.Size = New System.Drawing.Size(120, 20)
        Me.txtJml20.TabIndex = 38
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(664, 550)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 39
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(745, 550)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 40
        Me.btnCancel.Text = "Batal"
        '
        'frmAddBpA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 590)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNomorBp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbMasa1)
        Me.Controls.Add(Me.cmbMasa2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtNpwp)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtNik)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNama)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtAlamat)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.rbM)
        Me.Controls.Add(Me.rbF)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmbStatus)
        Me.Controls.Add(Me.cmbTanggungan)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtJabatan)
        Me.Controls.Add(Me.chkWpln)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtKodeNegara)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbKodePajak)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbSetahun)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtNpwpPot)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtNamaPot)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.cmbTgl)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtJml1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtJml2)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtJml3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtJml4)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtJml5)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtJml6)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txtJml7)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtJml8)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtJml9)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtJml10)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.txtJml11)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.txtJml12)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtJml13)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtJml14)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtJml15)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtJml16)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtJml17)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtJml18)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtJml19)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.txtJml20)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAddBpA1"
        Me.Text = "Bukti Potong 1721-A1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNomorBp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbMasa1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMasa2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNpwp As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtNik As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtNama As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAlamat As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rbM As System.Windows.Forms.RadioButton
    Friend WithEvents rbF As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTanggungan As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtJabatan As System.Windows.Forms.TextBox
    Friend WithEvents chkWpln As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtKodeNegara As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbKodePajak As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbSetahun As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNpwpPot As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNamaPot As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbTgl As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtJml1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtJml2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtJml3 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtJml4 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtJml5 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtJml6 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtJml7 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtJml8 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtJml9 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtJml10 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtJml11 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtJml12 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtJml13 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtJml14 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txtJml15 As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtJml16 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtJml17 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtJml18 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtJml19 As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtJml20 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInduk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInduk))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMasaPajak = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblNpwp = New System.Windows.Forms.Label()
        Me.dgHitung = New System.Windows.Forms.DataGridView()
        Me.colBagian = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colKode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJumlah = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBruto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPph = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpB = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtB12 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.clbB13 = New System.Windows.Forms.CheckedListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtB13y = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtB13 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtB14 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtB15 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtB16 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtB17 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbB18m = New System.Windows.Forms.ComboBox()
        Me.txtB18y = New System.Windows.Forms.TextBox()
        Me.grpD = New System.Windows.Forms.GroupBox()
        Me.chkD1 = New System.Windows.Forms.CheckBox()
        Me.txtD1n = New System.Windows.Forms.TextBox()
        Me.LabelD1 = New System.Windows.Forms.Label()
        Me.chkD2 = New System.Windows.Forms.CheckBox()
        Me.txtD2n = New System.Windows.Forms.TextBox()
        Me.LabelD2 = New System.Windows.Forms.Label()
        Me.chkD3 = New System.Windows.Forms.CheckBox()
        Me.txtD3n = New System.Windows.Forms.TextBox()
        Me.LabelD3 = New System.Windows.Forms.Label()
        Me.chkD4 = New System.Windows.Forms.CheckBox()
        Me.txtD4n = New System.Windows.Forms.TextBox()
        Me.LabelD4 = New System.Windows.Forms.Label()
        Me.chkD5 = New System.Windows.Forms.CheckBox()
        Me.txtD5n = New System.Windows.Forms.TextBox()
        Me.LabelD5 = New System.Windows.Forms.Label()
        Me.chkD6 = New System.Windows.Forms.CheckBox()
        Me.chkD7 = New System.Windows.Forms.CheckBox()
        Me.txtD7n = New System.Windows.Forms.TextBox()
        Me.LabelD7 = New System.Windows.Forms.Label()
        Me.chkD8 = New System.Windows.Forms.CheckBox()
        Me.grpE = New System.Windows.Forms.GroupBox()
        Me.rbPemotong = New System.Windows.Forms.RadioButton()
        Me.rbKuasa = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtE2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtE3 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.dtE4 = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtE5 = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        CType(Me.dgHitung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpB.SuspendLayout()
        Me.grpD.SuspendLayout()
        Me.grpE.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Text = "Masa Pajak :"
        Me.Label1.Name = "Label1"
        '
        'lblMasaPajak
        '
        Me.lblMasaPajak.AutoSize = True
        Me.lblMasaPajak.Location = New System.Drawing.Point(100, 12)
        Me.lblMasaPajak.Text = "-"
        Me.lblMasaPajak.Name = "lblMasaPajak"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 32)
        Me.Label2.Text = "NPWP :"
        Me.Label2.Name = "Label2"
        '
        'lblNpwp
        '
        Me.lblNpwp.AutoSize = True
        Me.lblNpwp.Location = New System.Drawing.Point(100, 32)
        Me.lblNpwp.Text = "-"
        Me.lblNpwp.Name = "lblNpwp"
        '
        'dgHitung
        '
        Me.dgHitung.AllowUserToAddRows = False
        Me.dgHitung.AllowUserToDeleteRows = False
        Me.dgHitung.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colBagian, Me.colKode, Me.colJumlah, Me.colBruto, Me.colPph})
        Me.dgHitung.Location = New System.Drawing.Point(12, 60)
        Me.dgHitung.Name = "dgHitung"
        Me.dgHitung.ReadOnly = True
        Me.dgHitung.RowHeadersVisible = False
        Me.dgHitung.Size = New System.Drawing.Size(535, 500)
        Me.dgHitung.TabIndex = 1
        '
        'colBagian
        '
        Me.colBagian.HeaderText = "Bagian"
        Me.colBagian.Name = "colBagian"
        Me.colBagian.Width = 50
        '
        'colKode
        '
        Me.colKode.HeaderText = "Kode Pajak"
        Me.colKode.Name = "colKode"
        Me.colKode.Width = 90
        '
        'colJumlah
        '
        Me.colJumlah.HeaderText = "Jumlah Penerima"
        Me.colJumlah.Name = "colJumlah"
        Me.colJumlah.Width = 90
        '
        'colBruto
        '
        Me.colBruto.HeaderText = "Jumlah Bruto"
        Me.colBruto.Name = "colBruto"
        Me.colBruto.Width = 140
        '
        'colPph
        '
        Me.colPph.HeaderText = "Jumlah PPh"
        Me.colPph.Name = "colPph"
        Me.colPph.Width = 140
        '
        'grpB
        '
        Me.grpB.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label3, Me.txtB12, Me.Label4, Me.clbB13, Me.Label5, Me.txtB13y, Me.Label6, Me.txtB13, Me.Label7, Me.txtB14, Me.Label8, Me.txtB15, Me.Label9, Me.txtB16, Me.Label10, Me.txtB17, Me.Label11, Me.cmbB18m, Me.txtB18y})
        Me.grpB.Location = New System.Drawing.Point(560, 55)
        Me.grpB.Name = "grpB"
        Me.grpB.Size = New System.Drawing.Size(360, 300)
        Me.grpB.TabIndex = 2
        Me.grpB.Text = "Bagian B"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 24)
        Me.Label3.Text = "B12 :"
        Me.Label3.Name = "Label3"
        '
        'txtB12
        '
        Me.txtB12.Location = New System.Drawing.Point(130, 21)
        Me.txtB12.Size = New System.Drawing.Size(150, 20)
        Me.txtB12.TabIndex = 3
        Me.txtB12.Name = "txtB12"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 48)
        Me.Label4.Text = "B13 Masa :"
        Me.Label4.Name = "Label4"
        '
        'clbB13
        '
        Me.clbB13.CheckOnClick = True
        Me.clbB13.Items.AddRange(New Object() {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.clbB13.Location = New System.Drawing.Point(130, 46)
        Me.clbB13.Size = New System.Drawing.Size(150, 79)
        Me.clbB13.TabIndex = 4
        Me.clbB13.Name = "clbB13"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 134)
        Me.Label5.Text = "B13 Tahun :"
        Me.Label5.Name = "Label5"
        '
        'txtB13y
        '
        Me.txtB13y.Location = New System.Drawing.Point(130, 131)
        Me.txtB13y.Size = New System.Drawing.Size(60, 20)
        Me.txtB13y.TabIndex = 5
        Me.txtB13y.MaxLength = 4
        Me.txtB13y.Name = "txtB13y"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 158)
        Me.Label6.Text = "B13 :"
        Me.Label6.Name = "Label6"
        '
        'txtB13
        '
        Me.txtB13.Location = New System.Drawing.Point(130, 155)
        Me.txtB13.Size = New System.Drawing.Size(150, 20)
        Me.txtB13.TabIndex = 6
        Me.txtB13.Name = "txtB13"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 182)
        Me.Label7.Text = "B14 :"
        Me.Label7.Name = "Label7"
        '
        'txtB14
        '
        Me.txtB14.Location = New System.Drawing.Point(130, 179)
        Me.txtB14.Size = New System.Drawing.Size(150, 20)
        Me.txtB14.TabIndex = 7
        Me.txtB14.Name = "txtB14"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 206)
        Me.Label8.Text = "B15 :"
        Me.Label8.Name = "Label8"
        '
        'txtB15
        '
        Me.txtB15.Location = New System.Drawing.Point(130, 203)
        Me.txtB15.Size = New System.Drawing.Size(150, 20)
        Me.txtB15.TabIndex = 8
        Me.txtB15.ReadOnly = True
        Me.txtB15.Name = "txtB15"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 230)
        Me.Label9.Text = "B16 :"
        Me.Label9.Name = "Label9"
        '
        'txtB16
        '
        Me.txtB16.Location = New System.Drawing.Point(130, 227)
        Me.txtB16.Size = New System.Drawing.Size(150, 20)
        Me.txtB16.TabIndex = 9
        Me.txtB16.Name = "txtB16"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 254)
        Me.Label10.Text = "B17 :"
        Me.Label10.Name = "Label10"
        '
        'txtB17
        '
        Me.txtB17.Location = New System.Drawing.Point(130, 251)
        Me.txtB17.Size = New System.Drawing.Size(150, 20)
        Me.txtB17.TabIndex = 10
        Me.txtB17.Name = "txtB17"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 278)
        Me.Label11.Text = "B18 Masa/Tahun :"
        Me.Label11.Name = "Label11"
        '
        'cmbB18m
        '
        Me.cmbB18m.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbB18m.Items.AddRange(New Object() {"-", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12"})
        Me.cmbB18m.Location = New System.Drawing.Point(130, 275)
        Me.cmbB18m.Size = New System.Drawing.Size(50, 21)
        Me.cmbB18m.TabIndex = 11
        Me.cmbB18m.Name = "cmbB18m"
        '
        'txtB18y
        '
        Me.txtB18y.Location = New System.Drawing.Point(190, 275)
        Me.txtB18y.Size = New System.Drawing.Size(60, 20)
        Me.txtB18y.TabIndex = 12
        Me.txtB18y.MaxLength = 4
        Me.txtB18y.Name = "txtB18y"
        '
        'grpD
        '
        Me.grpD.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkD1, Me.txtD1n, Me.LabelD1, Me.chkD2, Me.txtD2n, Me.LabelD2, Me.chkD3, Me.txtD3n, Me.LabelD3, Me.chkD4, Me.txtD4n, Me.LabelD4, Me.chkD5, Me.txtD5n, Me.LabelD5, Me.chkD6, Me.chkD7, Me.txtD7n, Me.LabelD7, Me.chkD8})
        Me.grpD.Location = New System.Drawing.Point(560, 360)
        Me.grpD.Name = "grpD"
        Me.grpD.Size = New System.Drawing.Size(360, 200)
        Me.grpD.TabIndex = 13
        Me.grpD.Text = "Bagian D (Lampiran)"
        '
        'chkD1
        '
        Me.chkD1.AutoSize = True
        Me.chkD1.Location = New System.Drawing.Point(10, 20)
        Me.chkD1.Text = "D1"
        Me.chkD1.TabIndex = 14
        Me.chkD1.Name = "chkD1"
        '
        'txtD1n
        '
        Me.txtD1n.Location = New System.Drawing.Point(130, 18)
        Me.txtD1n.Size = New System.Drawing.Size(60, 20)
        Me.txtD1n.TabIndex = 15
        Me.txtD1n.Name = "txtD1n"
        '
        'LabelD1
        '
        Me.LabelD1.AutoSize = True
        Me.LabelD1.Location = New System.Drawing.Point(195, 20)
        Me.LabelD1.Text = "lembar"
        Me.LabelD1.Name = "LabelD1"
        '
        'chkD2
        '
        Me.chkD2.AutoSize = True
        Me.chkD2.Location = New System.Drawing.Point(10, 42)
        Me.chkD2.Text = "D2"
        Me.chkD2.TabIndex = 16
        Me.chkD2.Name = "chkD2"
        '
        'txtD2n
        '
        Me.txtD2n.Location = New System.Drawing.Point(130, 40)
        Me.txtD2n.Size = New System.Drawing.Size(60, 20)
        Me.txtD2n.TabIndex = 17
        Me.txtD2n.Name = "txtD2n"
        '
        'LabelD2
        '
        Me.LabelD2.AutoSize = True
        Me.LabelD2.Location = New System.Drawing.Point(195, 42)
        Me.LabelD2.Text = "lembar"
        Me.LabelD2.Name = "LabelD2"
        '
        'chkD3
        '
        Me.chkD3.AutoSize = True
        Me.chkD3.Location = New System.Drawing.Point(10, 64)
        Me.chkD3.Text = "D3"
        Me.chkD3.TabIndex = 18
        Me.chkD3.Name = "chkD3"
        '
        'txtD3n
        '
        Me.txtD3n.Location = New System.Drawing.Point(130, 62)
        Me.txtD3n.Size = New System.Drawing.Size(60, 20)
        Me.txtD3n.TabIndex = 19
        Me.txtD3n.Name = "txtD3n"
        '
        'LabelD3
        '
        Me.LabelD3.AutoSize = True
        Me.LabelD3.Location = New System.Drawing.Point(195, 64)
        Me.LabelD3.Text = "lembar"
        Me.LabelD3.Name = "LabelD3"
        '
        'chkD4
        '
        Me.chkD4.AutoSize = True
        Me.chkD4.Location = New System.Drawing.Point(10, 86)
        Me.chkD4.Text = "D4"
        Me.chkD4.TabIndex = 20
        Me.chkD4.Name = "chkD4"
        '
        'txtD4n
        '
        Me.txtD4n.Location = New System.Drawing.Point(130, 84)
        Me.txtD4n.Size = New System.Drawing.Size(60, 20)
        Me.txtD4n.TabIndex = 21
        Me.txtD4n.Name = "txtD4n"
        '
        'LabelD4
        '
        Me.LabelD4.AutoSize = True
        Me.LabelD4.Location = New System.Drawing.Point(195, 86)
        Me.LabelD4.Text = "lembar"
        Me.LabelD4.Name = "LabelD4"
        '
        'chkD5
        '
        Me.chkD5.AutoSize = True
        Me.chkD5.Location = New System.Drawing.Point(10, 108)
        Me.chkD5.Text = "D5"
        Me.chkD5.TabIndex = 22
        Me.chkD5.Name = "chkD5"
        '
        'txtD5n
        '
        Me.txtD5n.Location = New System.Drawing.Point(130, 106)
        Me.txtD5n.Size = New System.Drawing.Size(60, 20)
        Me.txtD5n.TabIndex = 23
        Me.txtD5n.Name = "txtD5n"
        '
        'LabelD5
        '
        Me.LabelD5.AutoSize = True
        Me.LabelD5.Location = New System.Drawing.Point(195, 108)
        Me.LabelD5.Text = "lembar"
        Me.LabelD5.Name = "LabelD5"
        '
        'chkD6
        '
        Me.chkD6.AutoSize = True
        Me.chkD6.Location = New System.Drawing.Point(10, 130)
        Me.chkD6.Text = "D6"
        Me.chkD6.TabIndex = 24
        Me.chkD6.Name = "chkD6"
        '
        'chkD7
        '
        Me.chkD7.AutoSize = True
        Me.chkD7.Location = New System.Drawing.Point(10, 152)
        Me.chkD7.Text = "D7"
        Me.chkD7.TabIndex = 25
        Me.chkD7.Name = "chkD7"
        '
        'txtD7n
        '
        Me.txtD7n.Location = New System.Drawing.Point(130, 150)
        Me.txtD7n.Size = New System.Drawing.Size(60, 20)
        Me.txtD7n.TabIndex = 26
        Me.txtD7n.Name = "txtD7n"
        '
        'LabelD7
        '
        Me.LabelD7.AutoSize = True
        Me.LabelD7.Location = New System.Drawing.Point(195, 152)
        Me.LabelD7.Text = "lembar"
        Me.LabelD7.Name = "LabelD7"
        '
        'chkD8
        '
        Me.chkD8.AutoSize = True
        Me.chkD8.Location = New System.Drawing.Point(10, 174)
        Me.chkD8.Text = "D8"
        Me.chkD8.TabIndex = 27
        Me.chkD8.Name = "chkD8"
        '
        'grpE
        '
        Me.grpE.Controls.AddRange(New System.Windows.Forms.Control() {Me.rbPemotong, Me.rbKuasa, Me.Label12, Me.txtE2, Me.Label13, Me.txtE3, Me.Label14, Me.dtE4, Me.Label15, Me.txtE5})
        Me.grpE.Location = New System.Drawing.Point(12, 570)
        Me.grpE.Name = "grpE"
        Me.grpE.Size = New System.Drawing.Size(908, 80)
        Me.grpE.TabIndex = 28
        Me.grpE.Text = "Bagian E"
        '
        'rbPemotong
        '
        Me.rbPemotong.AutoSize = True
        Me.rbPemotong.Location = New System.Drawing.Point(10, 22)
        Me.rbPemotong.Text = "Pemotong"
        Me.rbPemotong.TabIndex = 29
        Me.rbPemotong.Name = "rbPemotong"
        '
        'rbKuasa
        '
        Me.rbKuasa.AutoSize = True
        Me.rbKuasa.Location = New System.Drawing.Point(10, 48)
        Me.rbKuasa.Text = "Kuasa"
        Me.rbKuasa.TabIndex = 30
        Me.rbKuasa.Name = "rbKuasa"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(120, 24)
        Me.Label12.Text = "NPWP :"
        Me.Label12.Name = "Label12"
        '
        'txtE2
        '
        Me.txtE2.Location = New System.Drawing.Point(200, 21)
        Me.txtE2.Size = New System.Drawing.Size(140, 20)
        Me.txtE2.TabIndex = 31
        Me.txtE2.MaxLength = 15
        Me.txtE2.Name = "txtE2"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(120, 50)
        Me.Label13.Text = "Nama :"
        Me.Label13.Name = "Label13"
        '
        'txtE3
        '
        Me.txtE3.Location = New System.Drawing.Point(200, 47)
        Me.txtE3.Size = New System.Drawing.Size(250, 20)
        Me.txtE3.TabIndex = 32
        Me.txtE3.Name = "txtE3"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(470, 24)
        Me.Label14.Text = "Tanggal :"
        Me.Label14.Name = "Label14"
        '
        'dtE4
        '
        Me.dtE4.CustomFormat = "dd/MM/yyyy"
        Me.dtE4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtE4.Location = New System.Drawing.Point(560, 21)
        Me.dtE4.Size = New System.Drawing.Size(110, 20)
        Me.dtE4.TabIndex = 33
        Me.dtE4.Name = "dtE4"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(470, 50)
        Me.Label15.Text = "Tanda Tangan :"
        Me.Label15.Name = "Label15"
        '
        'txtE5
        '
        Me.txtE5.Location = New System.Drawing.Point(560, 47)
        Me.txtE5.Size = New System.Drawing.Size(250, 20)
        Me.txtE5.TabIndex = 34
        Me.txtE5.Name = "txtE5"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(845, 660)
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.Text = "Simpan"
        Me.btnSave.TabIndex = 35
        Me.btnSave.Name = "btnSave"
        '
        'frmInduk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 695)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.dgHitung)
        Me.Controls.Add(Me.grpB)
        Me.Controls.Add(Me.grpD)
        Me.Controls.Add(Me.grpE)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmInduk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SPT Induk (1721)"
        CType(Me.dgHitung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpB.ResumeLayout(False)
        Me.grpB.PerformLayout()
        Me.grpD.ResumeLayout(False)
        Me.grpD.PerformLayout()
        Me.grpE.ResumeLayout(False)
        Me.grpE.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents dgHitung As System.Windows.Forms.DataGridView
    Friend WithEvents colBagian As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJumlah As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBruto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPph As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpB As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtB12 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents clbB13 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtB13y As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtB13 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtB14 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtB15 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtB16 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtB17 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbB18m As System.Windows.Forms.ComboBox
    Friend WithEvents txtB18y As System.Windows.Forms.TextBox
    Friend WithEvents grpD As System.Windows.Forms.GroupBox
    Friend WithEvents chkD1 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD1n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD1 As System.Windows.Forms.Label
    Friend WithEvents chkD2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD2n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD2 As System.Windows.Forms.Label
    Friend WithEvents chkD3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD3n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD3 As System.Windows.Forms.Label
    Friend WithEvents chkD4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD4n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD4 As System.Windows.Forms.Label
    Friend WithEvents chkD5 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD5n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD5 As System.Windows.Forms.Label
    Friend WithEvents chkD6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkD7 As System.Windows.Forms.CheckBox
    Friend WithEvents txtD7n As System.Windows.Forms.TextBox
    Friend WithEvents LabelD7 As System.Windows.Forms.Label
    Friend WithEvents chkD8 As System.Windows.Forms.CheckBox
    Friend WithEvents grpE As System.Windows.Forms.GroupBox
    Friend WithEvents rbPemotong As System.Windows.Forms.RadioButton
    Friend WithEvents rbKuasa As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtE2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtE3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents dtE4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtE5 As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class

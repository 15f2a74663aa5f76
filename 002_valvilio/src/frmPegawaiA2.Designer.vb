<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPegawaiA2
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtnpwp = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtnip = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtnama = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtpangkat = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtgolongan = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtalamat = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtjabatan = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbsex = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbptkp = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cbtanggung = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtnik = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dgpegawai = New System.Windows.Forms.DataGridView
        Me.npwp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nama = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pangkat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.golongan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.alamat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.status_ptkp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.jml_tanggung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nm_jabatan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        CType(Me.dgpegawai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "NPWP :"
        '
        'txtnpwp
        '
        Me.txtnpwp.Enabled = False
        Me.txtnpwp.Location = New System.Drawing.Point(100, 9)
        Me.txtnpwp.MaxLength = 15
        Me.txtnpwp.Name = "txtnpwp"
        Me.txtnpwp.Size = New System.Drawing.Size(130, 20)
        Me.txtnpwp.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(300, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "NIP :"
        '
        'txtnip
        '
        Me.txtnip.Enabled = False
        Me.txtnip.Location = New System.Drawing.Point(400, 9)
        Me.txtnip.MaxLength = 18
        Me.txtnip.Name = "txtnip"
        Me.txtnip.Size = New System.Drawing.Size(169, 20)
        Me.txtnip.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nama :"
        '
        'txtnama
        '
        Me.txtnama.Enabled = False
        Me.txtnama.Location = New System.Drawing.Point(100, 35)
        Me.txtnama.Name = "txtnama"
        Me.txtnama.Size = New System.Drawing.Size(469, 20)
        Me.txtnama.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Pangkat :"
        '
        'txtpangkat
        '
        Me.txtpangkat.Enabled = False
        Me.txtpangkat.Location = New System.Drawing.Point(100, 61)
        Me.txtpangkat.Name = "txtpangkat"
        Me.txtpangkat.Size = New System.Drawing.Size(190, 20)
        Me.txtpangkat.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(300, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Golongan :"
        '
        'txtgolongan
        '
        Me.txtgolongan.Enabled = False
        Me.txtgolongan.Location = New System.Drawing.Point(400, 61)
        Me.txtgolongan.Name = "txtgolongan"
        Me.txtgolongan.Size = New System.Drawing.Size(80, 20)
        Me.txtgolongan.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Alamat :"
        '
        'txtalamat
        '
        Me.txtalamat.Enabled = False
        Me.txtalamat.Location = New System.Drawing.Point(100, 87)
        Me.txtalamat.Name = "txtalamat"
        Me.txtalamat.Size = New System.Drawing.Size(469, 20)
        Me.txtalamat.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Jabatan :"
        '
        'txtjabatan
        '
        Me.txtjabatan.Enabled = False
        Me.txtjabatan.Location = New System.Drawing.Point(100, 113)
        Me.txtjabatan.Name = "txtjabatan"
        Me.txtjabatan.Size = New System.Drawing.Size(469, 20)
        Me.txtjabatan.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Jenis Kelamin :"
        '
        'cbsex
        '
        Me.cbsex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsex.Enabled = False
        Me.cbsex.Items.AddRange(New Object() {"M", "F"})
        Me.cbsex.Location = New System.Drawing.Point(100, 139)
        Me.cbsex.Name = "cbsex"
        Me.cbsex.Size = New System.Drawing.Size(50, 21)
        Me.cbsex.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(170, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Status PTKP :"
        '
        'cbptkp
        '
        Me.cbptkp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbptkp.Enabled = False
        Me.cbptkp.Items.AddRange(New Object() {"TK", "K", "HB"})
        Me.cbptkp.Location = New System.Drawing.Point(250, 139)
        Me.cbptkp.Name = "cbptkp"
        Me.cbptkp.Size = New System.Drawing.Size(50, 21)
        Me.cbptkp.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(330, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Tanggungan :"
        '
        'cbtanggung
        '
        Me.cbtanggung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtanggung.Enabled = False
        Me.cbtanggung.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cbtanggung.Location = New System.Drawing.Point(410, 139)
        Me.cbtanggung.Name = "cbtanggung"
        Me.cbtanggung.Size = New System.Drawing.Size(50, 21)
        Me.cbtanggung.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "NIK :"
        '
        'txtnik
        '
        Me.txtnik.Enabled = False
        Me.txtnik.Location = New System.Drawing.Point(100, 165)
        Me.txtnik.MaxLength = 16
        Me.txtnik.Name = "txtnik"
        Me.txtnik.Size = New System.Drawing.Size(169, 20)
        Me.txtnik.TabIndex = 21
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(494, 194)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(413, 194)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Batal"
        '
        'dgpegawai
        '
        Me.dgpegawai.AllowUserToAddRows = False
        Me.dgpegawai.AllowUserToDeleteRows = False
        Me.dgpegawai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.npwp, Me.nip, Me.nama, Me.pangkat, Me.golongan, Me.alamat, Me.sex, Me.nik, Me.status_ptkp, Me.jml_tanggung, Me.nm_jabatan})
        Me.dgpegawai.Location = New System.Drawing.Point(9, 223)
        Me.dgpegawai.Name = "dgpegawai"
        Me.dgpegawai.ReadOnly = True
        Me.dgpegawai.RowHeadersVisible = False
        Me.dgpegawai.Size = New System.Drawing.Size(560, 310)
        Me.dgpegawai.TabIndex = 24
        '
        'npwp
        '
        Me.npwp.HeaderText = "NPWP"
        Me.npwp.Name = "npwp"
        Me.npwp.Width = 110
        '
        'nip
        '
        Me.nip.HeaderText = "NIP"
        Me.nip.Name = "nip"
        '
        'nama
        '
        Me.nama.HeaderText = "Nama"
        Me.nama.Name = "nama"
        '
        'pangkat
        '
        Me.pangkat.HeaderText = "Pangkat"
        Me.pangkat.Name = "pangkat"
        '
        'golongan
        '
        Me.golongan.HeaderText = "Golongan"
        Me.golongan.Name = "golongan"
        '
        'alamat
        '
        Me.alamat.HeaderText = "Alamat"
        Me.alamat.Name = "alamat"
        '
        'sex
        '
        Me.sex.HeaderText = "Jenis Kelamin"
        Me.sex.Name = "sex"
        '
        'nik
        '
        Me.nik.HeaderText = "NIK"
        Me.nik.Name = "nik"
        '
        'status_ptkp
        '
        Me.status_ptkp.HeaderText = "Status PTKP"
        Me.status_ptkp.Name = "status_ptkp"
        '
        'jml_tanggung
        '
        Me.jml_tanggung.HeaderText = "Tanggungan"
        Me.jml_tanggung.Name = "jml_tanggung"
        '
        'nm_jabatan
        '
        Me.nm_jabatan.HeaderText = "Jabatan"
        Me.nm_jabatan.Name = "nm_jabatan"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(332, 543)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 25
        Me.btnNew.Text = "Tambah"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(413, 543)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 26
        Me.btnDel.Text = "Hapus"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(494, 543)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 27
        Me.btnEdit.Text = "Ubah"
        '
        'frmPegawaiA2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 576)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtnpwp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnip)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtnama)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtpangkat)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtgolongan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtalamat)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtjabatan)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbsex)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cbptkp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cbtanggung)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtnik)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgpegawai)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnEdit)
        Me.Name = "frmPegawaiA2"
        Me.Text = "Daftar Pegawai A2"
        CType(Me.dgpegawai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnpwp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnip As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtnama As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtpangkat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtgolongan As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtalamat As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtjabatan As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbsex As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbptkp As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbtanggung As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtnik As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgpegawai As System.Windows.Forms.DataGridView
    Friend WithEvents npwp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pangkat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents golongan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alamat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status_ptkp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jml_tanggung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nm_jabatan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
End Class

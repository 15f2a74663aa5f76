<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPegawaiA1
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
        Me.txtnik = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtnama = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtalamat = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtjabatan = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cbsex = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cbptkp = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cbtanggung = New System.Windows.Forms.ComboBox
        Me.chkwpln = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtnegara = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dgpegawai = New System.Windows.Forms.DataGridView
        Me.npwp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nik = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nama = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.alamat = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.sex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.status_ptkp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.jml_tanggung = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.nm_jabatan = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.wp_ln = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.kode_negara = New System.Windows.Forms.DataGridViewTextBoxColumn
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
        Me.Label2.Text = "NIK :"
        '
        'txtnik
        '
        Me.txtnik.Enabled = False
        Me.txtnik.Location = New System.Drawing.Point(400, 9)
        Me.txtnik.MaxLength = 16
        Me.txtnik.Name = "txtnik"
        Me.txtnik.Size = New System.Drawing.Size(169, 20)
        Me.txtnik.TabIndex = 3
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
        Me.Label4.Text = "Alamat :"
        '
        'txtalamat
        '
        Me.txtalamat.Enabled = False
        Me.txtalamat.Location = New System.Drawing.Point(100, 61)
        Me.txtalamat.Name = "txtalamat"
        Me.txtalamat.Size = New System.Drawing.Size(469, 20)
        Me.txtalamat.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Jabatan :"
        '
        'txtjabatan
        '
        Me.txtjabatan.Enabled = False
        Me.txtjabatan.Location = New System.Drawing.Point(100, 87)
        Me.txtjabatan.Name = "txtjabatan"
        Me.txtjabatan.Size = New System.Drawing.Size(469, 20)
        Me.txtjabatan.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Jenis Kelamin :"
        '
        'cbsex
        '
        Me.cbsex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbsex.Enabled = False
        Me.cbsex.Items.AddRange(New Object() {"M", "F"})
        Me.cbsex.Location = New System.Drawing.Point(100, 113)
        Me.cbsex.Name = "cbsex"
        Me.cbsex.Size = New System.Drawing.Size(50, 21)
        Me.cbsex.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(170, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Status PTKP :"
        '
        'cbptkp
        '
        Me.cbptkp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbptkp.Enabled = False
        Me.cbptkp.Items.AddRange(New Object() {"TK", "K", "HB"})
        Me.cbptkp.Location = New System.Drawing.Point(250, 113)
        Me.cbptkp.Name = "cbptkp"
        Me.cbptkp.Size = New System.Drawing.Size(50, 21)
        Me.cbptkp.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(330, 116)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Tanggungan :"
        '
        'cbtanggung
        '
        Me.cbtanggung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtanggung.Enabled = False
        Me.cbtanggung.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.cbtanggung.Location = New System.Drawing.Point(410, 113)
        Me.cbtanggung.Name = "cbtanggung"
        Me.cbtanggung.Size = New System.Drawing.Size(50, 21)
        Me.cbtanggung.TabIndex = 15
        '
        'chkwpln
        '
        Me.chkwpln.AutoSize = True
        Me.chkwpln.Enabled = False
        Me.chkwpln.Location = New System.Drawing.Point(100, 139)
        Me.chkwpln.Name = "chkwpln"
        Me.chkwpln.TabIndex = 16
        Me.chkwpln.Text = "WP Luar Negeri"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(300, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Kode Negara :"
        '
        'txtnegara
        '
        Me.txtnegara.Enabled = False
        Me.txtnegara.Location = New System.Drawing.Point(400, 139)
        Me.txtnegara.MaxLength = 3
        Me.txtnegara.Name = "txtnegara"
        Me.txtnegara.Size = New System.Drawing.Size(48, 20)
        Me.txtnegara.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(494, 168)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(413, 168)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "Batal"
        '
        'dgpegawai
        '
        Me.dgpegawai.AllowUserToAddRows = False
        Me.dgpegawai.AllowUserToDeleteRows = False
        Me.dgpegawai.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.npwp, Me.nik, Me.nama, Me.alamat, Me.sex, Me.status_ptkp, Me.jml_tanggung, Me.nm_jabatan, Me.wp_ln, Me.kode_negara})
        Me.dgpegawai.Location = New System.Drawing.Point(9, 197)
        Me.dgpegawai.Name = "dgpegawai"
        Me.dgpegawai.ReadOnly = True
        Me.dgpegawai.RowHeadersVisible = False
        Me.dgpegawai.Size = New System.Drawing.Size(560, 330)
        Me.dgpegawai.TabIndex = 21
        '
        'npwp
        '
        Me.npwp.HeaderText = "NPWP"
        Me.npwp.Name = "npwp"
        Me.npwp.Width = 110
        '
        'nik
        '
        Me.nik.HeaderText = "NIK"
        Me.nik.Name = "nik"
        '
        'nama
        '
        Me.nama.HeaderText = "Nama"
        Me.nama.Name = "nama"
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
        'wp_ln
        '
        Me.wp_ln.HeaderText = "WP Luar Negeri"
        Me.wp_ln.Name = "wp_ln"
        '
        'kode_negara
        '
        Me.kode_negara.HeaderText = "Kode Negara"
        Me.kode_negara.Name = "kode_negara"
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(332, 537)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 22
        Me.btnNew.Text = "Tambah"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(413, 537)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 23
        Me.btnDel.Text = "Hapus"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(494, 537)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 24
        Me.btnEdit.Text = "Ubah"
        '
        'frmPegawaiA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 570)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtnpwp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtnik)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtnama)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtalamat)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtjabatan)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cbsex)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cbptkp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbtanggung)
        Me.Controls.Add(Me.chkwpln)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtnegara)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgpegawai)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnEdit)
        Me.Name = "frmPegawaiA1"
        Me.Text = "Daftar Pegawai A1"
        CType(Me.dgpegawai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtnpwp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtnik As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtnama As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtalamat As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtjabatan As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbsex As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbptkp As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbtanggung As System.Windows.Forms.ComboBox
    Friend WithEvents chkwpln As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtnegara As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgpegawai As System.Windows.Forms.DataGridView
    Friend WithEvents npwp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nik As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nama As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents alamat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status_ptkp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents jml_tanggung As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nm_jabatan As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents wp_ln As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents kode_negara As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
End Class

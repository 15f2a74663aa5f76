<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListSsp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListSsp))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMasaPajak = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblNpwp = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbKjs = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtNomor = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTanggal = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtKet = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtJumlah = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNpwp = New System.Windows.Forms.TextBox
        Me.btnNew = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dgSsp = New System.Windows.Forms.DataGridView
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colKjs = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNomor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTanggal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colKet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colJumlah = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNpwp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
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
        Me.Label2.Location = New System.Drawing.Point(300, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "NPWP :"
        '
        'lblNpwp
        '
        Me.lblNpwp.AutoSize = True
        Me.lblNpwp.Location = New System.Drawing.Point(350, 9)
        Me.lblNpwp.Name = "lblNpwp"
        Me.lblNpwp.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "KJS :"
        '
        'cmbKjs
        '
        Me.cmbKjs.Enabled = False
        Me.cmbKjs.Location = New System.Drawing.Point(100, 35)
        Me.cmbKjs.Name = "cmbKjs"
        Me.cmbKjs.Size = New System.Drawing.Size(80, 21)
        Me.cmbKjs.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(200, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Nomor :"
        '
        'txtNomor
        '
        Me.txtNomor.Enabled = False
        Me.txtNomor.Location = New System.Drawing.Point(260, 35)
        Me.txtNomor.Name = "txtNomor"
        Me.txtNomor.Size = New System.Drawing.Size(150, 20)
        Me.txtNomor.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(430, 38)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Tanggal :"
        '
        'txtTanggal
        '
        Me.txtTanggal.Enabled = False
        Me.txtTanggal.Location = New System.Drawing.Point(500, 35)
        Me.txtTanggal.Name = "txtTanggal"
        Me.txtTanggal.Size = New System.Drawing.Size(100, 20)
        Me.txtTanggal.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Keterangan :"
        '
        'txtKet
        '
        Me.txtKet.Enabled = False
        Me.txtKet.Location = New System.Drawing.Point(100, 61)
        Me.txtKet.Name = "txtKet"
        Me.txtKet.Size = New System.Drawing.Size(310, 20)
        Me.txtKet.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(430, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Jumlah :"
        '
        'txtJumlah
        '
        Me.txtJumlah.Enabled = False
        Me.txtJumlah.Location = New System.Drawing.Point(500, 61)
        Me.txtJumlah.Name = "txtJumlah"
        Me.txtJumlah.Size = New System.Drawing.Size(130, 20)
        Me.txtJumlah.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "NPWP :"
        '
        'txtNpwp
        '
        Me.txtNpwp.Enabled = False
        Me.txtNpwp.Location = New System.Drawing.Point(100, 87)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(150, 20)
        Me.txtNpwp.TabIndex = 6
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(12, 116)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 7
        Me.btnNew.Text = "Tambah"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(93, 116)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 8
        Me.btnEdit.Text = "Ubah"
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(174, 116)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(75, 23)
        Me.btnDel.TabIndex = 9
        Me.btnDel.Text = "Hapus"
        '
        'btnSave
        '
        Me.btnSave.Enabled = False
        Me.btnSave.Location = New System.Drawing.Point(474, 116)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Location = New System.Drawing.Point(555, 116)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Batal"
        '
        'dgSsp
        '
        Me.dgSsp.AllowUserToAddRows = False
        Me.dgSsp.AllowUserToDeleteRows = False
        Me.dgSsp.ReadOnly = True
        Me.dgSsp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSsp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colKjs, Me.colNomor, Me.colTanggal, Me.colKet, Me.colJumlah, Me.colNpwp})
        Me.dgSsp.Location = New System.Drawing.Point(12, 145)
        Me.dgSsp.Name = "dgSsp"
        Me.dgSsp.Size = New System.Drawing.Size(618, 250)
        Me.dgSsp.TabIndex = 12
        '
        'colNo
        '
        Me.colNo.HeaderText = "No."
        Me.colNo.Name = "colNo"
        Me.colNo.Width = 40
        '
        'colKjs
        '
        Me.colKjs.HeaderText = "KJS"
        Me.colKjs.Name = "colKjs"
        Me.colKjs.Width = 50
        '
        'colNomor
        '
        Me.colNomor.HeaderText = "Nomor"
        Me.colNomor.Name = "colNomor"
        Me.colNomor.Width = 100
        '
        'colTanggal
        '
        Me.colTanggal.HeaderText = "Tanggal"
        Me.colTanggal.Name = "colTanggal"
        Me.colTanggal.Width = 80
        '
        'colKet
        '
        Me.colKet.HeaderText = "Keterangan"
        Me.colKet.Name = "colKet"
        Me.colKet.Width = 120
        '
        'colJumlah
        '
        Me.colJumlah.HeaderText = "Jumlah"
        Me.colJumlah.Name = "colJumlah"
        Me.colJumlah.Width = 100
        '
        'colNpwp
        '
        Me.colNpwp.HeaderText = "NPWP"
        Me.colNpwp.Name = "colNpwp"
        Me.colNpwp.Width = 110
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(430, 404)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Total :"
        '
        'txtTotal
        '
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Location = New System.Drawing.Point(500, 401)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(130, 20)
        Me.txtTotal.TabIndex = 13
        '
        'frmListSsp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(642, 432)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbKjs)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNomor)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTanggal)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtKet)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtJumlah)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtNpwp)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgSsp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtTotal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmListSsp"
        Me.Text = "Daftar SSP/Pbk (1721-IV)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbKjs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNomor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTanggal As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtKet As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtJumlah As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNpwp As System.Windows.Forms.TextBox
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgSsp As System.Windows.Forms.DataGridView
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKjs As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNomor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTanggal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colKet As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colJumlah As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNpwp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
End Class

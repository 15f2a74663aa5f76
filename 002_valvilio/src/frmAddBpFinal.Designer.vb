<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBpFinal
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
        Me.lblMasaPajak = New System.Windows.Forms.Label
        Me.lblNpwp = New System.Windows.Forms.Label
        Me.txtNomorBp = New System.Windows.Forms.TextBox
        Me.cmbTgl = New System.Windows.Forms.ComboBox
        Me.txtNpwp = New System.Windows.Forms.TextBox
        Me.txtNik = New System.Windows.Forms.TextBox
        Me.txtNama = New System.Windows.Forms.TextBox
        Me.txtAlamat = New System.Windows.Forms.TextBox
        Me.cmbKodePajak = New System.Windows.Forms.ComboBox
        Me.lblDesc = New System.Windows.Forms.Label
        Me.cmbGolongan = New System.Windows.Forms.ComboBox
        Me.txtBruto = New System.Windows.Forms.TextBox
        Me.txtTarif = New System.Windows.Forms.TextBox
        Me.txtPph = New System.Windows.Forms.TextBox
        Me.txtNpwpPot = New System.Windows.Forms.TextBox
        Me.txtNamaPot = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblCap1 = New System.Windows.Forms.Label()
        Me.lblCap2 = New System.Windows.Forms.Label()
        Me.lblCap3 = New System.Windows.Forms.Label()
        Me.lblCap4 = New System.Windows.Forms.Label()
        Me.lblCap5 = New System.Windows.Forms.Label()
        Me.lblCap6 = New System.Windows.Forms.Label()
        Me.lblCap7 = New System.Windows.Forms.Label()
        Me.lblCap8 = New System.Windows.Forms.Label()
        Me.lblCap9 = New System.Windows.Forms.Label()
        Me.lblCap10 = New System.Windows.Forms.Label()
        Me.lblCap11 = New System.Windows.Forms.Label()
        Me.lblCap12 = New System.Windows.Forms.Label()
        Me.lblCap13 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblMasaPajak
        '
        Me.lblMasaPajak.Location = New System.Drawing.Point(12, 9)
        Me.lblMasaPajak.Name = "lblMasaPajak"
        Me.lblMasaPajak.Size = New System.Drawing.Size(200, 16)
        Me.lblMasaPajak.TabIndex = 0
        '
        'lblNpwp
        '
        Me.lblNpwp.Location = New System.Drawing.Point(220, 9)
        Me.lblNpwp.Name = "lblNpwp"
        Me.lblNpwp.Size = New System.Drawing.Size(200, 16)
        Me.lblNpwp.TabIndex = 1
        '
        'txtNomorBp
        '
        Me.txtNomorBp.ReadOnly = True
        Me.txtNomorBp.Location = New System.Drawing.Point(130, 36)
        Me.txtNomorBp.Name = "txtNomorBp"
        Me.txtNomorBp.Size = New System.Drawing.Size(160, 20)
        Me.txtNomorBp.TabIndex = 2
        '
        'cmbTgl
        '
        Me.cmbTgl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTgl.Location = New System.Drawing.Point(130, 62)
        Me.cmbTgl.Name = "cmbTgl"
        Me.cmbTgl.Size = New System.Drawing.Size(50, 21)
        Me.cmbTgl.TabIndex = 3
        '
        'txtNpwp
        '
        Me.txtNpwp.MaxLength = 15
        Me.txtNpwp.Location = New System.Drawing.Point(130, 88)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwp.TabIndex = 4
        '
        'txtNik
        '
        Me.txtNik.MaxLength = 16
        Me.txtNik.Location = New System.Drawing.Point(130, 114)
        Me.txtNik.Name = "txtNik"
        Me.txtNik.Size = New System.Drawing.Size(160, 20)
        Me.txtNik.TabIndex = 5
        '
        'txtNama
        '
        Me.txtNama.MaxLength = 50
        Me.txtNama.Location = New System.Drawing.Point(130, 140)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(310, 20)
        Me.txtNama.TabIndex = 6
        '
        'txtAlamat
        '
        Me.txtAlamat.MaxLength = 100
        Me.txtAlamat.Location = New System.Drawing.Point(130, 166)
        Me.txtAlamat.Name = "txtAlamat"
        Me.txtAlamat.Size = New System.Drawing.Size(310, 20)
        Me.txtAlamat.TabIndex = 7
        '
        'cmbKodePajak
        '
        Me.cmbKodePajak.Location = New System.Drawing.Point(130, 192)
        Me.cmbKodePajak.Name = "cmbKodePajak"
        Me.cmbKodePajak.Size = New System.Drawing.Size(100, 21)
        Me.cmbKodePajak.TabIndex = 8
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(130, 218)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(310, 30)
        Me.lblDesc.TabIndex = 9
        '
        'cmbGolongan
        '
        Me.cmbGolongan.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGolongan.Location = New System.Drawing.Point(130, 244)
        Me.cmbGolongan.Name = "cmbGolongan"
        Me.cmbGolongan.Size = New System.Drawing.Size(60, 21)
        Me.cmbGolongan.TabIndex = 10
        '
        'txtBruto
        '
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBruto.Location = New System.Drawing.Point(130, 270)
        Me.txtBruto.Name = "txtBruto"
        Me.txtBruto.Size = New System.Drawing.Size(160, 20)
        Me.txtBruto.TabIndex = 11
        '
        'txtTarif
        '
        Me.txtTarif.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTarif.Location = New System.Drawing.Point(130, 296)
        Me.txtTarif.Name = "txtTarif"
        Me.txtTarif.Size = New System.Drawing.Size(60, 20)
        Me.txtTarif.TabIndex = 12
        '
        'txtPph
        '
        Me.txtPph.ReadOnly = True
        Me.txtPph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPph.Location = New System.Drawing.Point(130, 322)
        Me.txtPph.Name = "txtPph"
        Me.txtPph.Size = New System.Drawing.Size(160, 20)
        Me.txtPph.TabIndex = 13
        '
        'txtNpwpPot
        '
        Me.txtNpwpPot.ReadOnly = True
        Me.txtNpwpPot.Location = New System.Drawing.Point(130, 348)
        Me.txtNpwpPot.Name = "txtNpwpPot"
        Me.txtNpwpPot.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwpPot.TabIndex = 14
        '
        'txtNamaPot
        '
        Me.txtNamaPot.ReadOnly = True
        Me.txtNamaPot.Location = New System.Drawing.Point(130, 374)
        Me.txtNamaPot.Name = "txtNamaPot"
        Me.txtNamaPot.Size = New System.Drawing.Size(268, 20)
        Me.txtNamaPot.TabIndex = 15
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(292, 410)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(373, 410)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Batal"
        '
        'lblCap1
        '
        Me.lblCap1.AutoSize = True
        Me.lblCap1.Location = New System.Drawing.Point(12, 39)
        Me.lblCap1.Name = "lblCap1"
        Me.lblCap1.Text = "Nomor Bukti Potong"
        '
        'lblCap2
        '
        Me.lblCap2.AutoSize = True
        Me.lblCap2.Location = New System.Drawing.Point(12, 65)
        Me.lblCap2.Name = "lblCap2"
        Me.lblCap2.Text = "Tanggal"
        '
        'lblCap3
        '
        Me.lblCap3.AutoSize = True
        Me.lblCap3.Location = New System.Drawing.Point(12, 91)
        Me.lblCap3.Name = "lblCap3"
        Me.lblCap3.Text = "NPWP"
        '
        'lblCap4
        '
        Me.lblCap4.AutoSize = True
        Me.lblCap4.Location = New System.Drawing.Point(12, 117)
        Me.lblCap4.Name = "lblCap4"
        Me.lblCap4.Text = "NIK"
        '
        'lblCap5
        '
        Me.lblCap5.AutoSize = True
        Me.lblCap5.Location = New System.Drawing.Point(12, 143)
        Me.lblCap5.Name = "lblCap5"
        Me.lblCap5.Text = "Nama"
        '
        'lblCap6
        '
        Me.lblCap6.AutoSize = True
        Me.lblCap6.Location = New System.Drawing.Point(12, 169)
        Me.lblCap6.Name = "lblCap6"
        Me.lblCap6.Text = "Alamat"
        '
        'lblCap7
        '
        Me.lblCap7.AutoSize = True
        Me.lblCap7.Location = New System.Drawing.Point(12, 195)
        Me.lblCap7.Name = "lblCap7"
        Me.lblCap7.Text = "Kode Objek Pajak"
        '
        'lblCap8
        '
        Me.lblCap8.AutoSize = True
        Me.lblCap8.Location = New System.Drawing.Point(12, 247)
        Me.lblCap8.Name = "lblCap8"
        Me.lblCap8.Text = "Golongan (PNS)"
        '
        'lblCap9
        '
        Me.lblCap9.AutoSize = True
        Me.lblCap9.Location = New System.Drawing.Point(12, 273)
        Me.lblCap9.Name = "lblCap9"
        Me.lblCap9.Text = "Jumlah Bruto"
        '
        'lblCap10
        '
        Me.lblCap10.AutoSize = True
        Me.lblCap10.Location = New System.Drawing.Point(12, 299)
        Me.lblCap10.Name = "lblCap10"
        Me.lblCap10.Text = "Tarif (%)"
        '
        'lblCap11
        '
        Me.lblCap11.AutoSize = True
        Me.lblCap11.Location = New System.Drawing.Point(12, 325)
        Me.lblCap11.Name = "lblCap11"
        Me.lblCap11.Text = "PPh Dipotong"
        '
        'lblCap12
        '
        Me.lblCap12.AutoSize = True
        Me.lblCap12.Location = New System.Drawing.Point(12, 351)
        Me.lblCap12.Name = "lblCap12"
        Me.lblCap12.Text = "NPWP Pemotong"
        '
        'lblCap13
        '
        Me.lblCap13.AutoSize = True
        Me.lblCap13.Location = New System.Drawing.Point(12, 377)
        Me.lblCap13.Name = "lblCap13"
        Me.lblCap13.Text = "Nama Pemotong"
        '
        'frmAddBpFinal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 445)
        Me.Controls.Add(Me.lblCap1)
        Me.Controls.Add(Me.lblCap2)
        Me.Controls.Add(Me.lblCap3)
        Me.Controls.Add(Me.lblCap4)
        Me.Controls.Add(Me.lblCap5)
        Me.Controls.Add(Me.lblCap6)
        Me.Controls.Add(Me.lblCap7)
        Me.Controls.Add(Me.lblCap8)
        Me.Controls.Add(Me.lblCap9)
        Me.Controls.Add(Me.lblCap10)
        Me.Controls.Add(Me.lblCap11)
        Me.Controls.Add(Me.lblCap12)
        Me.Controls.Add(Me.lblCap13)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.txtNomorBp)
        Me.Controls.Add(Me.cmbTgl)
        Me.Controls.Add(Me.txtNpwp)
        Me.Controls.Add(Me.txtNik)
        Me.Controls.Add(Me.txtNama)
        Me.Controls.Add(Me.txtAlamat)
        Me.Controls.Add(Me.cmbKodePajak)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.cmbGolongan)
        Me.Controls.Add(Me.txtBruto)
        Me.Controls.Add(Me.txtTarif)
        Me.Controls.Add(Me.txtPph)
        Me.Controls.Add(Me.txtNpwpPot)
        Me.Controls.Add(Me.txtNamaPot)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddBpFinal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bukti Potong Final"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents txtNomorBp As System.Windows.Forms.TextBox
    Friend WithEvents cmbTgl As System.Windows.Forms.ComboBox
    Friend WithEvents txtNpwp As System.Windows.Forms.TextBox
    Friend WithEvents txtNik As System.Windows.Forms.TextBox
    Friend WithEvents txtNama As System.Windows.Forms.TextBox
    Friend WithEvents txtAlamat As System.Windows.Forms.TextBox
    Friend WithEvents cmbKodePajak As System.Windows.Forms.ComboBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents cmbGolongan As System.Windows.Forms.ComboBox
    Friend WithEvents txtBruto As System.Windows.Forms.TextBox
    Friend WithEvents txtTarif As System.Windows.Forms.TextBox
    Friend WithEvents txtPph As System.Windows.Forms.TextBox
    Friend WithEvents txtNpwpPot As System.Windows.Forms.TextBox
    Friend WithEvents txtNamaPot As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCap1 As System.Windows.Forms.Label
    Friend WithEvents lblCap2 As System.Windows.Forms.Label
    Friend WithEvents lblCap3 As System.Windows.Forms.Label
    Friend WithEvents lblCap4 As System.Windows.Forms.Label
    Friend WithEvents lblCap5 As System.Windows.Forms.Label
    Friend WithEvents lblCap6 As System.Windows.Forms.Label
    Friend WithEvents lblCap7 As System.Windows.Forms.Label
    Friend WithEvents lblCap8 As System.Windows.Forms.Label
    Friend WithEvents lblCap9 As System.Windows.Forms.Label
    Friend WithEvents lblCap10 As System.Windows.Forms.Label
    Friend WithEvents lblCap11 As System.Windows.Forms.Label
    Friend WithEvents lblCap12 As System.Windows.Forms.Label
    Friend WithEvents lblCap13 As System.Windows.Forms.Label
End Class

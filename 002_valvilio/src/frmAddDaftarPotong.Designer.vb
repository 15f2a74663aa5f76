<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDaftarPotong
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
        Me.txtNpwp = New System.Windows.Forms.TextBox
        Me.txtNama = New System.Windows.Forms.TextBox
        Me.cmbKodePajak = New System.Windows.Forms.ComboBox
        Me.lblDesc = New System.Windows.Forms.Label
        Me.txtBruto = New System.Windows.Forms.TextBox
        Me.txtPph = New System.Windows.Forms.TextBox
        Me.txtKodeNegara = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblCap1 = New System.Windows.Forms.Label()
        Me.lblCap2 = New System.Windows.Forms.Label()
        Me.lblCap3 = New System.Windows.Forms.Label()
        Me.lblCap4 = New System.Windows.Forms.Label()
        Me.lblCap5 = New System.Windows.Forms.Label()
        Me.lblCap6 = New System.Windows.Forms.Label()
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
        'txtNpwp
        '
        Me.txtNpwp.MaxLength = 15
        Me.txtNpwp.Location = New System.Drawing.Point(130, 36)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwp.TabIndex = 2
        '
        'txtNama
        '
        Me.txtNama.MaxLength = 50
        Me.txtNama.Location = New System.Drawing.Point(130, 62)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(310, 20)
        Me.txtNama.TabIndex = 3
        '
        'cmbKodePajak
        '
        Me.cmbKodePajak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKodePajak.Location = New System.Drawing.Point(130, 88)
        Me.cmbKodePajak.Name = "cmbKodePajak"
        Me.cmbKodePajak.Size = New System.Drawing.Size(100, 21)
        Me.cmbKodePajak.TabIndex = 4
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(130, 114)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(310, 30)
        Me.lblDesc.TabIndex = 5
        '
        'txtBruto
        '
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBruto.Location = New System.Drawing.Point(130, 140)
        Me.txtBruto.Name = "txtBruto"
        Me.txtBruto.Size = New System.Drawing.Size(160, 20)
        Me.txtBruto.TabIndex = 6
        '
        'txtPph
        '
        Me.txtPph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPph.Location = New System.Drawing.Point(130, 166)
        Me.txtPph.Name = "txtPph"
        Me.txtPph.Size = New System.Drawing.Size(160, 20)
        Me.txtPph.TabIndex = 7
        '
        'txtKodeNegara
        '
        Me.txtKodeNegara.MaxLength = 3
        Me.txtKodeNegara.Location = New System.Drawing.Point(130, 192)
        Me.txtKodeNegara.Name = "txtKodeNegara"
        Me.txtKodeNegara.Size = New System.Drawing.Size(60, 20)
        Me.txtKodeNegara.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(292, 228)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(373, 228)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Batal"
        '
        'lblCap1
        '
        Me.lblCap1.AutoSize = True
        Me.lblCap1.Location = New System.Drawing.Point(12, 39)
        Me.lblCap1.Name = "lblCap1"
        Me.lblCap1.Text = "NPWP"
        '
        'lblCap2
        '
        Me.lblCap2.AutoSize = True
        Me.lblCap2.Location = New System.Drawing.Point(12, 65)
        Me.lblCap2.Name = "lblCap2"
        Me.lblCap2.Text = "Nama"
        '
        'lblCap3
        '
        Me.lblCap3.AutoSize = True
        Me.lblCap3.Location = New System.Drawing.Point(12, 91)
        Me.lblCap3.Name = "lblCap3"
        Me.lblCap3.Text = "Kode Objek Pajak"
        '
        'lblCap4
        '
        Me.lblCap4.AutoSize = True
        Me.lblCap4.Location = New System.Drawing.Point(12, 143)
        Me.lblCap4.Name = "lblCap4"
        Me.lblCap4.Text = "Jumlah Bruto"
        '
        'lblCap5
        '
        Me.lblCap5.AutoSize = True
        Me.lblCap5.Location = New System.Drawing.Point(12, 169)
        Me.lblCap5.Name = "lblCap5"
        Me.lblCap5.Text = "Jumlah PPh"
        '
        'lblCap6
        '
        Me.lblCap6.AutoSize = True
        Me.lblCap6.Location = New System.Drawing.Point(12, 195)
        Me.lblCap6.Name = "lblCap6"
        Me.lblCap6.Text = "Kode Negara"
        '
        'frmAddDaftarPotong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 263)
        Me.Controls.Add(Me.lblCap1)
        Me.Controls.Add(Me.lblCap2)
        Me.Controls.Add(Me.lblCap3)
        Me.Controls.Add(Me.lblCap4)
        Me.Controls.Add(Me.lblCap5)
        Me.Controls.Add(Me.lblCap6)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.txtNpwp)
        Me.Controls.Add(Me.txtNama)
        Me.Controls.Add(Me.cmbKodePajak)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.txtBruto)
        Me.Controls.Add(Me.txtPph)
        Me.Controls.Add(Me.txtKodeNegara)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddDaftarPotong"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pemotongan Pajak Bulanan"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents txtNpwp As System.Windows.Forms.TextBox
    Friend WithEvents txtNama As System.Windows.Forms.TextBox
    Friend WithEvents cmbKodePajak As System.Windows.Forms.ComboBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtBruto As System.Windows.Forms.TextBox
    Friend WithEvents txtPph As System.Windows.Forms.TextBox
    Friend WithEvents txtKodeNegara As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblCap1 As System.Windows.Forms.Label
    Friend WithEvents lblCap2 As System.Windows.Forms.Label
    Friend WithEvents lblCap3 As System.Windows.Forms.Label
    Friend WithEvents lblCap4 As System.Windows.Forms.Label
    Friend WithEvents lblCap5 As System.Windows.Forms.Label
    Friend WithEvents lblCap6 As System.Windows.Forms.Label
End Class

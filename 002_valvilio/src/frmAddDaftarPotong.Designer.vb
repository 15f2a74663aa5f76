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
        Me.txtNpwp.Location = New System.Drawing.Point(12, 36)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwp.TabIndex = 2
        '
        'txtNama
        '
        Me.txtNama.MaxLength = 50
        Me.txtNama.Location = New System.Drawing.Point(12, 62)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(328, 20)
        Me.txtNama.TabIndex = 3
        '
        'cmbKodePajak
        '
        Me.cmbKodePajak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKodePajak.Location = New System.Drawing.Point(12, 88)
        Me.cmbKodePajak.Name = "cmbKodePajak"
        Me.cmbKodePajak.Size = New System.Drawing.Size(100, 21)
        Me.cmbKodePajak.TabIndex = 4
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(120, 88)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(328, 30)
        Me.lblDesc.TabIndex = 5
        '
        'txtBruto
        '
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBruto.Location = New System.Drawing.Point(12, 122)
        Me.txtBruto.Name = "txtBruto"
        Me.txtBruto.Size = New System.Drawing.Size(160, 20)
        Me.txtBruto.TabIndex = 6
        '
        'txtPph
        '
        Me.txtPph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPph.Location = New System.Drawing.Point(12, 148)
        Me.txtPph.Name = "txtPph"
        Me.txtPph.Size = New System.Drawing.Size(160, 20)
        Me.txtPph.TabIndex = 7
        '
        'txtKodeNegara
        '
        Me.txtKodeNegara.MaxLength = 3
        Me.txtKodeNegara.Location = New System.Drawing.Point(12, 174)
        Me.txtKodeNegara.Name = "txtKodeNegara"
        Me.txtKodeNegara.Size = New System.Drawing.Size(60, 20)
        Me.txtKodeNegara.TabIndex = 8
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(292, 210)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(373, 210)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.Text = "Batal"
        '
        'frmAddDaftarPotong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 245)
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
End Class

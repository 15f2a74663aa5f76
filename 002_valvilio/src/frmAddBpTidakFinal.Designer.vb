<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddBpTidakFinal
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
        Me.chkWpln = New System.Windows.Forms.CheckBox
        Me.txtKodeNegara = New System.Windows.Forms.TextBox
        Me.cmbKodePajak = New System.Windows.Forms.ComboBox
        Me.lblDesc = New System.Windows.Forms.Label
        Me.txtHari = New System.Windows.Forms.TextBox
        Me.txtBruto = New System.Windows.Forms.TextBox
        Me.txtDpp = New System.Windows.Forms.TextBox
        Me.chkTarif20 = New System.Windows.Forms.CheckBox
        Me.txtTarif = New System.Windows.Forms.TextBox
        Me.txtPph = New System.Windows.Forms.TextBox
        Me.txtNpwpPot = New System.Windows.Forms.TextBox
        Me.txtNamaPot = New System.Windows.Forms.TextBox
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
        'txtNomorBp
        '
        Me.txtNomorBp.ReadOnly = True
        Me.txtNomorBp.Location = New System.Drawing.Point(12, 36)
        Me.txtNomorBp.Name = "txtNomorBp"
        Me.txtNomorBp.Size = New System.Drawing.Size(160, 20)
        Me.txtNomorBp.TabIndex = 2
        '
        'cmbTgl
        '
        Me.cmbTgl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTgl.Location = New System.Drawing.Point(180, 36)
        Me.cmbTgl.Name = "cmbTgl"
        Me.cmbTgl.Size = New System.Drawing.Size(50, 21)
        Me.cmbTgl.TabIndex = 3
        '
        'txtNpwp
        '
        Me.txtNpwp.MaxLength = 15
        Me.txtNpwp.Location = New System.Drawing.Point(12, 62)
        Me.txtNpwp.Name = "txtNpwp"
        Me.txtNpwp.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwp.TabIndex = 4
        '
        'txtNik
        '
        Me.txtNik.MaxLength = 16
        Me.txtNik.Location = New System.Drawing.Point(180, 62)
        Me.txtNik.Name = "txtNik"
        Me.txtNik.Size = New System.Drawing.Size(160, 20)
        Me.txtNik.TabIndex = 5
        '
        'txtNama
        '
        Me.txtNama.MaxLength = 50
        Me.txtNama.Location = New System.Drawing.Point(12, 88)
        Me.txtNama.Name = "txtNama"
        Me.txtNama.Size = New System.Drawing.Size(328, 20)
        Me.txtNama.TabIndex = 6
        '
        'txtAlamat
        '
        Me.txtAlamat.MaxLength = 100
        Me.txtAlamat.Location = New System.Drawing.Point(12, 114)
        Me.txtAlamat.Name = "txtAlamat"
        Me.txtAlamat.Size = New System.Drawing.Size(436, 20)
        Me.txtAlamat.TabIndex = 7
        '
        'chkWpln
        '
        Me.chkWpln.Location = New System.Drawing.Point(12, 140)
        Me.chkWpln.Name = "chkWpln"
        Me.chkWpln.Size = New System.Drawing.Size(120, 20)
        Me.chkWpln.TabIndex = 8
        Me.chkWpln.Text = "WP Luar Negeri"
        '
        'txtKodeNegara
        '
        Me.txtKodeNegara.MaxLength = 3
        Me.txtKodeNegara.Location = New System.Drawing.Point(140, 140)
        Me.txtKodeNegara.Name = "txtKodeNegara"
        Me.txtKodeNegara.Size = New System.Drawing.Size(60, 20)
        Me.txtKodeNegara.TabIndex = 9
        '
        'cmbKodePajak
        '
        Me.cmbKodePajak.Location = New System.Drawing.Point(12, 166)
        Me.cmbKodePajak.Name = "cmbKodePajak"
        Me.cmbKodePajak.Size = New System.Drawing.Size(100, 21)
        Me.cmbKodePajak.TabIndex = 10
        '
        'lblDesc
        '
        Me.lblDesc.Location = New System.Drawing.Point(120, 166)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.Size = New System.Drawing.Size(328, 30)
        Me.lblDesc.TabIndex = 11
        '
        'txtHari
        '
        Me.txtHari.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHari.Location = New System.Drawing.Point(12, 200)
        Me.txtHari.Name = "txtHari"
        Me.txtHari.Size = New System.Drawing.Size(60, 20)
        Me.txtHari.TabIndex = 12
        '
        'txtBruto
        '
        Me.txtBruto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBruto.Location = New System.Drawing.Point(12, 226)
        Me.txtBruto.Name = "txtBruto"
        Me.txtBruto.Size = New System.Drawing.Size(160, 20)
        Me.txtBruto.TabIndex = 13
        '
        'txtDpp
        '
        Me.txtDpp.ReadOnly = True
        Me.txtDpp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDpp.Location = New System.Drawing.Point(12, 252)
        Me.txtDpp.Name = "txtDpp"
        Me.txtDpp.Size = New System.Drawing.Size(160, 20)
        Me.txtDpp.TabIndex = 14
        '
        'chkTarif20
        '
        Me.chkTarif20.AutoCheck = False
        Me.chkTarif20.Location = New System.Drawing.Point(180, 252)
        Me.chkTarif20.Name = "chkTarif20"
        Me.chkTarif20.Size = New System.Drawing.Size(260, 20)
        Me.chkTarif20.TabIndex = 15
        Me.chkTarif20.Text = "Tarif lebih tinggi 20% (tidak memiliki NPWP)"
        '
        'txtTarif
        '
        Me.txtTarif.ReadOnly = True
        Me.txtTarif.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtTarif.Location = New System.Drawing.Point(12, 278)
        Me.txtTarif.Name = "txtTarif"
        Me.txtTarif.Size = New System.Drawing.Size(60, 20)
        Me.txtTarif.TabIndex = 16
        '
        'txtPph
        '
        Me.txtPph.ReadOnly = True
        Me.txtPph.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPph.Location = New System.Drawing.Point(12, 304)
        Me.txtPph.Name = "txtPph"
        Me.txtPph.Size = New System.Drawing.Size(160, 20)
        Me.txtPph.TabIndex = 17
        '
        'txtNpwpPot
        '
        Me.txtNpwpPot.ReadOnly = True
        Me.txtNpwpPot.Location = New System.Drawing.Point(12, 330)
        Me.txtNpwpPot.Name = "txtNpwpPot"
        Me.txtNpwpPot.Size = New System.Drawing.Size(160, 20)
        Me.txtNpwpPot.TabIndex = 18
        '
        'txtNamaPot
        '
        Me.txtNamaPot.ReadOnly = True
        Me.txtNamaPot.Location = New System.Drawing.Point(180, 330)
        Me.txtNamaPot.Name = "txtNamaPot"
        Me.txtNamaPot.Size = New System.Drawing.Size(268, 20)
        Me.txtNamaPot.TabIndex = 19
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(292, 366)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "Simpan"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(373, 366)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Batal"
        '
        'frmAddBpTidakFinal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 401)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.txtNomorBp)
        Me.Controls.Add(Me.cmbTgl)
        Me.Controls.Add(Me.txtNpwp)
        Me.Controls.Add(Me.txtNik)
        Me.Controls.Add(Me.txtNama)
        Me.Controls.Add(Me.txtAlamat)
        Me.Controls.Add(Me.chkWpln)
        Me.Controls.Add(Me.txtKodeNegara)
        Me.Controls.Add(Me.cmbKodePajak)
        Me.Controls.Add(Me.lblDesc)
        Me.Controls.Add(Me.txtHari)
        Me.Controls.Add(Me.txtBruto)
        Me.Controls.Add(Me.txtDpp)
        Me.Controls.Add(Me.chkTarif20)
        Me.Controls.Add(Me.txtTarif)
        Me.Controls.Add(Me.txtPph)
        Me.Controls.Add(Me.txtNpwpPot)
        Me.Controls.Add(Me.txtNamaPot)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddBpTidakFinal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bukti Potong Tidak Final"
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
    Friend WithEvents chkWpln As System.Windows.Forms.CheckBox
    Friend WithEvents txtKodeNegara As System.Windows.Forms.TextBox
    Friend WithEvents cmbKodePajak As System.Windows.Forms.ComboBox
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents txtHari As System.Windows.Forms.TextBox
    Friend WithEvents txtBruto As System.Windows.Forms.TextBox
    Friend WithEvents txtDpp As System.Windows.Forms.TextBox
    Friend WithEvents chkTarif20 As System.Windows.Forms.CheckBox
    Friend WithEvents txtTarif As System.Windows.Forms.TextBox
    Friend WithEvents txtPph As System.Windows.Forms.TextBox
    Friend WithEvents txtNpwpPot As System.Windows.Forms.TextBox
    Friend WithEvents txtNamaPot As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class

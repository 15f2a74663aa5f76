<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBiaya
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBiaya))
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMasaPajak = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblNpwp = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtBiaya1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBiaya2 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtBiaya3 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtBiaya4 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtBiaya5 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBiaya6 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtBiaya7 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtBiaya8 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBiaya9 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtBiaya10 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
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
        Me.Label2.Location = New System.Drawing.Point(220, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "NPWP :"
        '
        'lblNpwp
        '
        Me.lblNpwp.AutoSize = True
        Me.lblNpwp.Location = New System.Drawing.Point(270, 9)
        Me.lblNpwp.Name = "lblNpwp"
        Me.lblNpwp.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Biaya 1 :"
        '
        'txtBiaya1
        '
        Me.txtBiaya1.Location = New System.Drawing.Point(100, 35)
        Me.txtBiaya1.Name = "txtBiaya1"
        Me.txtBiaya1.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Biaya 2 :"
        '
        'txtBiaya2
        '
        Me.txtBiaya2.Location = New System.Drawing.Point(100, 61)
        Me.txtBiaya2.Name = "txtBiaya2"
        Me.txtBiaya2.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Biaya 3 :"
        '
        'txtBiaya3
        '
        Me.txtBiaya3.Location = New System.Drawing.Point(100, 87)
        Me.txtBiaya3.Name = "txtBiaya3"
        Me.txtBiaya3.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya3.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Biaya 4 :"
        '
        'txtBiaya4
        '
        Me.txtBiaya4.Location = New System.Drawing.Point(100, 113)
        Me.txtBiaya4.Name = "txtBiaya4"
        Me.txtBiaya4.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya4.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Biaya 5 :"
        '
        'txtBiaya5
        '
        Me.txtBiaya5.Location = New System.Drawing.Point(100, 139)
        Me.txtBiaya5.Name = "txtBiaya5"
        Me.txtBiaya5.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya5.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 168)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Biaya 6 :"
        '
        'txtBiaya6
        '
        Me.txtBiaya6.Location = New System.Drawing.Point(100, 165)
        Me.txtBiaya6.Name = "txtBiaya6"
        Me.txtBiaya6.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya6.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 194)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Biaya 7 :"
        '
        'txtBiaya7
        '
        Me.txtBiaya7.Location = New System.Drawing.Point(100, 191)
        Me.txtBiaya7.Name = "txtBiaya7"
        Me.txtBiaya7.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya7.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 220)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Biaya 8 :"
        '
        'txtBiaya8
        '
        Me.txtBiaya8.Location = New System.Drawing.Point(100, 217)
        Me.txtBiaya8.Name = "txtBiaya8"
        Me.txtBiaya8.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya8.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 246)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Biaya 9 :"
        '
        'txtBiaya9
        '
        Me.txtBiaya9.Location = New System.Drawing.Point(100, 243)
        Me.txtBiaya9.Name = "txtBiaya9"
        Me.txtBiaya9.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya9.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 272)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Biaya 10 :"
        '
        'txtBiaya10
        '
        Me.txtBiaya10.Location = New System.Drawing.Point(100, 269)
        Me.txtBiaya10.Name = "txtBiaya10"
        Me.txtBiaya10.Size = New System.Drawing.Size(150, 20)
        Me.txtBiaya10.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 299)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Jumlah :"
        '
        'txtTotal
        '
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Location = New System.Drawing.Point(100, 296)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(150, 20)
        Me.txtTotal.TabIndex = 11
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(175, 325)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "Simpan"
        '
        'frmBiaya
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 360)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNpwp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtBiaya1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBiaya2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBiaya3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBiaya4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtBiaya5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtBiaya6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtBiaya7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtBiaya8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBiaya9)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtBiaya10)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBiaya"
        Me.Text = "Daftar Biaya (1721-V)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblNpwp As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya4 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya5 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya6 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya8 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya9 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtBiaya10 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class

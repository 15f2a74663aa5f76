<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateSPT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateSPT))
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtMasa = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtTahun = New System.Windows.Forms.ComboBox
        Me.rdNormal = New System.Windows.Forms.RadioButton
        Me.rdPembetulan = New System.Windows.Forms.RadioButton
        Me.btnBuat = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Masa Pajak :"
        '
        'dtMasa
        '
        Me.dtMasa.Items.AddRange(New Object() {"", "Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.dtMasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dtMasa.Location = New System.Drawing.Point(100, 12)
        Me.dtMasa.Name = "dtMasa"
        Me.dtMasa.Size = New System.Drawing.Size(120, 21)
        Me.dtMasa.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Tahun Pajak :"
        '
        'dtTahun
        '
        Me.dtTahun.Items.AddRange(New Object() {"", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.dtTahun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dtTahun.Location = New System.Drawing.Point(100, 41)
        Me.dtTahun.Name = "dtTahun"
        Me.dtTahun.Size = New System.Drawing.Size(80, 21)
        Me.dtTahun.TabIndex = 2
        '
        'rdNormal
        '
        Me.rdNormal.AutoSize = True
        Me.rdNormal.Checked = True
        Me.rdNormal.Location = New System.Drawing.Point(100, 70)
        Me.rdNormal.Name = "rdNormal"
        Me.rdNormal.Size = New System.Drawing.Size(70, 17)
        Me.rdNormal.TabIndex = 3
        Me.rdNormal.TabStop = True
        Me.rdNormal.Text = "Normal"
        '
        'rdPembetulan
        '
        Me.rdPembetulan.AutoSize = True
        Me.rdPembetulan.Location = New System.Drawing.Point(180, 70)
        Me.rdPembetulan.Name = "rdPembetulan"
        Me.rdPembetulan.Size = New System.Drawing.Size(85, 17)
        Me.rdPembetulan.TabIndex = 4
        Me.rdPembetulan.Text = "Pembetulan"
        '
        'btnBuat
        '
        Me.btnBuat.Location = New System.Drawing.Point(180, 100)
        Me.btnBuat.Name = "btnBuat"
        Me.btnBuat.Size = New System.Drawing.Size(75, 23)
        Me.btnBuat.TabIndex = 5
        Me.btnBuat.Text = "Buat"
        '
        'frmCreateSPT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 135)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtMasa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtTahun)
        Me.Controls.Add(Me.rdNormal)
        Me.Controls.Add(Me.rdPembetulan)
        Me.Controls.Add(Me.btnBuat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCreateSPT"
        Me.Text = "Buat SPT Baru"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtMasa As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtTahun As System.Windows.Forms.ComboBox
    Friend WithEvents rdNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rdPembetulan As System.Windows.Forms.RadioButton
    Friend WithEvents btnBuat As System.Windows.Forms.Button
End Class

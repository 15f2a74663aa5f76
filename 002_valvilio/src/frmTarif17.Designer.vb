<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTarif17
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTarif17))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgtarif = New System.Windows.Forms.DataGridView()
        Me.lapis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.batas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tarif = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgtarif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(243, 187)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Simpan"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tarif Pasal 17 Berlapis"
        '
        'dgtarif
        '
        Me.dgtarif.AllowUserToAddRows = False
        Me.dgtarif.AllowUserToDeleteRows = False
        Me.dgtarif.AllowUserToResizeColumns = False
        Me.dgtarif.AllowUserToResizeRows = False
        Me.dgtarif.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgtarif.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.lapis, Me.batas, Me.tarif})
        Me.dgtarif.Location = New System.Drawing.Point(15, 38)
        Me.dgtarif.Name = "dgtarif"
        Me.dgtarif.RowHeadersVisible = False
        Me.dgtarif.Size = New System.Drawing.Size(303, 143)
        Me.dgtarif.TabIndex = 1
        '
        'lapis
        '
        Me.lapis.HeaderText = "Lapis"
        Me.lapis.Name = "lapis"
        Me.lapis.ReadOnly = True
        Me.lapis.Width = 50
        '
        'batas
        '
        Me.batas.HeaderText = "Batas Atas (Rp)"
        Me.batas.Name = "batas"
        Me.batas.Width = 150
        '
        'tarif
        '
        Me.tarif.HeaderText = "Tarif (%)"
        Me.tarif.Name = "tarif"
        Me.tarif.Width = 100
        '
        'frmTarif17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 217)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgtarif)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTarif17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tarif Pasal 17 Berlapis"
        CType(Me.dgtarif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgtarif As System.Windows.Forms.DataGridView
    Friend WithEvents lapis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents batas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tarif As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

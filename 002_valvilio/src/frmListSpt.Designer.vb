<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListSpt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListSpt))
        Me.dgSPT = New System.Windows.Forms.DataGridView
        Me.colMasa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTahun = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFix = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnBuka = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'dgSPT
        '
        Me.dgSPT.AllowUserToAddRows = False
        Me.dgSPT.AllowUserToDeleteRows = False
        Me.dgSPT.ReadOnly = True
        Me.dgSPT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSPT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMasa, Me.colTahun, Me.colFix})
        Me.dgSPT.Location = New System.Drawing.Point(12, 12)
        Me.dgSPT.Name = "dgSPT"
        Me.dgSPT.Size = New System.Drawing.Size(330, 250)
        Me.dgSPT.TabIndex = 1
        '
        'colMasa
        '
        Me.colMasa.HeaderText = "Masa Pajak"
        Me.colMasa.Name = "colMasa"
        Me.colMasa.Width = 120
        '
        'colTahun
        '
        Me.colTahun.HeaderText = "Tahun Pajak"
        Me.colTahun.Name = "colTahun"
        Me.colTahun.Width = 90
        '
        'colFix
        '
        Me.colFix.HeaderText = "Pembetulan"
        Me.colFix.Name = "colFix"
        Me.colFix.Width = 80
        '
        'btnBuka
        '
        Me.btnBuka.Location = New System.Drawing.Point(267, 270)
        Me.btnBuka.Name = "btnBuka"
        Me.btnBuka.Size = New System.Drawing.Size(75, 23)
        Me.btnBuka.TabIndex = 2
        Me.btnBuka.Text = "Buka"
        '
        'frmListSpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 305)
        Me.Controls.Add(Me.dgSPT)
        Me.Controls.Add(Me.btnBuka)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmListSpt"
        Me.Text = "Daftar SPT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgSPT As System.Windows.Forms.DataGridView
    Friend WithEvents colMasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTahun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnBuka As System.Windows.Forms.Button
End Class

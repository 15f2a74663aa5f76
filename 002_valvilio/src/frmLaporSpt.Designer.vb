<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLaporSpt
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLaporSpt))
        Me.dtTahun = New System.Windows.Forms.ComboBox()
        Me.dtMasa = New System.Windows.Forms.ComboBox()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgSPT = New System.Windows.Forms.DataGridView()
        Me.colMasa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTahun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFix = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtssp402 = New System.Windows.Forms.TextBox()
        Me.txtssp401 = New System.Windows.Forms.TextBox()
        Me.txtssp100 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtpph402 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtpph401 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtpph100 = New System.Windows.Forms.TextBox()
        Me.txtssptotal = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtpphtotal = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        CType(Me.dgSPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtTahun
        '
        Me.dtTahun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dtTahun.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtTahun.FormattingEnabled = True
        Me.dtTahun.Items.AddRange(New Object() {"", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.dtTahun.Location = New System.Drawing.Point(276, 7)
        Me.dtTahun.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtTahun.Name = "dtTahun"
        Me.dtTahun.Size = New System.Drawing.Size(75, 26)
        Me.dtTahun.TabIndex = 25
        '
        'dtMasa
        '
        Me.dtMasa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dtMasa.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtMasa.FormattingEnabled = True
        Me.dtMasa.Items.AddRange(New Object() {"", "Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.dtMasa.Location = New System.Drawing.Point(73, 7)
        Me.dtMasa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtMasa.Name = "dtMasa"
        Me.dtMasa.Size = New System.Drawing.Size(127, 26)
        Me.dtMasa.TabIndex = 24
        '
        'btnFilter
        '
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.Location = New System.Drawing.Point(360, 7)
        Me.btnFilter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(85, 28)
        Me.btnFilter.TabIndex = 23
        Me.btnFilter.Text = "Cari"
        Me.btnFilter.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(208, 12)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Tahun:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Bulan:"
        '
        'dgSPT
        '
        Me.dgSPT.AllowUserToAddRows = False
        Me.dgSPT.AllowUserToDeleteRows = False
        Me.dgSPT.AllowUserToResizeColumns = False
        Me.dgSPT.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgSPT.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgSPT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSPT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colMasa, Me.colTahun, Me.colFix})
        Me.dgSPT.Location = New System.Drawing.Point(12, 54)
        Me.dgSPT.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dgSPT.Name = "dgSPT"
        Me.dgSPT.ReadOnly = True
        Me.dgSPT.RowHeadersVisible = False
        Me.dgSPT.RowHeadersWidth = 51
        Me.dgSPT.Size = New System.Drawing.Size(433, 398)
        Me.dgSPT.TabIndex = 20
        '
        'colMasa
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colMasa.DefaultCellStyle = DataGridViewCellStyle2
        Me.colMasa.HeaderText = "Masa"
        Me.colMasa.MinimumWidth = 6
        Me.colMasa.Name = "colMasa"
        Me.colMasa.ReadOnly = True
        Me.colMasa.Width = 150
        '
        'colTahun
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colTahun.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTahun.HeaderText = "Tahun"
        Me.colTahun.MinimumWidth = 6
        Me.colTahun.Name = "colTahun"
        Me.colTahun.ReadOnly = True
        Me.colTahun.Width = 75
        '
        'colFix
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colFix.DefaultCellStyle = DataGridViewCellStyle4
        Me.colFix.HeaderText = "Pembetulan"
        Me.colFix.MinimumWidth = 6
        Me.colFix.Name = "colFix"
        Me.colFix.ReadOnly = True
        Me.colFix.Width = 90
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(904, 54)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(121, 17)
        Me.Label14.TabIndex = 177
        Me.Label14.Text = "SSP/Pbk disetor"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(759, 54)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 17)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "PPh Terutang"
        '
        'txtssp402
        '
        Me.txtssp402.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtssp402.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtssp402.Location = New System.Drawing.Point(892, 130)
        Me.txtssp402.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtssp402.Name = "txtssp402"
        Me.txtssp402.ReadOnly = True
        Me.txtssp402.Size = New System.Drawing.Size(155, 24)
        Me.txtssp402.TabIndex = 175
        Me.txtssp402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtssp401
        '
        Me.txtssp401.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtssp401.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtssp401.Location = New System.Drawing.Point(892, 102)
        Me.txtssp401.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtssp401.Name = "txtssp401"
        Me.txtssp401.ReadOnly = True
        Me.txtssp401.Size = New System.Drawing.Size(155, 24)
        Me.txtssp401.TabIndex = 174
        Me.txtssp401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtssp100
        '
        Me.txtssp100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtssp100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtssp100.Location = New System.Drawing.Point(892, 74)
        Me.txtssp100.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtssp100.Name = "txtssp100"
        Me.txtssp100.ReadOnly = True
        Me.txtssp100.Size = New System.Drawing.Size(155, 24)
        Me.txtssp100.TabIndex = 173
        Me.txtssp100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(713, 134)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(14, 17)
        Me.Label12.TabIndex = 172
        Me.Label12.Text = ":"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(713, 106)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(14, 17)
        Me.Label10.TabIndex = 171
        Me.Label10.Text = ":"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(713, 78)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 17)
        Me.Label9.TabIndex = 170
        Me.Label9.Text = ":"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(456, 134)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 17)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "PPh Final (KJS: 402)"
        '
        'txtpph402
        '
        Me.txtpph402.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtpph402.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpph402.Location = New System.Drawing.Point(736, 130)
        Me.txtpph402.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpph402.Name = "txtpph402"
        Me.txtpph402.ReadOnly = True
        Me.txtpph402.Size = New System.Drawing.Size(155, 24)
        Me.txtpph402.TabIndex = 168
        Me.txtpph402.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(456, 106)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 17)
        Me.Label6.TabIndex = 167
        Me.Label6.Text = "PPh Final (KJS: 401)"
        '
        'txtpph401
        '
        Me.txtpph401.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtpph401.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpph401.Location = New System.Drawing.Point(736, 102)
        Me.txtpph401.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpph401.Name = "txtpph401"
        Me.txtpph401.ReadOnly = True
        Me.txtpph401.Size = New System.Drawing.Size(155, 24)
        Me.txtpph401.TabIndex = 166
        Me.txtpph401.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(456, 78)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(239, 17)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "PPh Tidak Final (KJS: 100 && 104)"
        '
        'txtpph100
        '
        Me.txtpph100.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtpph100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpph100.Location = New System.Drawing.Point(736, 74)
        Me.txtpph100.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpph100.Name = "txtpph100"
        Me.txtpph100.ReadOnly = True
        Me.txtpph100.Size = New System.Drawing.Size(155, 24)
        Me.txtpph100.TabIndex = 164
        Me.txtpph100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtssptotal
        '
        Me.txtssptotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtssptotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtssptotal.Location = New System.Drawing.Point(892, 160)
        Me.txtssptotal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtssptotal.Name = "txtssptotal"
        Me.txtssptotal.ReadOnly = True
        Me.txtssptotal.Size = New System.Drawing.Size(155, 24)
        Me.txtssptotal.TabIndex = 181
        Me.txtssptotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtssptotal.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(713, 164)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 17)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = ":"
        Me.Label1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(456, 164)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 17)
        Me.Label4.TabIndex = 179
        Me.Label4.Text = "TOTAL"
        Me.Label4.Visible = False
        '
        'txtpphtotal
        '
        Me.txtpphtotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtpphtotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpphtotal.Location = New System.Drawing.Point(736, 160)
        Me.txtpphtotal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtpphtotal.Name = "txtpphtotal"
        Me.txtpphtotal.ReadOnly = True
        Me.txtpphtotal.Size = New System.Drawing.Size(155, 24)
        Me.txtpphtotal.TabIndex = 178
        Me.txtpphtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtpphtotal.Visible = False
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(892, 191)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(156, 34)
        Me.Button1.TabIndex = 182
        Me.Button1.Text = "Buat File CSV"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(481, 242)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(567, 52)
        Me.TextBox1.TabIndex = 183
        Me.TextBox1.Text = "1. Jumlah SSP/Pbk yang disetor tidak bisa kurang dari Jumlah PPh Terutang. Pastik" & _
    "an Kode Jenis Setoran (KJS) pada SSP/Pbk sesuai dengan Jenis PPh Terutang."
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(481, 295)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(567, 39)
        Me.TextBox2.TabIndex = 184
        Me.TextBox2.Text = "2. Laporkan file CSV yang telah dibuat beserta hardcopy dari formulir SPT Induk y" & _
    "ang telah ditandatangani ke KPP."
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Location = New System.Drawing.Point(481, 336)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(567, 54)
        Me.TextBox3.TabIndex = 185
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        '
        'frmLaporSpt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 463)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txtssptotal)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtpphtotal)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtssp402)
        Me.Controls.Add(Me.txtssp401)
        Me.Controls.Add(Me.txtssp100)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtpph402)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtpph401)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtpph100)
        Me.Controls.Add(Me.dtTahun)
        Me.Controls.Add(Me.dtMasa)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgSPT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmLaporSpt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pembuatan CSV untuk Pelaporan SPT"
        CType(Me.dgSPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtTahun As System.Windows.Forms.ComboBox
    Friend WithEvents dtMasa As System.Windows.Forms.ComboBox
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgSPT As System.Windows.Forms.DataGridView
    Friend WithEvents colMasa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTahun As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFix As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtssp402 As System.Windows.Forms.TextBox
    Friend WithEvents txtssp401 As System.Windows.Forms.TextBox
    Friend WithEvents txtssp100 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtpph402 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtpph401 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtpph100 As System.Windows.Forms.TextBox
    Friend WithEvents txtssptotal As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtpphtotal As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCetak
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCetak))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblMasaPajak = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn1721 = New System.Windows.Forms.Button()
        Me.btn1721im = New System.Windows.Forms.Button()
        Me.btn1721ii = New System.Windows.Forms.Button()
        Me.btn1721iy = New System.Windows.Forms.Button()
        Me.btn1721iv = New System.Windows.Forms.Button()
        Me.btn1721iii = New System.Windows.Forms.Button()
        Me.btn1721v = New System.Windows.Forms.Button()
        Me.chkDirect = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Klik pada form yang akan dicetak:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(93, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(131, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Formulir SPT Induk"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(92, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(302, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Daftar Pemotongan Pajak (Satu Masa Pajak)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(92, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(309, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Daftar Pemotongan Pajak (Satu Tahun Pajak)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(93, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(212, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Daftar Bukti Potong Tidak Final"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(92, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(172, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Daftar Bukti Potong Final"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(93, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 16)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Daftar SSP/Pbk"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(93, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Daftar Biaya"
        '
        'lblMasaPajak
        '
        Me.lblMasaPajak.AutoSize = True
        Me.lblMasaPajak.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMasaPajak.Location = New System.Drawing.Point(113, 7)
        Me.lblMasaPajak.Name = "lblMasaPajak"
        Me.lblMasaPajak.Size = New System.Drawing.Size(145, 19)
        Me.lblMasaPajak.TabIndex = 182
        Me.lblMasaPajak.Text = "05 - 2013 (Normal)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 19)
        Me.Label9.TabIndex = 181
        Me.Label9.Text = "Masa Pajak :"
        '
        'btn1721
        '
        Me.btn1721.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721.Location = New System.Drawing.Point(12, 61)
        Me.btn1721.Name = "btn1721"
        Me.btn1721.Size = New System.Drawing.Size(75, 23)
        Me.btn1721.TabIndex = 183
        Me.btn1721.Text = "1721"
        Me.btn1721.UseVisualStyleBackColor = True
        '
        'btn1721im
        '
        Me.btn1721im.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721im.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721im.Location = New System.Drawing.Point(12, 90)
        Me.btn1721im.Name = "btn1721im"
        Me.btn1721im.Size = New System.Drawing.Size(75, 23)
        Me.btn1721im.TabIndex = 184
        Me.btn1721im.Text = "1721-I"
        Me.btn1721im.UseVisualStyleBackColor = True
        '
        'btn1721ii
        '
        Me.btn1721ii.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721ii.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721ii.Location = New System.Drawing.Point(12, 148)
        Me.btn1721ii.Name = "btn1721ii"
        Me.btn1721ii.Size = New System.Drawing.Size(75, 23)
        Me.btn1721ii.TabIndex = 186
        Me.btn1721ii.Text = "1721-II"
        Me.btn1721ii.UseVisualStyleBackColor = True
        '
        'btn1721iy
        '
        Me.btn1721iy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721iy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721iy.Location = New System.Drawing.Point(12, 119)
        Me.btn1721iy.Name = "btn1721iy"
        Me.btn1721iy.Size = New System.Drawing.Size(75, 23)
        Me.btn1721iy.TabIndex = 185
        Me.btn1721iy.Text = "1721-I"
        Me.btn1721iy.UseVisualStyleBackColor = True
        '
        'btn1721iv
        '
        Me.btn1721iv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721iv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721iv.Location = New System.Drawing.Point(12, 206)
        Me.btn1721iv.Name = "btn1721iv"
        Me.btn1721iv.Size = New System.Drawing.Size(75, 23)
        Me.btn1721iv.TabIndex = 188
        Me.btn1721iv.Text = "1721-IV"
        Me.btn1721iv.UseVisualStyleBackColor = True
        '
        'btn1721iii
        '
        Me.btn1721iii.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721iii.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721iii.Location = New System.Drawing.Point(12, 177)
        Me.btn1721iii.Name = "btn1721iii"
        Me.btn1721iii.Size = New System.Drawing.Size(75, 23)
        Me.btn1721iii.TabIndex = 187
        Me.btn1721iii.Text = "1721-III"
        Me.btn1721iii.UseVisualStyleBackColor = True
        '
        'btn1721v
        '
        Me.btn1721v.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1721v.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1721v.Location = New System.Drawing.Point(12, 235)
        Me.btn1721v.Name = "btn1721v"
        Me.btn1721v.Size = New System.Drawing.Size(75, 23)
        Me.btn1721v.TabIndex = 189
        Me.btn1721v.Text = "1721-V"
        Me.btn1721v.UseVisualStyleBackColor = True
        '
        'chkDirect
        '
        Me.chkDirect.AutoSize = True
        Me.chkDirect.Location = New System.Drawing.Point(297, 34)
        Me.chkDirect.Name = "chkDirect"
        Me.chkDirect.Size = New System.Drawing.Size(104, 17)
        Me.chkDirect.TabIndex = 190
        Me.chkDirect.Text = "Cetak Langsung"
        Me.chkDirect.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(11, 275)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(383, 29)
        Me.TextBox1.TabIndex = 191
        Me.TextBox1.Text = "Selain Formulir SPT 1721 Induk, Formulir-Formulir yang dicetak lewat aplikasi ini" & _
            " tidak untuk dilaporkan ke KPP."
        '
        'frmCetak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 313)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.chkDirect)
        Me.Controls.Add(Me.btn1721v)
        Me.Controls.Add(Me.btn1721iv)
        Me.Controls.Add(Me.btn1721iii)
        Me.Controls.Add(Me.btn1721ii)
        Me.Controls.Add(Me.btn1721iy)
        Me.Controls.Add(Me.btn1721im)
        Me.Controls.Add(Me.btn1721)
        Me.Controls.Add(Me.lblMasaPajak)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCetak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menu Cetak SPT"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMasaPajak As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btn1721 As System.Windows.Forms.Button
    Friend WithEvents btn1721im As System.Windows.Forms.Button
    Friend WithEvents btn1721ii As System.Windows.Forms.Button
    Friend WithEvents btn1721iy As System.Windows.Forms.Button
    Friend WithEvents btn1721iv As System.Windows.Forms.Button
    Friend WithEvents btn1721iii As System.Windows.Forms.Button
    Friend WithEvents btn1721v As System.Windows.Forms.Button
    Friend WithEvents chkDirect As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class

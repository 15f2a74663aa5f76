<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Patch2126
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Patch2126))
        Me.txtpath = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnBrowseFolder = New System.Windows.Forms.Button()
        Me.txtPath2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnSelectDB = New System.Windows.Forms.Button()
        Me.btnPatch = New System.Windows.Forms.Button()
        Me.btnKeluar = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(3, 234)
        Me.txtpath.Margin = New System.Windows.Forms.Padding(4)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.ReadOnly = True
        Me.txtpath.Size = New System.Drawing.Size(481, 22)
        Me.txtpath.TabIndex = 5
        Me.txtpath.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(-1, 215)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Database yang Anda Gunakan :"
        Me.Label1.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(3, 86)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(616, 115)
        Me.RichTextBox1.TabIndex = 8
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-1, 217)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(289, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Lokasi File eSPT PPh Pasal 21-26 terinstall :"
        '
        'btnBrowseFolder
        '
        Me.btnBrowseFolder.BackgroundImage = My.Resources.Resources.Browse2
        Me.btnBrowseFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBrowseFolder.Location = New System.Drawing.Point(493, 225)
        Me.btnBrowseFolder.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBrowseFolder.Name = "btnBrowseFolder"
        Me.btnBrowseFolder.Size = New System.Drawing.Size(127, 39)
        Me.btnBrowseFolder.TabIndex = 11
        Me.btnBrowseFolder.UseVisualStyleBackColor = True
        '
        'txtPath2
        '
        Me.txtPath2.Location = New System.Drawing.Point(3, 236)
        Me.txtPath2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPath2.Name = "txtPath2"
        Me.txtPath2.ReadOnly = True
        Me.txtPath2.Size = New System.Drawing.Size(481, 22)
        Me.txtPath2.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(-1, 348)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "© Example Agency 2022"
        '
        'btnSelectDB
        '
        Me.btnSelectDB.BackgroundImage = My.Resources.Resources.Browse
        Me.btnSelectDB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSelectDB.Location = New System.Drawing.Point(493, 223)
        Me.btnSelectDB.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSelectDB.Name = "btnSelectDB"
        Me.btnSelectDB.Size = New System.Drawing.Size(127, 39)
        Me.btnSelectDB.TabIndex = 7
        Me.btnSelectDB.UseVisualStyleBackColor = True
        Me.btnSelectDB.Visible = False
        '
        'btnPatch
        '
        Me.btnPatch.BackgroundImage = My.Resources.Resources.Patch
        Me.btnPatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPatch.Location = New System.Drawing.Point(3, 266)
        Me.btnPatch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPatch.Name = "btnPatch"
        Me.btnPatch.Size = New System.Drawing.Size(617, 42)
        Me.btnPatch.TabIndex = 6
        Me.btnPatch.UseVisualStyleBackColor = True
        '
        'btnKeluar
        '
        Me.btnKeluar.BackgroundImage = My.Resources.Resources.Keluar
        Me.btnKeluar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKeluar.Location = New System.Drawing.Point(493, 324)
        Me.btnKeluar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnKeluar.Name = "btnKeluar"
        Me.btnKeluar.Size = New System.Drawing.Size(127, 41)
        Me.btnKeluar.TabIndex = 1
        Me.btnKeluar.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Patch_eSPT2126
        Me.PictureBox1.Location = New System.Drawing.Point(16, 1)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(604, 78)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Patch2126
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(627, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnBrowseFolder)
        Me.Controls.Add(Me.txtPath2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.btnSelectDB)
        Me.Controls.Add(Me.btnPatch)
        Me.Controls.Add(Me.txtpath)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnKeluar)
        Me.Controls.Add(Me.PictureBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Patch2126"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patch Aplikasi eSPT PPh Pasal 21-26 "
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnKeluar As System.Windows.Forms.Button
    Friend WithEvents btnSelectDB As System.Windows.Forms.Button
    Friend WithEvents btnPatch As System.Windows.Forms.Button
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnBrowseFolder As System.Windows.Forms.Button
    Friend WithEvents txtPath2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class

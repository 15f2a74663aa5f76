Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Pilih Database: opens the chosen database file, checks the login against db_user, and loads
''' the withholder from dat_profile into V_CNPWP and the status bar. No SPT is open afterwards.
''' </summary>
Public Class frmConnectDb

    Private Sub frmConnectDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPath.Text = V_DBPATH
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim opd As New OpenFileDialog
        opd.Filter = "Database File (*.accdb,*.mdb)|*.accdb;*.mdb"
        If opd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPath.Text = opd.FileName
        End If
    End Sub

    Private Sub btnMasuk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasuk.Click
        If txtPath.Text = "" Or txtUser.Text = "" Or txtPwd.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Call DisableMenu()
        Call DisableMenuSPT()
        If V_CONN IsNot Nothing Then V_CONN.Close()
        V_DBPATH = txtPath.Text
        Try
            OpenCon()
        Catch ex As Exception
            MessageBox.Show("Database tidak dapat dibuka", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        ' Ordinal comparison: the file's Option Compare Text would make "=" case-insensitive.
        Dim cmd As New OleDbCommand("SELECT * FROM db_user", V_CONN)
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        Dim cocok As Boolean = False
        If rd.Read Then
            cocok = String.Equals(txtUser.Text, rd(0).ToString, StringComparison.Ordinal) And String.Equals(txtPwd.Text, rd(1).ToString, StringComparison.Ordinal)
        End If
        If Not cocok Then
            rd.Close()
            MessageBox.Show("Username atau password salah", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            txtPwd.Text = ""
            txtPwd.Focus()
            Exit Sub
        End If
        rd.Close()
        cmd.CommandText = "select * from dat_profile"
        rd = cmd.ExecuteReader
        If rd.Read Then
            V_CNPWP = rd(0).ToString & rd(1).ToString & rd(2).ToString
            frmHome.statusNPWP.Text = "NPWP: " & FORMAT_NPWP(V_CNPWP)
            frmHome.statusNama.Text = "Nama: " & rd(3).ToString
        Else
            V_CNPWP = ""
            frmHome.statusNPWP.Text = "NPWP: <kosong>"
            frmHome.statusNama.Text = "Nama: <kosong>"
        End If
        rd.Close()
        V_CMASA = 0
        V_CTAHUN = 0
        V_CFIX = 0
        V_EDIT = 0
        frmHome.statusMasa.Text = "Masa Pajak yang sedang dibuka: <kosong>"
        Call EnableMenu()
        Me.Close()
    End Sub

    Private Sub txtUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPwd.Focus()
        End If
    End Sub

    Private Sub txtPwd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPwd.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnMasuk.Focus()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        txtPwd.UseSystemPasswordChar = Not CheckBox1.Checked
    End Sub
End Class

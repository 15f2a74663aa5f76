Option Compare Text
Imports System.Data.OleDb
Public Class frmChangePwd

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click
        ' Or evaluates both sides, so leaving either field empty shows the error and returns focus
        ' to the old-password box.
        If olpwd.Text = "" Or nupwd.Text = "" Then
            MessageBox.Show("Password belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            olpwd.Focus()
        Else
            OpenCon()
            'cek password
            Dim CMDs As New OleDbCommand("SELECT * FROM db_user", V_CONN)
            Dim rds As OleDbDataReader
            rds = CMDs.ExecuteReader
            rds.Read()
            ' Only the first row of db_user is read, and its second column is taken as the stored
            ' password; the ordinal comparison is case-sensitive despite Option Compare Text.
            If Not String.Equals(olpwd.Text, rds(1).ToString, StringComparison.Ordinal) Then
                rds.Close()
                MessageBox.Show("Password lama salah", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                olpwd.Text = ""
                olpwd.Focus()
            Else
                ' The reader must be closed before the same connection runs the UPDATE, since an
                ' open reader blocks further commands on it.
                rds.Close()
                'ubah password
                CMDs.Connection = V_CONN
                ' With no WHERE clause, every row in db_user receives the new password.
                CMDs.CommandText = ("UPDATE [db_user] SET [password] = ?")
                ' OleDb binds the ? placeholder by position, so the parameter name is ignored and
                ' only the order matters.
                CMDs.Parameters.AddWithValue("@password", nupwd.Text)
                CMDs.ExecuteNonQuery()
                MessageBox.Show("Password telah berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub olpwd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles olpwd.KeyDown
        ' Enter moves focus from old password to new password, then to the button.
        If e.KeyCode = Keys.Enter Then
            nupwd.Focus()
        End If
    End Sub

    Private Sub nupwd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nupwd.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnUbah.Focus()
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checking the box shows both passwords as plain text; unchecking masks them again.
        If CheckBox1.Checked = True Then
            olpwd.UseSystemPasswordChar = False
            nupwd.UseSystemPasswordChar = False
        Else
            olpwd.UseSystemPasswordChar = True
            nupwd.UseSystemPasswordChar = True
        End If
    End Sub
End Class

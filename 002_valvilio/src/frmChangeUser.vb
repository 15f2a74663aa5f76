Option Compare Text
Imports System.Data.OleDb
Public Class frmChangeUser

    Private Sub btnUbah_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbah.Click
        If olusr.Text = "" Or nuusr.Text = "" Then
            MessageBox.Show("Username belum diisi", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            olusr.Focus()
        Else
            OpenCon()
            'cek username
            Dim CMDs As New OleDbCommand("SELECT * FROM db_user", V_CONN)
            Dim rds As OleDbDataReader
            rds = CMDs.ExecuteReader
            rds.Read()
            If Not String.Equals(olusr.Text, rds(0).ToString, StringComparison.Ordinal) Then
                MessageBox.Show("Username lama salah", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
                olusr.Text = ""
                olusr.Focus()
            Else
                rds.Close()
                'ubah username
                CMDs.Connection = V_CONN
                CMDs.CommandText = ("UPDATE [db_user] SET [username] = ?")
                CMDs.Parameters.AddWithValue("@username", nuusr.Text)
                CMDs.ExecuteNonQuery()
                MessageBox.Show("Username telah berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub olusr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles olusr.KeyDown
        If e.KeyCode = Keys.Enter Then
            nuusr.Focus()
        End If
    End Sub

    Private Sub nuusr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nuusr.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnUbah.Focus()
        End If
    End Sub

End Class

Option Compare Text
Imports System.IO
''' <summary>
''' Compact Database: compacts a database file through DAO into a temporary copy that then
''' replaces it. The open connection lets go of the file first and takes it up again after.
''' </summary>
Public Class frmCompactDb

    Private Sub frmCompactDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPath.Text = V_DBPATH
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim opd As New OpenFileDialog
        opd.Filter = "Database File (*.accdb,*.mdb)|*.accdb;*.mdb"
        If opd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPath.Text = opd.FileName
        End If
    End Sub

    Private Sub btnCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCompact.Click
        If txtPath.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        If MessageBox.Show("Compact database " & txtPath.Text & "?", "Konfirmasi", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        Dim path As String = txtPath.Text
        Dim tmp As String = path & ".tmp"
        Dim wasOpen As Boolean = V_CONN IsNot Nothing And path = V_DBPATH
        Try
            If wasOpen Then V_CONN.Close()
            Dim dbe As Object = CreateObject("DAO.DBEngine.120")
            dbe.CompactDatabase(path, tmp)
            File.Delete(path)
            File.Move(tmp, path)
            If wasOpen Then OpenCon()
        Catch ex As Exception
            If File.Exists(tmp) Then File.Delete(tmp)
            MessageBox.Show("Compact database gagal: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
        MessageBox.Show("Compact database berhasil", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class

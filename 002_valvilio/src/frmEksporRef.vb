' Writes the three reference tables, ref_partner, ref_pegawaia1 and ref_pegawaia2, in full as CSV
' files into the folder in txtPath. Each file is headed by its import form's HEADER so those
' imports can read it back.
Option Compare Text
Imports System.IO
''' <summary>
''' Ekspor Referensi: writes Penerima Penghasilan, Pegawai A1 and Pegawai A2 into the chosen
''' folder, each as the file its import reads.
''' </summary>
Public Class frmEksporRef

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fbd As New FolderBrowserDialog
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPath.Text = fbd.SelectedPath
        End If
    End Sub

    Private Sub btnEkspor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEkspor.Click
        If txtPath.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' There is no period filter and the file names are fixed, since references belong to no
        ' SPT; a later export to the same folder uses the same names.
        TulisCsv(Path.Combine(txtPath.Text, "ref_partner.csv"), frmImporRefPartner.HEADER, "select * from ref_partner")
        TulisCsv(Path.Combine(txtPath.Text, "ref_pegawaia1.csv"), frmImporRefA1.HEADER, "select * from ref_pegawaia1")
        TulisCsv(Path.Combine(txtPath.Text, "ref_pegawaia2.csv"), frmImporRefA2.HEADER, "select * from ref_pegawaia2")
        MessageBox.Show("Ekspor Referensi berhasil", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
End Class

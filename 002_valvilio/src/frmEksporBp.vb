' Writes six CSV files for the open SPT (masa, tahun, pembetulan) into the folder in txtPath: the
' 1721-VI, 1721-VII, 1721-A1, 1721-A2, 1721-I detail and 1721-IV tables. Each file goes through
' TulisCsv with the header its import form checks and a query limited to that SPT. All six file
' names share one prefix built from the NPWP and the period.
Option Compare Text
Imports System.IO
''' <summary>
''' Ekspor Bukti Potong dan SSP: writes the open SPT's slips of each kind, its 1721-I list and its
''' SSP into the chosen folder, each as the file its import reads.
''' </summary>
Public Class frmEksporBp

    Private Sub frmEksporBp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pembetulan 0 is shown as the normal SPT; any other value is shown as its correction
        ' number.
        If V_CFIX = 0 Then
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Normal)"
        Else
            lblMasaPajak.Text = twoDigit(V_CMASA) & " - " & V_CTAHUN & " (Pembetulan ke-" & V_CFIX & ")"
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim fbd As New FolderBrowserDialog
        ' On cancel the previous path stays.
        If fbd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtPath.Text = fbd.SelectedPath
        End If
    End Sub

    Private Sub btnEkspor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEkspor.Click
        ' Only an empty path is refused here; whether the folder exists is not checked.
        If txtPath.Text = "" Then
            MessageBox.Show("Isian belum lengkap", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        ' The prefix is NPWP, masa, tahun and pembetulan, then an underscore, so each file's name
        ' carries the SPT it came from.
        Dim nama As String = V_CNPWP & twoDigit(V_CMASA) & V_CTAHUN & twoDigit(V_CFIX) & "_"
        ' Each query's three ? placeholders take V_CMASA, V_CTAHUN and V_CFIX, passed in that
        ' order after it.
        Dim filterSpt As String = " where masa=? and tahun=? and pembetulan=?"
        ' Reusing each import form's HEADER keeps the exported first line the same as the one that
        ' import compares against.
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-VI.csv"), frmImporBpTf.HEADER, "select * from dat_1721vi" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-VII.csv"), frmImporBpF.HEADER, "select * from dat_1721vii" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        ' The A1 file has the header frmImporBpA1 checks, its 41 columns in the table's order.
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-A1.csv"), "Masa Pajak;Tahun Pajak;Pembetulan;Nomor Bukti Potong;Masa Perolehan Awal;Masa Perolehan Akhir;NPWP;NIK;Nama;Alamat;Jenis Kelamin;Status PTKP;Jumlah Tanggungan;Nama Jabatan;WP Luar Negeri;Kode Negara;Kode Pajak;Jumlah 1;Jumlah 2;Jumlah 3;Jumlah 4;Jumlah 5;Jumlah 6;Jumlah 7;Jumlah 8;Jumlah 9;Jumlah 10;Jumlah 11;Jumlah 12;Jumlah 13;Jumlah 14;Jumlah 15;Jumlah 16;Jumlah 17;Jumlah 18;Jumlah 19;Jumlah 20;Status Pindah;NPWP Pemotong;Nama Pemotong;Tanggal Bukti Potong", _
                 "select * from dat_1721a1" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-A2.csv"), frmImporBpA2.HEADER, "select * from dat_1721a2" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-I.csv"), frmImporPot.HEADER, "select * from dat_1721i_detail" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        TulisCsv(Path.Combine(txtPath.Text, nama & "1721-IV.csv"), frmImporSsp.HEADER, "select * from dat_1721iv" & filterSpt, V_CMASA, V_CTAHUN, V_CFIX)
        ' Shown once all six writes have returned.
        MessageBox.Show("Ekspor Bukti Potong dan SSP berhasil", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub
End Class

Option Compare Text
''' <summary>
''' Impor Referensi Penerima Penghasilan into ref_partner: a ";"-separated file whose first line is HEADER, as Ekspor Referensi
''' writes it, each row checked as the reference form checks it; rejected rows go to the error log.
''' </summary>
Public Class frmImporRefPartner
    Friend Const HEADER As String = "NPWP;NIK;Nama;Alamat;WP Luar Negeri;Kode Negara"

    Private Sub btnGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGet.Click
        OpenFileDialog1.Filter = "CSV Files (*.csv*)|*.csv"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso TampilCsv(dgView, OpenFileDialog1.FileName, HEADER) Then
            txtPath.Text = OpenFileDialog1.FileName
            lblTotal.Text = dgView.Rows.Count
        End If
    End Sub

    Private Sub btnImpor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpor.Click
        If txtPath.Text = "" Then Exit Sub
        ImporCsv(txtPath.Text, HEADER, "refPartner", "ref_partner", {}, {}, AddressOf cekBaris)
    End Sub

    Private Function cekBaris(ByVal A() As String) As String
        Dim errorString As String = cekNpwp15(A(0), "NPWP")
        If A(2) = "" Then errorString = errorString & "Nama tidak diisi. "
        If A(4) <> "Y" And A(4) <> "N" Then errorString = errorString & "WP Luar Negeri tidak diisi dengan Y/N. "
        If Not cekNegara(A(5)) Then errorString = errorString & "Kode Negara yang dimasukkan tidak valid. "
        Return errorString
    End Function

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        OpenLog()
    End Sub
End Class

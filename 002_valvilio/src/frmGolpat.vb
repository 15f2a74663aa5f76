''' <summary>Kode > Golongan/Pangkat: a list of the civil servants' ranks, kept for reference.</summary>
Public Class frmGolpat
    Inherits frmKodeNama

    Public Sub New()
        MyBase.New("ref_golpat", "Golongan/Pangkat")
        Text = "Daftar Golongan/Pangkat"
        Label1.Text = "Golongan :"
        Label2.Text = "Pangkat :"
        kode.HeaderText = "Golongan"
        nama.HeaderText = "Pangkat"
    End Sub
End Class

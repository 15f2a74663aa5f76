' Lets a user view and change the percentage and limit stored in ref_tarif401_02. On load both
' boxes are filled from getLimit401_02 and getPersen401_02, with the limit shown through
' FORMAT_RUPIAH. Each box drops disallowed characters while typing. Saving writes both values in
' one UPDATE and closes the form only if it succeeds.
Option Compare Text

Imports System.Data.OleDb

Public Class frmTarif21Final

    Private Sub frmTarif21Final_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txt401limit.Text = FORMAT_RUPIAH(getLimit401_02)
        Me.txt401persen.Text = getPersen401_02()
    End Sub

    Private Sub txt401limit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt401limit.TextChanged
        Dim txtValue As String = txt401limit.Text
        Dim selStart As Integer = txt401limit.SelectionStart
        Dim minus As Integer
        Dim cAllowed As String = "1234567890."

        ' Every disallowed character is removed, but minus stays 1 however many were dropped, so
        ' the caret moves back by one position only.
        For a As Integer = 0 To txt401limit.Text.Length - 1
            Dim c As String = txt401limit.Text.Substring(a, 1)
            If cAllowed.Contains(c) = False Then
                txtValue = txtValue.Replace(c, String.Empty)
                minus = 1
            End If
        Next

        ' When characters were removed, this assignment raises TextChanged again, and that pass
        ' finds nothing left to strip.
        txt401limit.Text = txtValue

        If selStart - minus > -1 Then
            txt401limit.Select(selStart - minus, 0)
        End If
    End Sub

    Private Sub txt401persen_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt401persen.TextChanged
        Dim txtValue As String = txt401persen.Text
        Dim selStart As Integer = txt401persen.SelectionStart
        Dim minus As Integer
        ' Unlike the limit box, this box accepts digits only.
        Dim cAllowed As String = "1234567890"

        For a As Integer = 0 To txt401persen.Text.Length - 1
            Dim c As String = txt401persen.Text.Substring(a, 1)
            If cAllowed.Contains(c) = False Then
                txtValue = txtValue.Replace(c, String.Empty)
                minus = 1
            End If
        Next

        txt401persen.Text = txtValue

        If selStart - minus > -1 Then
            txt401persen.Select(selStart - minus, 0)
        End If
    End Sub


    Private Sub txt401limit_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt401limit.Leave
        Me.txt401limit.Text = FORMAT_RUPIAH(txt401limit.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If txt401limit.Text = "" Or txt401persen.Text = "" Then
            MessageBox.Show("Isian belum lengkap.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        ' Removing every dot turns "1.500.000" into "1500000" before the implicit conversion to
        ' Long.
        Dim vlimit As Long = txt401limit.Text.Replace(".", "")
        Dim vpersen As Integer = txt401persen.Text

        OpenCon()
        ' With no WHERE clause, every row of ref_tarif401_02 receives the new values.
        Dim str As String = "update ref_tarif401_02 set val_persen=" & vpersen & ",val_limit=" & vlimit
        Dim cmd As New OleDbCommand(str, V_CONN)

        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Tarif Uang Manfaat Pensiun/THT/JHT", ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            ' The form stays open with the entered values so the user can retry.
            Exit Sub
        End Try

        MessageBox.Show("Tarif berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class

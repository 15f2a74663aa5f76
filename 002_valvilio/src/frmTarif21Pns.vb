Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Edits the four values of ref_tarif402_01: two golongan limits and two percentages, all kept as
''' whole numbers.
''' </summary>
Public Class frmTarif21Pns

    Private Sub frmTarif21Pns_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Golongan val_gol1 is taxed at val_lower %, golongan val_gol2 at val_upper %, the golongan
        ' below val_gol1 at 0%.
        Me.txtgol1.Text = getGol1402_01()
        Me.txtlower.Text = getLower402_01()
        Me.txtgol2.Text = getGol2402_01()
        Me.txtupper.Text = getUpper402_01()
    End Sub

    ''' <summary>
    ''' Strips every non-digit from whichever of the four boxes changed. Setting Text raises this
    ''' event again, but that second pass finds nothing to strip, so it stops.
    ''' </summary>
    Private Sub txt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtgol1.TextChanged, txtlower.TextChanged, txtgol2.TextChanged, txtupper.TextChanged
        Dim txt As TextBox = sender
        Dim txtValue As String = txt.Text
        Dim selStart As Integer = txt.SelectionStart
        Dim minus As Integer
        Dim cAllowed As String = "1234567890"

        For a As Integer = 0 To txt.Text.Length - 1
            Dim c As String = txt.Text.Substring(a, 1)
            If cAllowed.Contains(c) = False Then
                ' Replace removes every copy of that character at once. The loop indexes txt.Text,
                ' not txtValue, so removals do not shift its positions.
                txtValue = txtValue.Replace(c, String.Empty)
                minus = 1
            End If
        Next

        ' minus is 1 whenever anything was removed, however many characters went. For example,
        ' typing "a" after "12" gives caret 3, then text "12" with caret 2.
        txt.Text = txtValue

        ' This keeps the caret start from going below zero.
        If selStart - minus > -1 Then
            txt.Select(selStart - minus, 0)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The digit filter means a non-empty box converts with CInt below.
        If txtgol1.Text = "" Or txtlower.Text = "" Or txtgol2.Text = "" Or txtupper.Text = "" Then
            MessageBox.Show("Isian belum lengkap.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If

        OpenCon()
        ' The statement has no WHERE clause, so every row of ref_tarif402_01 receives these values.
        Dim cmd As New OleDbCommand("update ref_tarif402_01 set val_lower=?,val_upper=?,val_gol1=?,val_gol2=?", V_CONN)
        ' The parameter order follows the statement's "?" order (lower, upper, gol1, gol2), not
        ' the order of the boxes on screen.
        cmd.Parameters.AddWithValue("@lower", CInt(txtlower.Text))
        cmd.Parameters.AddWithValue("@upper", CInt(txtupper.Text))
        cmd.Parameters.AddWithValue("@gol1", CInt(txtgol1.Text))
        cmd.Parameters.AddWithValue("@gol2", CInt(txtgol2.Text))

        ' Only the update is guarded. On failure the form stays open with the entries kept.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Tidak dapat menyimpan Tarif Imbalan PNS", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

        MessageBox.Show("Tarif berhasil diubah", "Konfirmasi", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Me.Close()
    End Sub
End Class

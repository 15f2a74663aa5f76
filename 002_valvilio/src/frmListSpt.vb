Option Compare Text
Imports System.Data.OleDb
''' <summary>
''' Buka SPT: lists every SPT in dat_spt and opens the chosen one. Only the latest pembetulan of a
''' masa may be changed; older ones open view-only.
''' </summary>
Public Class frmListSpt

    Private Sub frmListSpt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgSPT.Rows.Clear()
        OpenCon()
        ' Sorted by tahun, then masa, then pembetulan, so the pembetulan of one masa sit together
        ' in rising order. Column 0 shows the masa as a month name.
        Dim cmd As New OleDbCommand("select * from dat_spt order by tahun, masa, pembetulan", V_CONN)
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        While rd.Read
            dgSPT.Rows.Add(toMonthName(rd(0)), rd(1).ToString, rd(2).ToString)
        End While
        rd.Close()
    End Sub

    Private Sub btnBuka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuka.Click
        If dgSPT.Rows.Count = 0 Then Exit Sub
        ' The grid holds the masa as a month name, so toMonthNum turns it back into the number
        ' that the query below and the other forms use.
        V_CMASA = toMonthNum(dgSPT.CurrentRow.Cells(0).Value.ToString)
        V_CTAHUN = CInt(dgSPT.CurrentRow.Cells(1).Value.ToString)
        V_CFIX = CInt(dgSPT.CurrentRow.Cells(2).Value.ToString)
        OpenCon()
        Dim cmd As New OleDbCommand("select max(pembetulan) from dat_spt where masa=? and tahun=?", V_CONN)
        cmd.Parameters.AddWithValue("@masa", V_CMASA)
        cmd.Parameters.AddWithValue("@tahun", V_CTAHUN)
        Dim rd As OleDbDataReader = cmd.ExecuteReader
        rd.Read()
        ' Only the highest pembetulan of this masa and tahun opens with V_EDIT = 1. For example,
        ' with 0, 1 and 2 stored, choosing 1 opens view-only and choosing 2 opens editable.
        If V_CFIX = rd(0) Then
            V_EDIT = 1
        Else
            V_EDIT = 0
        End If
        rd.Close()
        Call BukaSPT()
        Me.Close()
    End Sub
End Class

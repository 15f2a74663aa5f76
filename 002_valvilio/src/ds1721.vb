''' <summary>
''' The lists the 1721 reports print, one table each. Every cell is text; column 0 holds the row
''' number.
''' </summary>
Public Class ds1721i
    Inherits DataSet

    ''' <summary>
    ''' Adds the only table this dataset holds. Its columns take the order of the array, so code
    ''' that fills a row by index must follow that same order.
    ''' </summary>
    Public Sub New()
        Dim tbl As DataTable = Tables.Add("tbl1721i")
        For Each col As String In {"no", "npwp", "nama", "nomor_bp", "tanggal_bp", "kode_pajak", "jml_bruto", "jml_pph", "masa_perolehan", "kode_negara"}
            tbl.Columns.Add(col)
        Next
    End Sub
End Class

''' <summary>
''' Has the columns of ds1721i, less masa_perolehan.
''' </summary>
Public Class ds1721ii
    Inherits DataSet

    Public Sub New()
        Dim tbl As DataTable = Tables.Add("tbl1721ii")
        For Each col As String In {"no", "npwp", "nama", "nomor_bp", "tanggal_bp", "kode_pajak", "jml_bruto", "jml_pph", "kode_negara"}
            tbl.Columns.Add(col)
        Next
    End Sub
End Class

''' <summary>
''' Has the columns of ds1721ii, less kode_negara.
''' </summary>
Public Class ds1721iii
    Inherits DataSet

    Public Sub New()
        Dim tbl As DataTable = Tables.Add("tbl1721iii")
        For Each col As String In {"no", "npwp", "nama", "nomor_bp", "tanggal_bp", "kode_pajak", "jml_bruto", "jml_pph"}
            tbl.Columns.Add(col)
        Next
    End Sub
End Class

Public Class ds1721iv
    Inherits DataSet

    Public Sub New()
        Dim tbl As DataTable = Tables.Add("tbl1721iv")
        ' Unlike the other three tables, npwp comes last here, and there is no nama, nomor_bp or
        ' kode_pajak column.
        For Each col As String In {"no", "jenis", "nomor", "tanggal", "keterangan", "jumlah", "npwp"}
            tbl.Columns.Add(col)
        Next
    End Sub
End Class

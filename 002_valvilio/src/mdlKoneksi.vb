Imports System.Data.OleDb
''' <summary>
''' The globals every screen shares: the one connection, the open database file and the open SPT
''' (masa, tahun, pembetulan), the profile NPWP, and the edit state the list and entry forms pass on.
''' </summary>
Module mdlKoneksi
    Public V_CONN As OleDbConnection
    ' Set by frmConnectDb; read by OpenCon and frmCompactDb.
    Public V_DBPATH As String = ""
    Public V_CTAHUN As Integer
    Public V_CMASA As Integer
    Public V_CFIX As Integer
    Public V_CNPWP As String = ""
    ' 1: the open SPT may be changed; 0: view only.
    Public V_EDIT As Integer
    ' 0: insert a new row; 1: update the row being edited.
    Public V_EDITMODE As Integer
    Public V_LOADVALUE As String = ""
    Public V_LOADVALUE2 As String = ""
    Friend Const V_DBPWD As String = "<DB_PASSWORD>"

    ''' <summary>
    ''' Creates the connection once and opens it only when it is not open, so commands that hold
    ''' V_CONN keep working. frmConnectDb closes it before pointing V_DBPATH at another file.
    ''' </summary>
    Public Sub OpenCon()
        Dim v_conn_str As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=""" & V_DBPATH & _
            """;Persist Security Info=True;Jet OLEDB:Database Password=" & V_DBPWD
        If V_CONN Is Nothing Then
            V_CONN = New OleDbConnection
            V_CONN.ConnectionString = v_conn_str
        End If
        If V_CONN.State <> ConnectionState.Open Then
            V_CONN.ConnectionString = v_conn_str
            V_CONN.Open()
        End If
    End Sub

    ''' <summary>
    ''' True when the Pegawai A2 reference holds at least one employee; only then is the A2 list
    ''' offered in December.
    ''' </summary>
    Public Function isA2() As Boolean
        OpenCon()
        Dim vcmd As New OleDbCommand("select count(*) from ref_pegawaia2", V_CONN)
        Dim vrdr As OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        vrdr.Read()
        isA2 = vrdr(0) > 0
        vrdr.Close()
    End Function
End Module

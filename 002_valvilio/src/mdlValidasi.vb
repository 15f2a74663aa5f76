' Validates tax identifiers and calendar values. It runs a check-digit test on nine-digit NPWP
' prefixes, does existence lookups against the KPP, country and tax-object tables through OpenCon
' and V_CONN, and counts days per month. cekNpwpBp chains the digit test with the KPP lookup, and
' cekNpwpLengkap reduces its message to a Boolean.
Option Compare Text

Module mdlValidasi


    ''' <summary>
    ''' Rejects input shorter than 9 characters or holding any non-digit, and accepts all zeros or a
    ''' 240 prefix outright. Otherwise it compares the ninth digit with a check digit computed from
    ''' the first eight. Characters after the ninth are ignored.
    ''' </summary>
    Public Function cekNPWP(ByVal _npwp9 As String, Optional ByVal nama_form As String = "", Optional ByVal nama_event As String = "") As Boolean

        If _npwp9.Length < 9 Or _npwp9 Like "*[!0-9]*" Then
            Return False
        ElseIf _npwp9 = "000000000" Then
            Return True
        ElseIf Left(_npwp9, 3) = "240" Then
            Return True
        Else
            'perhitungan checkdigit beberapa npwp
            Dim num1 As Integer = _npwp9.Substring(0, 1)
            Dim num2 As Integer = _npwp9.Substring(1, 1) * 2
            Dim num3 As Integer = _npwp9.Substring(2, 1)
            Dim num4 As Integer = _npwp9.Substring(3, 1) * 2
            Dim num5 As Integer = _npwp9.Substring(4, 1)
            Dim num6 As Integer = _npwp9.Substring(5, 1) * 2
            Dim num7 As Integer = _npwp9.Substring(6, 1)
            Dim num8 As Integer = _npwp9.Substring(7, 1) * 2

            ' Doubled digits from 10 to 18 are replaced by their digit sum, so 14 becomes 5.
            If num2 > 9 Then
                num2 = num2 - 9
            End If
            If num4 > 9 Then
                num4 = num4 - 9
            End If
            If num6 > 9 Then
                num6 = num6 - 9
            End If
            If num8 > 9 Then
                num8 = num8 - 9
            End If

            Dim paritas As Integer = num1 + num2 + num3 + num4 + num5 + num6 + num7 + num8
            ' The loop leaves the sum's last digit, except that multiples of 10 end at 10, which
            ' makes the expected digit 0. Example: 012345674 sums to 0+2+2+6+4+1+6+5 = 26, which
            ' reduces to 6, so the expected digit is 4 and it passes. A sum of 0 expects 10, which
            ' no digit matches.
            Do While paritas > 10
                paritas = paritas - 10
            Loop
            paritas = 10 - paritas
            If paritas <> _npwp9.Substring(8, 1) Then
                Return False
            Else
                Return True
            End If
        End If

    End Function

    ''' <summary>
    ''' A whole 15-digit NPWP: cekNPWP on the first nine digits, cekKpp on the next three; the last
    ''' three (the branch) are not checked.
    ''' </summary>
    Public Function cekNpwpLengkap(ByVal npwp As String) As Boolean
        Return cekNpwpBp(npwp, "NPWP") = ""
    End Function

    ''' <summary>
    ''' The 15-digit NPWP as frmImporBpA1 checks it: the first nine with cekNPWP, the next three as a
    ''' KPP code. Returns the message, or "" when it passes.
    ''' </summary>
    Public Function cekNpwpBp(ByVal npwp As String, ByVal nama As String) As String
        ' The length must be exactly 15 before either Substring call runs, since a shorter string
        ' would make Substring(9, 3) throw.
        If npwp.Length <> 15 Then Return nama & " yang dimasukkan tidak valid"
        If Not cekNPWP(npwp.Substring(0, 9)) Then Return nama & " yang dimasukkan tidak valid"
        If Not cekKpp(npwp.Substring(9, 3)) Then Return "Kode KPP pada " & nama & " yang dimasukkan tidak valid"
        Return ""
    End Function

    ''' <summary>
    ''' True when ref_kpp has a row with this code, and Nothing is looked up as an empty code.
    ''' </summary>
    Public Function cekKpp(ByVal kdkpp As String) As Boolean
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("SELECT * FROM ref_kpp where kode = ?", V_CONN)
        vcmd.Parameters.AddWithValue("@kode", If(kdkpp, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read Then
            cekKpp = True
        Else
            cekKpp = False
        End If
        vrdr.Close()
    End Function

    Public Function cekNegara(ByVal kdnegara As String) As Boolean
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("SELECT * FROM ref_kodeneg where kode = ?", V_CONN)
        vcmd.Parameters.AddWithValue("@kode", If(kdnegara, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        ' An empty code passes even when no row matches, and under VB string equality Nothing
        ' counts as empty too.
        If vrdr.Read Or kdnegara = "" Then
            cekNegara = True
        Else
            cekNegara = False
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' True when ref_kodeobj has a row for kdpajak, the same table getDescObjek reads.
    ''' </summary>
    Public Function cekKodePajak(ByVal kdpajak As String) As Boolean
        OpenCon()
        Dim vcmd As New OleDb.OleDbCommand("SELECT * FROM ref_kodeobj where kode = ?", V_CONN)
        vcmd.Parameters.AddWithValue("@kode", If(kdpajak, ""))
        Dim vrdr As OleDb.OleDbDataReader
        vrdr = vcmd.ExecuteReader()
        If vrdr.Read Then
            cekKodePajak = True
        Else
            cekKodePajak = False
        End If
        vrdr.Close()
    End Function

    ''' <summary>
    ''' Months outside 1..12 leave the default 0, and February defers to isLeapYear.
    ''' </summary>
    Public Function getMaxDay(ByVal valmonth As Integer, ByVal valyear As Integer) As Integer
        If valmonth = 1 Then getMaxDay = 31
        If valmonth = 2 Then
            If isLeapYear(valyear) Then
                getMaxDay = 29
            Else
                getMaxDay = 28
            End If
        End If
        If valmonth = 3 Then getMaxDay = 31
        If valmonth = 4 Then getMaxDay = 30
        If valmonth = 5 Then getMaxDay = 31
        If valmonth = 6 Then getMaxDay = 30
        If valmonth = 7 Then getMaxDay = 31
        If valmonth = 8 Then getMaxDay = 31
        If valmonth = 9 Then getMaxDay = 30
        If valmonth = 10 Then getMaxDay = 31
        If valmonth = 11 Then getMaxDay = 30
        If valmonth = 12 Then getMaxDay = 31

    End Function

    ''' <summary>
    ''' Gregorian rule: century years are leap only when divisible by 400, so 1900 is not and 2000
    ''' is. Other years need divisibility by 4, as with 2024.
    ''' </summary>
    Public Function isLeapYear(ByVal valyear As Integer) As Boolean
        If valyear Mod 100 = 0 Then
            If valyear Mod 400 = 0 Then
                isLeapYear = True
            Else
                isLeapYear = False
            End If
        Else
            If valyear Mod 4 = 0 Then
                isLeapYear = True
            Else
                isLeapYear = False
            End If
        End If
    End Function
End Module

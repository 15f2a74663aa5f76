' Converts between month numbers and Indonesian month names, pads and trims numeric strings, and
' formats money amounts and tax numbers for display. The functions share no state and call no one
' another. Most fall back to a fixed default such as "", "0", 0 or a string of zeros instead of
' failing on out-of-range input. Option Compare Text makes every string comparison here
' case-insensitive, so toMonthNum accepts "januari" as 1.
Option Compare Text
Imports System.Data.Common
Module mdlFormat
    ''' <summary>
    ''' Maps 1 to 12 onto Indonesian month names; any other number yields an empty string, which
    ''' toMonthNum turns back into 0.
    ''' </summary>
    Public Function toMonthName(ByVal num As Integer) As String
        toMonthName = ""
        If num = 1 Then toMonthName = "Januari"
        If num = 2 Then toMonthName = "Februari"
        If num = 3 Then toMonthName = "Maret"
        If num = 4 Then toMonthName = "April"
        If num = 5 Then toMonthName = "Mei"
        If num = 6 Then toMonthName = "Juni"
        If num = 7 Then toMonthName = "Juli"
        If num = 8 Then toMonthName = "Agustus"
        If num = 9 Then toMonthName = "September"
        If num = 10 Then toMonthName = "Oktober"
        If num = 11 Then toMonthName = "November"
        If num = 12 Then toMonthName = "Desember"

        Return toMonthName
    End Function

    ''' <summary>
    ''' Returns the month as two digits, so 3 gives "03"; numbers outside 1 to 12 give an empty
    ''' string.
    ''' </summary>
    Public Function toMonthDoubleDigit(ByVal num As Integer) As String
        toMonthDoubleDigit = ""
        If num = 1 Then toMonthDoubleDigit = "01"
        If num = 2 Then toMonthDoubleDigit = "02"
        If num = 3 Then toMonthDoubleDigit = "03"
        If num = 4 Then toMonthDoubleDigit = "04"
        If num = 5 Then toMonthDoubleDigit = "05"
        If num = 6 Then toMonthDoubleDigit = "06"
        If num = 7 Then toMonthDoubleDigit = "07"
        If num = 8 Then toMonthDoubleDigit = "08"
        If num = 9 Then toMonthDoubleDigit = "09"
        If num = 10 Then toMonthDoubleDigit = "10"
        If num = 11 Then toMonthDoubleDigit = "11"
        If num = 12 Then toMonthDoubleDigit = "12"
        Return toMonthDoubleDigit
    End Function

    ''' <summary>
    ''' Inverse of toMonthName; a name that matches none of the twelve gives 0.
    ''' </summary>
    Public Function toMonthNum(ByVal str As String) As Integer
        toMonthNum = 0
        If str = "Januari" Then toMonthNum = 1
        If str = "Februari" Then toMonthNum = 2
        If str = "Maret" Then toMonthNum = 3
        If str = "April" Then toMonthNum = 4
        If str = "Mei" Then toMonthNum = 5
        If str = "Juni" Then toMonthNum = 6
        If str = "Juli" Then toMonthNum = 7
        If str = "Agustus" Then toMonthNum = 8
        If str = "September" Then toMonthNum = 9
        If str = "Oktober" Then toMonthNum = 10
        If str = "November" Then toMonthNum = 11
        If str = "Desember" Then toMonthNum = 12
        Return toMonthNum
    End Function

    ''' <summary>
    ''' Keeps the third and fourth digits of the number, so 2024 gives "24"; it expects a four-digit
    ''' year, as fewer digits put Substring out of range and it throws.
    ''' </summary>
    Public Function toYearDoubleDigit(ByVal num As Integer) As String
        Return num.ToString.Substring(2, 2)
    End Function


    ''' <summary>
    ''' Formats an amount with grouped thousands, no decimals and negatives in brackets, so "-1500"
    ''' and "(1500)" both give "(1,500)", using the current culture's separator; input that
    ''' FormatNumber cannot read is caught and gives "0".
    ''' </summary>
    Public Function FORMAT_RUPIAH(ByVal str As String) As String
        Dim frontBkt As String = ""
        Dim backBkt As String = ""

        Try
            If str = "" Then
                ' The integer 0 is converted to the string "0" on return.
                FORMAT_RUPIAH = 0
                Exit Function
            End If
            If Mid(str, 1, 1) = "(" Then
                ' Drops the first and last characters, which are the brackets themselves.
                str = Mid(str, 2, str.Length - 2)
                frontBkt = "("
                backBkt = ")"
            ElseIf Mid(str, 1, 1) = "-" Then
                ' Every minus sign is removed, and cutting the first character after prefixing one
                ' leaves the bare digits, so "-1500" becomes "1500".
                str = "-" & Replace(str, "-", "")
                str = Mid(str, 2, str.Length)
                frontBkt = "("
                backBkt = ")"
            End If

            ' Zero comes back without brackets, so "(0)" and "-0" also give "0".
            If str = "0" Then
                FORMAT_RUPIAH = "0"
                Exit Function
            Else
                str = FormatNumber(str, 0, , , TriState.True)
            End If
            FORMAT_RUPIAH = frontBkt & str & backBkt
        Catch ex As Exception
            FORMAT_RUPIAH = "0"
        End Try
    End Function
    Public Function FORMAT_NPWP(ByVal str As String) As String
        Try
            If str.Trim = "" Then
                FORMAT_NPWP = ""
                Exit Function
            End If
            FORMAT_NPWP = Mid(str, 1, 2) & "." & Mid(str, 3, 3) & "." & Mid(str, 6, 3) & "." & Mid(str, 9, 1) & "-" & Mid(str, 10, 3) & "." & Mid(str, 13, 3)
        Catch ex As Exception
            FORMAT_NPWP = ""
        End Try
    End Function
    ''' <summary>
    ''' Left-pads with zeros to seven characters, so "42" gives "0000042"; an empty string or one
    ''' longer than seven gives "0000000".
    ''' </summary>
    Public Function sevenDigit(ByVal str As String) As String
        Dim num As Integer = str.Length
        sevenDigit = "0000000"
        If num = 7 Then sevenDigit = str
        If num = 6 Then sevenDigit = "0" & str
        If num = 5 Then sevenDigit = "00" & str
        If num = 4 Then sevenDigit = "000" & str
        If num = 3 Then sevenDigit = "0000" & str
        If num = 2 Then sevenDigit = "00000" & str
        If num = 1 Then sevenDigit = "000000" & str
    End Function
    ''' <summary>
    ''' Left-pads to two characters, so "5" gives "05", as BukaSPT needs for the month; empty input
    ''' or input longer than two gives "00".
    ''' </summary>
    Public Function twoDigit(ByVal str As String) As String
        Dim num As Integer = str.Length
        twoDigit = "00"
        If num = 2 Then twoDigit = str
        If num = 1 Then twoDigit = "0" & str
    End Function
    ''' <summary>
    ''' Drops the last three digits toward zero, since Mod keeps the sign of val: 12345 gives 12000
    ''' and -12345 gives -12000.
    ''' </summary>
    Public Function round1000(ByVal val As Long) As Long
        round1000 = val - (val Mod 1000)
    End Function
End Module

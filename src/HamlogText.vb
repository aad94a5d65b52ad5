' Parses fixed-width log records. A line is cut into sixteen fields by byte width. Helpers turn
' the frequency field into a band number, and the date, time and zone fields into a DateTime. The
' methods share only the width table, so they can be called in any order.
Imports System.Text.RegularExpressions
Imports System.Text

Public Class HamlogText

    ''' <summary>
    ''' Byte widths of the sixteen fields, in record order. They total 200, and NoOfLogItem is taken
    ''' from this table's length.
    ''' </summary>
    Private LogItemLength() As Integer = {7, 3, 6, 6, 7, 3, 12, 3, 6, 4, 1, 3, 3, 28, 54, 54}
    Public NoOfLogItem As Integer = LogItemLength.Length

    '
    ' Methods
    '
    Public Function SplitLogItem(ByVal buff As String) As String()
        ' Widths count bytes, not characters, so the text is measured in code page 932, where a
        ' double-byte character takes two bytes. A record shorter than 200 encoded bytes makes
        ' GetString throw.
        Dim enc As Encoding = Encoding.GetEncoding(932)
        Dim byteAry As Byte() = enc.GetBytes(buff)
        Dim log(NoOfLogItem - 1) As String

        Dim index As Integer = 0
        For i As Integer = 0 To NoOfLogItem - 1
            log(i) = enc.GetString(byteAry, index, LogItemLength(i)).Trim
            index += LogItemLength(i)
        Next

        Return log
    End Function

    Public Function BandDecode(ByVal freq As String) As Integer
        ' The tests run in order and the first match wins, which settles overlapping prefixes:
        ' "14.050" gives 5, "144" skips 5 and lands on 11, "24.9" gives 8, and "2400" falls
        ' through to 14. Any value containing a slash gives 16.
        If Regex.IsMatch(freq, "^.*\/.*") Then
            Return 16   'BandType.Unknown
        ElseIf Regex.IsMatch(freq, "^1\..*") Then
            Return 1    'BandType.b1_9
        ElseIf Regex.IsMatch(freq, "^3\..*") Then
            Return 2    'BandType.b3_5
        ElseIf Regex.IsMatch(freq, "^7.*") Then
            Return 3    'BandType.b7
        ElseIf Regex.IsMatch(freq, "^10.*") Then
            Return 4    'BandType.b10
        ElseIf Regex.IsMatch(freq, "^14$|^14[^45].*") Then
            Return 5    'BandType.b14
        ElseIf Regex.IsMatch(freq, "^18.*") Then
            Return 6    'BandType.b18   
        ElseIf Regex.IsMatch(freq, "^21.*") Then
            Return 7    'BandType.b21    
        ElseIf Regex.IsMatch(freq, "^24$|^24[^0-9].*") Then
            Return 8    'BandType.b24
        ElseIf Regex.IsMatch(freq, "^2[89].*") Then
            Return 9    'BandType.b28
        ElseIf Regex.IsMatch(freq, "^5[0-5].*") Then
            Return 10   'BandType.b50
        ElseIf Regex.IsMatch(freq, "^14[45].*") Then
            Return 11   'BandType.b145
        ElseIf Regex.IsMatch(freq, "^43.*") Then
            Return 12   'BandType.b430
        ElseIf Regex.IsMatch(freq, "^12.*") Then
            Return 13   'BandType.b1200
        ElseIf Regex.IsMatch(freq, "^24[0-9].*") Then
            Return 14   'BandType.b2400
        ElseIf Regex.IsMatch(freq, "^5[6-9].*") Then
            Return 15   'BandType.b5600
        Else
            Return 16   'BandType.Unknown
        End If
    End Function

    Public Function GetDateTime(ByVal _date As String, ByVal time As String, ByVal tz As String) As DateTime
        ' Date is yyMMdd and time is HHmm, each part converted from string to Integer implicitly.
        ' Two-digit years under 50 become 20xx, the rest 19xx.
        Dim yyyy As Integer = _date.Substring(0, 2)
        Dim mm As Integer = _date.Substring(2, 2)
        Dim dd As Integer = _date.Substring(4, 2)
        Dim hour As Integer = time.Substring(0, 2)
        Dim min As Integer = time.Substring(2, 2)

        Dim ts As TimeSpan = New TimeSpan(9, 0, 0)

        If yyyy < 50 Then
            yyyy += 2000
        Else
            yyyy += 1900
        End If

        Dim ret As DateTime = New DateTime(yyyy, mm, dd, hour, min, 0)
        ' Only "U" shifts the time, by nine hours: "240101", "2330", "U" gives 2024-01-02 08:30.
        If tz = "U" Then
            ret = ret.Add(ts)
        End If

        Return ret
    End Function
End Class

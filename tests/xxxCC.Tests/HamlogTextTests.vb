''' <summary>
''' 集計が拠って立つ HamlogText の規則: バイト単位の切り出し、バンドの判定、日時の変換。
''' </summary>
Public Class HamlogTextTests

    Private ReadOnly logText As New HamlogText

    <Fact>
    Public Sub SplitLogItemSlicesShiftJisBytesSoDoubleByteNameKeepsLaterFields()
        ' The four-kanji name takes 8 Shift_JIS bytes of its 12-byte field, so only byte-based
        ' slicing leaves date, time and zone in place.
        Dim log As String() = logText.SplitLogItem(Rec("JA1AAA", "7.025", "CW", "200131", "2330", "U", "山田太郎"))
        Assert.Equal(16, log.Length)
        Assert.Equal({"JA1AAA", "7.025", "CW", "山田太郎", "200131", "2330", "U"},
                     {log(LogItem.callsign), log(LogItem.freq), log(LogItem.mode), log(LogItem.name),
                      log(LogItem._date), log(LogItem.time), log(LogItem.tz)})
    End Sub

    ''' <summary>
    ''' Expected values follow the expanded report's column order counted from 1: 14 MHz is 5, 144
    ''' is 11, 2400 is 14 and 7/14 falls to 16 (etc).
    ''' </summary>
    <Theory>
    <InlineData("14", 5), InlineData("14.025", 5), InlineData("144", 11), InlineData("145.00", 11)>
    <InlineData("24.9", 8), InlineData("2400", 14), InlineData("7/14", 16)>
    Public Sub BandDecodeTellsBandsWithCommonLeadingDigitsApart(ByVal freq As String, ByVal band As Integer)
        Assert.Equal(band, logText.BandDecode(freq))
    End Sub

    ''' <summary>
    ''' Years 49 and below map to 20xx and 50 and up to 19xx; zone U adds nine hours, moving 2330
    ''' into the next day.
    ''' </summary>
    <Theory>
    <InlineData("491231", "1200", "J", "2049-12-31 12:00")>
    <InlineData("500101", "1200", "J", "1950-01-01 12:00")>
    <InlineData("120101", "2330", "U", "2012-01-02 08:30")>
    <InlineData("120101", "2330", "J", "2012-01-01 23:30")>
    Public Sub GetDateTimePivotsTwoDigitYearsAndShiftsUtcToJapanTime(ByVal _date As String, ByVal time As String, ByVal tz As String, ByVal expected As String)
        Assert.Equal(Date.Parse(expected), logText.GetDateTime(_date, time, tz))
    End Sub

End Class

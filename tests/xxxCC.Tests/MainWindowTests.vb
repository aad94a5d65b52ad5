Imports xxxCC.My

''' <summary>
''' FormXxxCC の仕事: 既定のインスタンスをプログラムと同じく Show し、設定は Load の前に入れる。
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    Private ReadOnly Settings As MySettings = MySettings.Default

    ''' <summary>初期化した設定に、保存済みのログ・結果ファイル、コールサインを入れる (起動画面なし)</summary>
    Private Sub Saved(ByVal log As String, Optional ByVal result As String = Nothing)
        Settings.Reset()
        Settings.MenuSettingShowStartupWindow = False
        Settings.MyCallsign = "ja1abc"
        Settings.LogFileName = log
        Settings.ResultFileName = If(result, NewResultFileName())
        Settings.TextBoxMinimumQsoCount = "1"
        Settings.CheckBoxIsExpanded = False
    End Sub

    Private Function Open(ByVal dialogs As Dialogs) As FormXxxCC
        Dim f As FormXxxCC = MyProject.Forms.FormXxxCC
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Function Open() As FormXxxCC
        Using New Dialogs()
            Return Open(Nothing)
        End Using
    End Function

    ''' <summary>集計開始を押し、FormDone の結果ファイル名を確かめて OK で閉じ、結果ファイルを読む</summary>
    Private Function Count(ByVal f As FormXxxCC) As String()
        Dim shown As String = Nothing
        Using New Dialogs(Sub(d)
                              shown = DirectCast(d, FormDone).LabelResultFileName.Text
                              DirectCast(d, FormDone).OK_Button.PerformClick()
                          End Sub)
            f.ButtonExec.PerformClick()
        End Using
        Assert.Equal(Settings.ResultFileName, shown)
        Return ReadReport(Settings.ResultFileName)
    End Function

    Private Function Rows(ByVal report As String()) As String()
        Return report.SkipWhile(Function(l) l <> "").Skip(1).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub CountWritesHeaderAndRowsAtOrAboveMinimumHighestFirst()
        Saved(WriteLog(Rec("JA1BBB", "7.025", "CW", "200101"), Rec("JA2CCC", "7.025", "CW", "200101"),
                       Rec("JA1AAA", "7.025", "SSB", "200102"), Rec("JA1BBB", "14.025", "FM", "200103"),
                       Rec("JA3DDD", "7.025", "CW", "200101"), Rec("JA3DDD", "7.025", "CW", "200101"),
                       Rec("JA3DDD", "7.025", "CW", "200101"), Rec("JA1AAA", "7.025", "CW", "200101")))
        Settings.TextBoxMinimumQsoCount = "2"
        Dim report As String() = Count(Open())

        Assert.Equal({"***", "*** ABCCC - ja1abc （集計日：" & Date.Today.ToShortDateString & "）", "***",
                      "*** 出力対象交信数：2 QSO以上", "*** 集計対象モード：ALL", "*** 集計対象期間　：全て", "***", "",
                      "    3 JA3DDD", "    2 JA1AAA", "    2 JA1BBB"}, report)
    End Sub

    <Fact>
    Public Sub CountByBandPutsEachContactInItsBandColumn()
        Saved(WriteLog(Rec("JA1AAA", "7.025", "CW", "200101"), Rec("JA1AAA", "14.025", "CW", "200101"),
                       Rec("JA1AAA", "145.00", "FM", "200101"), Rec("JA1AAA", "1200", "FM", "200101"),
                       Rec("JA1AAA", "14/21", "CW", "200101"), Rec("JA1AAA", "7.001", "CW", "200101"),
                       Rec("JA2BBB", "430.00", "FM", "200101")))
        Settings.CheckBoxIsExpanded = True
        Dim report As String() = Count(Open())

        Assert.Equal({"QSO  CALLSIGN 1.9 3.5   7  10  14  18  21  24  28  50 144 430 1.2 2.4 5.6 etc",
                      "   6 JA1AAA :           2       1                       1       1           1",
                      "   1 JA2BBB :                                               1                "}, Rows(report))
    End Sub

End Class

Imports xxxCC.My

''' <summary>
''' FormXxxCC の仕事: 既定のインスタンスをプログラムと同じく Show し、設定は Load の前に入れる。
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' The shared settings object the form loads from and saves to; every test fills it before
    ''' Open, since it carries over between tests.
    ''' </summary>
    Private ReadOnly Settings As MySettings = MySettings.Default
    Private seen As List(Of String)

    ''' <summary>初期化した設定に、保存済みのログ・結果ファイル、コールサインを入れる (起動画面なし)</summary>
    Private Sub Saved(ByVal log As String, Optional ByVal result As String = Nothing)
        ' Reset starts from defaults, then the startup window is turned off, a callsign is set so
        ' none is asked for, and a minimum of 1 makes every callsign appear.
        Settings.Reset()
        Settings.MenuSettingShowStartupWindow = False
        Settings.MyCallsign = "ja1abc"
        Settings.LogFileName = log
        ' With no result given, a fresh name is used whose file does not exist yet.
        Settings.ResultFileName = If(result, NewResultFileName())
        Settings.TextBoxMinimumQsoCount = "1"
        Settings.CheckBoxIsExpanded = False
    End Sub

    ''' <summary>プログラムと同じく既定のインスタンスを開き、その間のモーダルウィンドウに answers で応答する</summary>
    Private Function Open(ByVal ParamArray answers() As Action(Of Form)) As FormXxxCC
        Using d As New Dialogs(answers)
            ' The default instance is recreated after the previous one was closed and disposed, so
            ' each Open gets a fresh window that reads the settings in Load.
            Dim f As FormXxxCC = MyProject.Forms.FormXxxCC
            ' Load runs inside Show, so modal windows it opens are answered by Dialogs before Show
            ' returns.
            f.Show()
            Application.DoEvents()
            ' The list stays readable after the Dialogs timer is stopped.
            seen = d.Seen
            Return f
        End Using
    End Function

    ''' <summary>集計開始を押し、FormDone の結果ファイル名を確かめて OK で閉じ、結果ファイルを読む</summary>
    Private Function Count(ByVal f As FormXxxCC) As String()
        Dim shown As String = Nothing
        ' Press waits for the FormDone dialog; the answer records its label and closes it with OK.
        Press(f.ButtonExec, Sub(d)
                                shown = DirectCast(d, FormDone).LabelResultFileName.Text
                                DirectCast(d, FormDone).OK_Button.PerformClick()
                            End Sub)
        ' FormDone shows FileInfo.FullName, so this only matches because the settings hold full
        ' temp-folder paths.
        Assert.Equal(Settings.ResultFileName, shown)
        Return ReadReport(Settings.ResultFileName)
    End Function

    ''' <summary>ヘッダーの後の行</summary>
    Private Function Rows(ByVal report As String()) As String()
        ' The header ends at its first empty line; for a header of eight lines like the one below,
        ' rows start at index 8.
        Return report.SkipWhile(Function(l) l <> "").Skip(1).ToArray()
    End Function

    ''' <summary>コールサイン入力ウィンドウへの応答: 入力して設定、またはキャンセル</summary>
    Private Function Enter(ByVal callsign As String, Optional ByVal ok As Boolean = True) As Action(Of Form)
        Return Sub(w)
                   Dim s As SetCallsign = DirectCast(w, SetCallsign)
                   s.TextBoxMyCallsign.Text = callsign
                   If ok Then s.ButtonSet.PerformClick() Else s.ButtonCancel.PerformClick()
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every remaining window, including the default instance, so the next test opens a
        ' new one; ToList copies the list that closing changes.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub CountWritesHeaderAndRowsAtOrAboveMinimumHighestFirst()
        ' Totals across modes and bands: JA3DDD 3, JA1AAA 2 (SSB and CW), JA1BBB 2 (7 and 14 MHz),
        ' JA2CCC 1, which is under the minimum.
        Saved(WriteLog(Rec("JA1BBB", "7.025", "CW", "200101"), Rec("JA2CCC", "7.025", "CW", "200101"),
                       Rec("JA1AAA", "7.025", "SSB", "200102"), Rec("JA1BBB", "14.025", "FM", "200103"),
                       Rec("JA3DDD", "7.025", "CW", "200101"), Rec("JA3DDD", "7.025", "CW", "200101"),
                       Rec("JA3DDD", "7.025", "CW", "200101"), Rec("JA1AAA", "7.025", "CW", "200101")))
        Settings.TextBoxMinimumQsoCount = "2"
        Dim report As String() = Count(Open())

        ' Equal totals are ordered by callsign, so JA1AAA comes before JA1BBB.
        Assert.Equal({"***", "*** ABCCC - ja1abc （集計日：" & Date.Today.ToShortDateString & "）", "***",
                      "*** 出力対象交信数：2 QSO以上", "*** 集計対象モード：ALL", "*** 集計対象期間　：全て", "***", "",
                      "    3 JA3DDD", "    2 JA1AAA", "    2 JA1BBB"}, report)
    End Sub

    <Fact>
    Public Sub CountByBandPutsEachContactInItsBandColumn()
        ' 下限と順位は全バンドの合計で決まる
        Saved(WriteLog(Rec("JA3CCC", "7.025", "CW", "200101"), Rec("JA3CCC", "14.025", "CW", "200101"),
                       Rec("JA3CCC", "145.00", "FM", "200101"), Rec("JA3CCC", "1200", "FM", "200101"),
                       Rec("JA3CCC", "14/21", "CW", "200101"), Rec("JA3CCC", "7.001", "CW", "200101"),
                       Rec("JA2BBB", "430.00", "FM", "200101"), Rec("JA2BBB", "430.00", "FM", "200101"),
                       Rec("JA1AAA", "7.025", "CW", "200101")))
        Settings.CheckBoxIsExpanded = True
        Settings.TextBoxMinimumQsoCount = "2"
        Dim report As String() = Count(Open())

        ' JA3CCC: two 7 MHz records, one each on 14, 144 and 1.2 GHz, and 14/21 in etc; JA1AAA's
        ' single record is under the minimum.
        Assert.Equal({"QSO  CALLSIGN 1.9 3.5   7  10  14  18  21  24  28  50 144 430 1.2 2.4 5.6 etc",
                      "   6 JA3CCC :           2       1                       1       1           1",
                      "   2 JA2BBB :                                               2                "}, Rows(report))
    End Sub

    <Fact>
    Public Sub ModeChoiceCountsOnlyTheChosenModes()
        Saved(WriteLog(Rec("JA1CW", "7.0", "CW", "200101"), Rec("JA1SSB", "7.0", "SSB", "200101"), Rec("JA1USB", "7.0", "USB", "200101"),
                       Rec("JA1LSB", "7.0", "LSB", "200101"), Rec("JA1FM", "7.0", "FM", "200101"), Rec("JA1PSK", "7.0", "PSK", "200101"),
                       Rec("JA1RTT", "7.0", "RTT", "200101")))
        Dim f As FormXxxCC = Open()

        ' With every mode chosen, the mode panel is disabled and all seven records count,
        ' including FM.
        Assert.False(f.PanelMode.Enabled)
        Assert.Equal({"    1 JA1CW", "    1 JA1FM", "    1 JA1LSB", "    1 JA1PSK", "    1 JA1RTT", "    1 JA1SSB", "    1 JA1USB"}, Rows(Count(f)))

        f.CheckBoxModeAll.Checked = False
        Assert.True(f.PanelMode.Enabled)
        ' CW is still checked from the defaults; SSB also takes USB and LSB, while FM, PSK and RTT
        ' are left out.
        f.CheckBoxModeSSB.Checked = True
        Dim report As String() = Count(f)
        Assert.Equal("*** 集計対象モード：CW, SSB", report(4))
        Assert.Equal({"    1 JA1CW", "    1 JA1LSB", "    1 JA1SSB", "    1 JA1USB"}, Rows(report))

        f.CheckBoxModeCW.Checked = False
        f.CheckBoxModeSSB.Checked = False
        ' RTTY counts the RTT record, and the free-text mode box adds PSK.
        f.CheckBoxModeRTTY.Checked = True
        f.CheckBoxModeAny.Checked = True
        f.TextBoxModeAny.Text = "PSK"
        report = Count(f)
        Assert.Equal("*** 集計対象モード：RTTY, PSK", report(4))
        Assert.Equal({"    1 JA1PSK", "    1 JA1RTT"}, Rows(report))
    End Sub

    <Fact>
    Public Sub PeriodChoiceCountsContactsInYearMonthDayAndRange()
        ' E は UTC で 2020/01/31 23:30、日本時間では 2020/02/01
        Saved(WriteLog(Rec("A", "7.0", "CW", "191231"), Rec("B", "7.0", "CW", "200101"), Rec("C", "7.0", "CW", "200115"),
                       Rec("D", "7.0", "CW", "200131"), Rec("E", "7.0", "CW", "200131", "2330", "U"),
                       Rec("F", "7.0", "CW", "200201"), Rec("G", "7.0", "CW", "210101")))
        Settings.DateTimePicker2 = New Date(2020, 12, 31)
        Dim f As FormXxxCC = Open()
        Dim counted = Function(period As String) As String
                          Dim report As String() = Count(f)
                          Assert.Equal("*** 集計対象期間　：" & period, report(5))
                          ' Substring(6) drops the five-character count and its space, leaving the
                          ' callsign.
                          Return String.Join(",", Rows(report).Select(Function(r) r.Substring(6)))
                      End Function

        f.RadioButtonPeriodYear.Checked = True
        f.DateTimePicker1.Value = New Date(2020, 6, 15)
        ' Year 2020 takes B to F; A and G are in other years.
        Assert.Equal("B,C,D,E,F", counted("2020"))
        f.RadioButtonPeriodMonth.Checked = True
        f.DateTimePicker1.Value = New Date(2020, 1, 20)
        ' E falls into February once its UTC time is moved to Japan time, so January keeps B, C
        ' and D.
        Assert.Equal("B,C,D", counted("2020/01"))
        f.RadioButtonPeriodDay.Checked = True
        f.DateTimePicker1.Value = New Date(2020, 2, 1)
        Assert.Equal("E,F", counted("2020/02/01"))
        f.RadioButtonPeriodAny.Checked = True
        f.DateTimePicker1.Value = New Date(2020, 1, 15)
        f.DateTimePicker2.Value = New Date(2020, 1, 31)
        ' The range includes both end days: C on the 15th and D on the 31st.
        Assert.Equal("C,D", counted("2020/01/15 ～ 2020/01/31"))
    End Sub

    <Fact>
    Public Sub InputErrorsShowTheirMessageAndWriteNoReport()
        Dim log As String = WriteLog(Rec("JA1AAA", "7.0", "CW", "200101"))
        Saved(log)
        Dim f As FormXxxCC = Open()
        For Each bad As String In {"", "0", "abc"}
            f.TextBoxMinimumQsoCount.Text = bad
            ' Empty, zero and non-numeric input all give the same message, and focus goes back to
            ' the count box.
            Assert.Equal({"MessageBoxForm 出力対象QSOエラー: 出力対象QSO欄に1以上の数値を入力してください"}, Press(f.ButtonExec))
            Assert.Same(f.TextBoxMinimumQsoCount, f.ActiveControl)
        Next
        f.Close()

        Saved("")
        f = Open()
        Assert.Equal({"MessageBoxForm ログファイル未選択エラー: ログファイルを選択してください"}, Press(f.ButtonExec))
        f.Close()

        Saved(log, "")
        f = Open()
        Assert.Equal({"MessageBoxForm 結果ファイル未選択エラー: 結果ファイルを選択してください"}, Press(f.ButtonExec))
        f.Close()

        ' The second line is far shorter than a 200-byte record.
        Saved(WriteLog(Rec("JA1AAA", "7.0", "CW", "200101"), "JA1AAA  7.0"))
        f = Open()
        ' 終了日を使わない年なら開始日が後でも集計でき、任意期間に切り替えると止まる
        f.RadioButtonPeriodYear.Checked = True
        f.DateTimePicker2.Value = New Date(2020, 1, 1)
        f.DateTimePicker1.Value = New Date(2020, 1, 2)
        Assert.True(f.ButtonExec.Enabled)
        Assert.True(f.PanelPeriod.Enabled)
        f.RadioButtonPeriodAny.Checked = True
        ' In the range mode a start date after the end date disables the start button and the
        ' period panel until the dates are put in order.
        Assert.False(f.ButtonExec.Enabled)
        Assert.False(f.PanelPeriod.Enabled)
        f.DateTimePicker2.Value = New Date(2020, 1, 3)
        Assert.True(f.ButtonExec.Enabled)
        Assert.True(f.PanelPeriod.Enabled)

        Dim errors As List(Of String) = Press(f.ButtonExec)
        ' Reading the short record throws, and the exception name appears in the general error
        ' message box.
        Assert.StartsWith("MessageBoxForm エラーが発生しました: System.ArgumentOutOfRangeException", Assert.Single(errors))
        ' No report is written, and every control is enabled again after the failure.
        Assert.False(File.Exists(Settings.ResultFileName))
        Assert.True(f.Controls.Cast(Of Control).All(Function(c) c.Enabled))
    End Sub

    <Fact>
    Public Sub StartupWindowOkCarriesOnCancelClosesAndMenuTurnsItOff()
        Saved(WriteLog(Rec("JA1AAA", "7.0", "CW", "200101")))
        Settings.MenuSettingShowStartupWindow = True
        Dim f As FormXxxCC = Open(Sub(w) DirectCast(w, FormStartUp).OK_Button.PerformClick())
        Assert.Equal({"FormStartUp xxxCC - お願い"}, seen)
        Assert.True(f.Visible)

        ' The menu item turns the startup window off, so the next Open sees no modal window at
        ' all.
        f.MenuSettingShowStartupWindow.PerformClick()
        f.Close()
        f = Open()
        Assert.Empty(seen)
        f.Close()

        ' コールサイン未設定でも、キャンセルなら閉じるだけ
        Settings.MenuSettingShowStartupWindow = True
        Settings.MyCallsign = ""
        f = Open(Sub(w) DirectCast(w, FormStartUp).Cancel_Button.PerformClick())
        Assert.Equal({"FormStartUp xxxCC - お願い"}, seen)
        Assert.True(f.IsDisposed)
        ' Cancel leaves the startup setting on, so the window appears again next time.
        Assert.True(Settings.MenuSettingShowStartupWindow)
    End Sub

    <Fact>
    Public Sub CallsignIsAskedAtStartMakesTheTitleAndCanBeChanged()
        Saved(WriteLog(Rec("JA1AAA", "7.0", "CW", "200101")))
        Settings.MyCallsign = ""
        Dim f As FormXxxCC = Open(Enter("ja1abc"))
        ' An empty callsign makes Load ask for one; the title is built from it and also heads the
        ' report.
        Assert.Equal({"SetCallsign xxxCC - コールサインの入力"}, seen)
        Assert.Equal("ABCCC - ja1abc", f.Text)
        Assert.StartsWith("*** ABCCC - ja1abc （集計日：", Count(f)(1))

        Press(f.MenuSettingCallsign, Enter("jr1xyz/3"))
        ' The title takes the letters after the digit and drops the /3 portion: jr1xyz/3 gives
        ' XYZCC.
        Assert.Equal("XYZCC - jr1xyz/3", f.Text)
        Press(f.MenuSettingCallsign, Enter("jj1zzz", False))
        ' Cancelling the callsign window keeps the previous callsign and title.
        Assert.Equal("XYZCC - jr1xyz/3", f.Text)
    End Sub

    <Fact>
    Public Sub SettingsResetOkPutsDefaultsBackCancelChangesNothing()
        Dim log As String = WriteLog(Rec("JA1AAA", "7.0", "CW", "200101"))
        Saved(log)
        Settings.RadioButtonPeriodAll = False
        Settings.RadioButtonPeriodYear = True
        Dim f As FormXxxCC = Open()
        f.TextBoxMinimumQsoCount.Text = "2"
        f.CheckBoxModeAll.Checked = False
        f.CheckBoxIsExpanded.Checked = False

        Press(f.MenuSettingReset, Sub(w) DirectCast(w, SettingResetWarning).Cancel_Button.PerformClick())
        ' Cancel leaves both the saved settings and the unsaved edits in the window untouched.
        Assert.True(f.RadioButtonPeriodYear.Checked)
        Assert.Equal("2", f.TextBoxMinimumQsoCount.Text)
        Assert.Equal(Path.GetFileName(log), f.LabelLogFileName.Text)
        Assert.Equal("ABCCC - ja1abc", f.Text)
        Assert.False(f.MenuSettingShowStartupWindow.Checked)

        Press(f.MenuSettingReset, Sub(w) DirectCast(w, SettingResetWarning).OK_Button.PerformClick())
        ' OK brings back the defaults in the window itself: period All, no files, no callsign,
        ' startup window on, minimum 100, all modes and expanded output.
        Assert.True(f.RadioButtonPeriodAll.Checked)
        Assert.Equal("設定してください", f.LabelLogFileName.Text)
        Assert.Equal("設定してください", f.LabelResultFileName.Text)
        Assert.Equal("xxxCC", f.Text)
        Assert.True(f.MenuSettingShowStartupWindow.Checked)
        Assert.Equal("100", f.TextBoxMinimumQsoCount.Text)
        Assert.True(f.CheckBoxModeAll.Checked)
        Assert.True(f.CheckBoxIsExpanded.Checked)
        ' With the file names cleared, the start button stops at the missing log file.
        Assert.Equal({"MessageBoxForm ログファイル未選択エラー: ログファイルを選択してください"}, Press(f.ButtonExec))
    End Sub

    <Fact>
    Public Sub AboutMenuOpensFormAboutWithProductName()
        Saved("")
        Dim product As String = Nothing
        Press(Open().MenuHelpAbout, Sub(w)
                                        product = DirectCast(w, FormAbout).LabelProductName.Text
                                        DirectCast(w, FormAbout).OK_Button.PerformClick()
                                    End Sub)
        Assert.Equal("xxxCC", product)
    End Sub

    <Fact>
    Public Sub ClosingStoresPeriodFilesAndCallsignForTheNextLoad()
        Dim log As String = WriteLog(Rec("JA1AAA", "7.0", "CW", "200101"))
        Dim result As String = NewResultFileName()
        Saved(log, result)
        Dim f As FormXxxCC = Open()
        f.RadioButtonPeriodMonth.Checked = True
        Press(f.MenuSettingCallsign, Enter("jr1xyz"))
        ' Blanking the file settings shows that closing writes the window's own choices back
        ' rather than keeping what the settings held.
        Settings.LogFileName = ""
        Settings.ResultFileName = ""
        f.Close()

        Assert.Equal({False, False, True, False, False}, {Settings.RadioButtonPeriodAll, Settings.RadioButtonPeriodYear,
                     Settings.RadioButtonPeriodMonth, Settings.RadioButtonPeriodDay, Settings.RadioButtonPeriodAny})
        Assert.Equal({log, result, "jr1xyz"}, {Settings.LogFileName, Settings.ResultFileName, Settings.MyCallsign})
        f = Open()
        ' A new window reads the stored values back in Load.
        Assert.True(f.RadioButtonPeriodMonth.Checked)
        Assert.Equal(Path.GetFileName(log), f.LabelLogFileName.Text)
        Assert.Equal(Path.GetFileName(result), f.LabelResultFileName.Text)
        Assert.Equal("XYZCC - jr1xyz", f.Text)
    End Sub

    <Fact>
    Public Sub FileButtonsChooseLogAndResultFiles()
        Saved("", "")
        Dim log As String = WriteLog(Rec("JA1AAA", "7.0", "CW", "200101"))
        Dim result As String = NewResultFileName()
        Dim f As FormXxxCC = Open()
        Press(f.ButtonLogFileOpen, Choose(f.OpenFileDialog1, log))
        Press(f.ButtonResultFileSelect, Choose(f.SaveFileDialog1, result))

        Assert.Equal(Path.GetFileName(log), f.LabelLogFileName.Text)
        ' The result label carries the full path in its tooltip while the log label shows only the
        ' file name.
        Assert.Equal(result, f.ToolTip1.GetToolTip(f.LabelResultFileName))
        ' Count compares FormDone's path with this setting, so the chosen file is put there as
        ' well.
        Settings.ResultFileName = result
        Assert.Equal({"    1 JA1AAA"}, Rows(Count(f)))
    End Sub

    <Fact>
    Public Sub SettingsSavedFromDefaultsOpenTheWindowAtTheNextStart()
        ' 設定ファイルのない初めての起動: 既定値のまま開いて閉じ、終了時と同じく保存し、次の起動で読み直す
        Dim folder As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        ' Deletes the user settings files stored for the test host, so Reload finds no saved
        ' values.
        For Each config As String In Directory.GetFiles(folder, "user.config", SearchOption.AllDirectories).Where(Function(p) p.Contains("xxxCC.Tests"))
            File.Delete(config)
        Next
        Settings.Reload()
        Settings.MenuSettingShowStartupWindow = False
        Settings.MyCallsign = "ja1abc"
        Open().Close()
        ' Saving values that are still defaults goes through MySettings_SettingsSaving, which
        ' writes them out as values.
        Settings.Save()
        Settings.Reload()

        Dim f As FormXxxCC = Open()
        ' The start date saved from its default comes back intact in the reloaded window, along
        ' with the all-modes choice.
        Assert.Equal(New Date(2011, 12, 11), f.DateTimePicker1.Value)
        Assert.True(f.CheckBoxModeAll.Checked)
    End Sub

End Class

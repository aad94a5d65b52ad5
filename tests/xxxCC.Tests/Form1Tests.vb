Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' 旧版のウィンドウ Form1: 単独で作って開く。コールサインは1-7桁目、バンドは23-29桁目。
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly f As New Form1

    Public Sub New()
        Using New Dialogs()     ' Load のお願いを閉じる
            ' Load runs inside Show; a modal window it opens keeps a message loop in which the
            ' Dialogs timer closes it.
            f.Show()
            Application.DoEvents()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
    End Sub

    Private Sub ChooseFiles(ByVal log As String, ByVal result As String)
        ' Each button opens its file dialog modally; the Choose answer types the path and confirms
        ' it while the click is still running.
        Press(f.btnLogFileOpen, Choose(f.OpenFileDialog1, log))
        Press(f.btnResultFileOpen, Choose(f.SaveFileDialog1, result))
    End Sub

    <Fact>
    Public Sub StartCountsPlainAndByBandWithTitleFromCallsign()
        Dim log As String = WriteLog(Rec("JA1AAA", "7.025", "CW", "200101"), Rec("JA1AAA", "14.025", "CW", "200101"),
                                     Rec("JA1AAA", "145.00", "FM", "200101"), Rec("JA2BBB/", "1200", "FM", "200101"),
                                     Rec("JA2BBB", "14/21", "CW", "200101"), Rec("JA3CCC", "7.001", "CW", "200101"))
        Dim result As String = NewResultFileName()
        ChooseFiles(log, result)
        ' The title comes from the letters after the callsign's digit plus CC, so ja1abc becomes
        ' ABCCC.
        f.txtMyCallsign.Text = "ja1abc"
        ' A full-width digit is accepted as the minimum; the header below shows it as 2QSO.
        f.txtMinimumQsoCount.Text = "２"

        Assert.Equal({"MessageBoxForm ABCCC: 終了しました"}, Press(f.btnStart))
        Assert.Equal("ABCCC", f.Text)
        Dim header As String() = {"***", "*** ABCCC 2QSO以上 " & Date.Today.ToShortDateString & " ***", "***", ""}
        ' JA1AAA has three records; JA2BBB/ and JA2BBB count together as 2; JA3CCC's single record
        ' falls under the minimum of 2 and is left out.
        Assert.Equal(header.Concat({"    3 JA1AAA", "    2 JA2BBB"}), File.ReadAllLines(result))

        ' With no callsign the title falls back to xxxCC; the expanded report puts 14/21 under
        ' etc.
        f.txtMyCallsign.Text = ""
        f.cbIsExpanded.Checked = True
        Assert.Equal({"MessageBoxForm xxxCC: 終了しました"}, Press(f.btnStart))
        header(1) = "*** xxxCC 2QSO以上 " & Date.Today.ToShortDateString & " ***"
        Assert.Equal(header.Concat({"QSO  CALLSIGN 1.9 3.5   7  10  14  18  21  24  28  50 144 430 1.2 2.4 5.6 etc",
                                    "   3 JA1AAA :           1       1                       1                    ",
                                    "   2 JA2BBB :                                                   1           1"}),
                     File.ReadAllLines(result))
    End Sub

    <Fact>
    Public Sub StartShowsItsErrorsAndWritesNoReport()
        ' Checks run in this order: minimum count, log file, result file, so each step fixes one
        ' error to reach the next.
        f.txtMinimumQsoCount.Text = "0"
        Assert.Equal({"MessageBoxForm エラー: QSO数欄に0以上の数値を入力してください"}, Press(f.btnStart))
        f.txtMinimumQsoCount.Text = "1"
        Assert.Equal({"MessageBoxForm エラー: ログファイルを指定してください"}, Press(f.btnStart))
        ' The second log line is too short for the fixed columns, which surfaces as the file IO
        ' error and leaves no result file behind.
        Press(f.btnLogFileOpen, Choose(f.OpenFileDialog1, WriteLog(Rec("JA1AAA", "7.025", "CW", "200101"), "JA1")))
        Assert.Equal({"MessageBoxForm エラー: 出力ファイルを指定してください"}, Press(f.btnStart))

        Dim result As String = NewResultFileName()
        Press(f.btnResultFileOpen, Choose(f.SaveFileDialog1, result))
        Assert.Equal({"MessageBoxForm エラー: ファイルIOエラー"}, Press(f.btnStart))
        Assert.False(File.Exists(result))
        Assert.True(f.btnStart.Enabled)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensHelpWindow()
        ' タイトルバーの ? ボタンと同じく HelpButtonClicked を起こす
        Dim onHelp As MethodInfo = GetType(Form).GetMethod("OnHelpButtonClicked", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using d As New Dialogs(Sub(w) DirectCast(w, HelpWindow).ButtonClose.PerformClick())
            onHelp.Invoke(f, {New CancelEventArgs()})
            Assert.Equal({"HelpWindow xxxCC - ヘルプ"}, d.Seen)
        End Using
    End Sub

End Class

' Counts QSOs per callsign in a log text file and writes the callsigns with at least a chosen
' number of contacts to a result file, highest count first and ties by callsign. Form controls
' choose the log and result files, a period (all, year, month, day or a date range) and the modes;
' the radio-button handlers keep periodIndex in step, and getSelectedMode turns the mode
' checkboxes into a regex. Exec checks the inputs, locks the form, and runs either xxxCC for one
' total per callsign or e_xxxCC for totals split into band columns. Both routines read records
' through HamlogText, filter them with isDateInPeriod and the mode regex, tally them in a
' Dictionary, and write the writeResultHeader block before the rows. Load and FormClosing move the
' period, the file paths, the callsign and the startup-window flag between the controls and
' My.Settings.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Public Class FormXxxCC

    ''' <summary>
    ''' Full path of the chosen log. Nothing means no log is chosen yet: Exec rejects that, and
    ''' LogFileOpen then proposes a default name. Labels show only the file name, while the tooltip
    ''' holds the full path.
    ''' </summary>
    Private logFileName As String
    ''' <summary>
    ''' Full path of the output file, handled like logFileName; each counting run replaces this
    ''' file.
    ''' </summary>
    Private resultFileName As String
    ''' <summary>
    ''' Loaded from settings in Load. On close, the value saved is taken from SetCallsign instead,
    ''' so changes made in the callsign dialog are kept.
    ''' </summary>
    Private myCallsign As String
    Private mySuffix As String
    ''' <summary>
    ''' Chosen period: 0 all, 1 year, 2 month, 3 day, 4 range. Only the radio-button handlers set
    ''' it, and isDateInPeriod and writeResultHeader branch on the same values.
    ''' </summary>
    Private periodIndex As Integer
    ''' <summary>
    ''' Set by Exec's TryParse. The LINQ queries read it only when the result loop enumerates them,
    ''' so it must be valid before counting starts.
    ''' </summary>
    Private minimumQsoCount As Integer
    ''' <summary>
    ''' Filled by getSelectedMode: selectModeRegex is the pattern each record's mode field is tested
    ''' against, and selectMode is the readable list printed in the header.
    ''' </summary>
    Private selectModeRegex As String
    Private selectMode As String
    
    ''' <summary>
    ''' Shows the open dialog in the folder of the current log, if there is one. On Cancel, the
    ''' previous path and label stay unchanged.
    ''' </summary>
    Private Sub LogFileOpen()
        
        Dim logFileInfo As System.IO.FileInfo

        With OpenFileDialog1
            ' [ファイルの種類]に表示される選択肢を指定する
            .Filter = "テキスト文書|*.txt|全てのファイル|*.*"
            .Title = My.Application.Info.ProductName + " : ログファイルを開く"
            ' はじめに「ファイル名」で表示される文字列を指定する
            If logFileName = Nothing Then
                .FileName = "BAK0001.TXT"
            Else
                ' Building a FileInfo from the stored path splits it into folder and name, so the
                ' dialog reopens where the last log was.
                logFileInfo = New System.IO.FileInfo(logFileName)
                .InitialDirectory = logFileInfo.DirectoryName
                .FileName = logFileInfo.Name
            End If
            'ダイアログを表示する
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            If .ShowDialog() = DialogResult.OK Then
                logFileName = .FileName
                LabelLogFileName.Text = New System.IO.FileInfo(logFileName).Name
                ToolTip1.SetToolTip(LabelLogFileName, logFileName)
            End If
        End With

    End Sub
    
    ''' <summary>
    ''' Works like LogFileOpen but for the result file; with no earlier choice the name box starts
    ''' empty.
    ''' </summary>
    Private Sub ResultFileSelect()
        
        Dim resultFileInfo As System.IO.FileInfo

        With SaveFileDialog1
            ' [ファイルの種類]に表示される選択肢を指定する
            .Filter = "テキスト文書|*.txt|全てのファイル|*.*"
            .Title = My.Application.Info.ProductName + " : 結果ファイルを指定"
            ' はじめに「ファイル名」で表示される文字列を指定する
            If resultFileName = Nothing Then
                .FileName = Nothing
            Else
                resultFileInfo = New System.IO.FileInfo(resultFileName)
                .InitialDirectory = resultFileInfo.DirectoryName
                .FileName = resultFileInfo.Name
            End If
            'ダイアログを表示する
            'OKボタンがクリックされたとき、選択されたファイル名を表示する
            If .ShowDialog() = DialogResult.OK Then
                resultFileName = .FileName
                LabelResultFileName.Text = New System.IO.FileInfo(resultFileName).Name
                ToolTip1.SetToolTip(LabelResultFileName, resultFileName)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Builds the mode filter from the checkboxes and, as a side effect, sets both selectModeRegex
    ''' and selectMode. Each checked box appends "|" and its alternatives, and the leading "|" is
    ''' stripped at the end. Example: CW and SSB checked give "(CW)|(SSB)|(USB)|(LSB)" and the text
    ''' "CW, SSB".
    ''' </summary>
    Private Function getSelectedMode() As String
        selectModeRegex = ""
        selectMode = ""
        ' With ALL checked, the other boxes are ignored and ".*" accepts any mode field.
        If CheckBoxModeAll.Checked Then
            selectModeRegex = ".*" ' CheckBoxModeAllがチェックされていたら、selectModeRegexは、メソッドのreturnに設定される値
            selectMode = "ALL"
            Return selectModeRegex
        End If
        If CheckBoxModeCW.Checked Then
            selectModeRegex = selectModeRegex & "|(CW)"
            selectMode = selectMode & "CW, "
        End If
        If CheckBoxModeSSB.Checked Then
            selectModeRegex = selectModeRegex & "|(SSB)|(USB)|(LSB)"
            selectMode = selectMode & "SSB, "
        End If
        If CheckBoxModeRTTY.Checked Then
            selectModeRegex = selectModeRegex & "|(RTTY)|(TTY)|(RTT)"
            selectMode = selectMode & "RTTY, "
        End If
        If CheckBoxModeFM.Checked Then
            selectModeRegex = selectModeRegex & "|(FM)"
            selectMode = selectMode & "FM, "
        End If
        If CheckBoxModeAM.Checked Then
            selectModeRegex = selectModeRegex & "|(AM)"
            selectMode = selectMode & "AM, "
        End If
        If CheckBoxModeAny.Checked Then
            ' The free text is added as typed, so any regex characters in it act as pattern
            ' syntax. It also gets no ", " suffix: CW plus free text PSK gives "CW, PSK".
            selectModeRegex = selectModeRegex & "|(" & TextBoxModeAny.Text & ")"
            selectMode = selectMode & TextBoxModeAny.Text
        End If
        ' Removes the one "|" that the first appended alternative brought in.
        selectModeRegex = Regex.Replace(selectModeRegex, "^\|", "")
        ' A trailing ", " is present only when the free-text box is not used, and only then is
        ' anything removed.
        selectMode = Regex.Replace(selectMode, ", $", "")
        Return selectModeRegex
    End Function
    
    ''' <summary>
    ''' Tests a record's timestamp against periodIndex, using DateTimePicker1 as the single value or
    ''' start and DateTimePicker2 as the end. Year and month compare calendar parts; day and range
    ''' compare dates only, so the time of day never matters. An index outside 0 to 4 leaves retVal
    ''' at its default False.
    ''' </summary>
    Private Function isDateInPeriod(ByVal logDateTime As System.DateTime, ByVal periodIndex As Integer) As Boolean
        
        Dim retVal As Boolean
        
        Select Case periodIndex
            Case 0 '全て
                retVal = True
            Case 1 '年
                If logDateTime.Year = DateTimePicker1.Value.Year Then
                    retVal = True
                Else
                    retVal = False
                End If
            Case 2 '月
                ' Both year and month must match, so the same month in another year fails.
                If logDateTime.Year = DateTimePicker1.Value.Year And logDateTime.Month = DateTimePicker1.Value.Month Then
                    retVal = True
                Else
                    retVal = False
                End If
            Case 3 '日
                If System.DateTime.Compare(logDateTime.Date, DateTimePicker1.Value.Date) = 0 Then
                    retVal = True
                Else
                    retVal = False
                End If
            Case 4 '任意
                ' Both ends are inclusive, so a record dated on the end date itself passes.
                If System.DateTime.Compare(logDateTime.Date, DateTimePicker1.Value.Date) >= 0 And System.DateTime.Compare(logDateTime.Date, DateTimePicker2.Value.Date) <= 0 Then
                    retVal = True
                Else
                    retVal = False
                End If
        End Select
        Return retVal
    End Function
    
    ''' <summary>
    ''' Writes the fixed header block. It reads selectMode and minimumQsoCount, so Exec must have
    ''' run getSelectedMode first. The period text uses the same index as isDateInPeriod, so the
    ''' header describes the filter actually applied.
    ''' </summary>
    Private Sub writeResultHeader(ByVal myCallsign As String, ByVal writer As System.IO.StreamWriter, ByVal periodIndex As Integer)
        writer.WriteLine("***")
        ' The title comes from SetCallsign, which CreateTitle builds at startup and after a
        ' settings reset.
        writer.WriteLine("*** {0} （集計日：{1}）", SetCallsign.Title, Date.Today.ToShortDateString)
        writer.WriteLine("***")
        writer.WriteLine("*** 出力対象交信数：{0} QSO以上", minimumQsoCount)
        writer.WriteLine("*** 集計対象モード：{0}", selectMode)
        Dim periodText As String = ""
        Select Case periodIndex
            Case 0  '全て
                periodText = "全て"
            Case 1 '年
                periodText = DateTimePicker1.Value.Year.ToString("0000")
            Case 2 '月
                periodText = DateTimePicker1.Value.Year.ToString("0000") & "/" & DateTimePicker1.Value.Month.ToString("00")
            Case 3 '日
                periodText = DateTimePicker1.Value.Date.ToString("yyyy/MM/dd")
            Case 4 '任意
                periodText = DateTimePicker1.Value.Date.ToString("yyyy/MM/dd") & " ～ " _
                           & DateTimePicker2.Value.Date.ToString("yyyy/MM/dd")
        End Select
        writer.WriteLine("*** 集計対象期間　：{0}", periodText)
        writer.WriteLine("***")
        writer.WriteLine()
    End Sub
    
    ''' <summary>
    ''' Checks the QSO count, the log and the result file in that order and stops at the first
    ''' failure. It then locks the whole form while one counting routine runs and unlocks it
    ''' afterwards. Both routines catch their own exceptions, so the unlock loop is reached after an
    ''' error too.
    ''' </summary>
    Private Sub Exec()
        
        Dim ctrl As Control
        
        ' 出力対象QSO数が数値でなかったら、エラー表示をして return する
        If Int32.TryParse(TextBoxMinimumQsoCount.Text, minimumQsoCount) = False Or minimumQsoCount < 1 Then
            TextBoxMinimumQsoCount.SelectAll()
            TextBoxMinimumQsoCount.Focus()
            MessageBox.Show("出力対象QSO欄に1以上の数値を入力してください", _
                            "出力対象QSOエラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        
        ' ログファイル未選択なら、エラー表示をして return
        If logFileName = Nothing Then
            MessageBox.Show("ログファイルを選択してください", _
                            "ログファイル未選択エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        
        ' 結果ファイル未選択なら、エラー表示をして return
        If resultFileName = Nothing Then
            MessageBox.Show("結果ファイルを選択してください", _
                            "結果ファイル未選択エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        
        ' Disabling every control keeps the settings from changing while the file is being
        ' processed.
        For Each ctrl In Controls
            ctrl.Enabled = False
        Next ctrl
        
        minimumQsoCount = TextBoxMinimumQsoCount.Text
        
        ' Must run before counting, so the header lists the same modes the filter used.
        selectModeRegex = getSelectedMode()
        
        ' The checkbox chooses between one total per callsign and totals split by band.
        If CheckBoxIsExpanded.Checked Then
            e_xxxCC()
        Else
            Me.xxxCC()
        End If
        
        For Each ctrl In Controls
            ctrl.Enabled = True
        Next ctrl
        
    End Sub
    
    ''' <summary>
    ''' Counts matching records per callsign in one pass over the log, then writes every callsign
    ''' with at least minimumQsoCount QSOs. Records that fail the period or mode test are skipped.
    ''' </summary>
    Private Sub xxxCC()
        
        Dim logRec As String
        Dim logItems() As String
        Dim logDateTime As Date
        Dim originalLogFileStream As System.IO.FileStream = Nothing, resultFileStream As System.IO.FileStream = Nothing
        Dim originalLogFileReader As System.IO.StreamReader
        Dim writer As System.IO.StreamWriter
        Dim logText As HamlogText
        Dim doneForm As FormDone

        Try
            'HamlogTextインスタンスを生成
            logText = New HamlogText
            ' Only sizes the array; the result of SplitLogItem replaces it for each record.
            ReDim logItems(logText.NoOfLogItem - 1)

            ' コールサインをキーに、そのコールサインでのQSO数をValueに持つDictionary
            Dim callsignDictionary As New Dictionary(Of String, Integer)

            ' LINQ queries are deferred: this one is evaluated only in the For Each below, after
            ' the dictionary is filled, so it sees the final counts. Equal counts are ordered by
            ' callsign.
            Dim myQueryOfCallsignList = _
                    From callsignList In callsignDictionary _
                    Select callsignList.Key, callsignList.Value _
                    Where Value >= minimumQsoCount _
                    Order By Value Descending, Key '一旦Taskに定義すると型を覚えて宣言をくりかえさなくて済む。あと、名前を持つとforループもかける

            'ログファイルを開く
            originalLogFileStream = New System.IO.FileStream(logFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            ' Reads with code page 932, and the result file is written with the same code page.
            originalLogFileReader = New System.IO.StreamReader(originalLogFileStream, System.Text.Encoding.GetEncoding(932))

            Do While Not originalLogFileReader.EndOfStream
                'ログを１件取得する
                logRec = originalLogFileReader.ReadLine()
                ' Each line is one record; HamlogText splits it into fields, and the date, time
                ' and tz fields are combined into one DateTime for the period test.
                logItems = logText.SplitLogItem(logRec)
                logDateTime = logText.GetDateTime(logItems(LogItem._date), logItems(LogItem.time), logItems(LogItem.tz))

                ' IsMatch is unanchored, so an alternative matches anywhere inside the mode field.
                If isDateInPeriod(logDateTime, periodIndex) = True _
                        AndAlso Regex.IsMatch(logItems(LogItem.mode), selectModeRegex) = True Then

                    ' The first record for a callsign adds the key with 0, so the increment below
                    ' works for new and known callsigns alike. Keys are compared exactly, so
                    ' callsigns that differ only in case are counted separately.
                    If callsignDictionary.ContainsKey(logItems(LogItem.callsign)) = False Then
                        callsignDictionary.Add(logItems(LogItem.callsign), 0)
                    End If
                    callsignDictionary(logItems(LogItem.callsign)) += 1
                End If
            Loop
            originalLogFileReader.Close()
            originalLogFileStream.Close()

            '結果ファイル書き出しループ
            resultFileStream = New System.IO.FileStream(resultFileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            writer = New System.IO.StreamWriter(resultFileStream, System.Text.Encoding.GetEncoding(932))
            Me.writeResultHeader(myCallsign, writer, periodIndex)

            '■名前を持つと、タプルのメソッドをつかえる！
            For Each callsignList In myQueryOfCallsignList
                ' The count is right-aligned in five characters: 12 QSOs print as three spaces,
                ' "12", one space and then the callsign.
                writer.WriteLine("{0, 5:d} {1}", callsignList.Value, callsignList.Key)
            Next

            writer.Close()
            resultFileStream.Close()

            '処理完了を表示してから return する
            Me.Cursor = System.Windows.Forms.Cursors.Default
            doneForm = New FormDone
            ' The done form receives the path before ShowDialog so it can show it.
            doneForm.ResultFileName = resultFileName
            doneForm.ShowDialog()

        Catch ex As Exception
            ' Any failure while reading, parsing or writing ends up here; the Finally block then
            ' closes whichever stream was opened.
            MessageBox.Show(ex.ToString, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'エラーで抜けたときもファイルを閉じる (閉じたあとの Close は何もしない)
            If originalLogFileStream IsNot Nothing Then originalLogFileStream.Close()
            If resultFileStream IsNot Nothing Then resultFileStream.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Works like xxxCC, but each callsign maps to a 17-element array. Element 0 holds the total,
    ''' and elements 1 to 16 match the 16 band columns of the header line. The total alone drives
    ''' both the minimum filter and the ordering.
    ''' </summary>
    Private Sub e_xxxCC()
        Dim bandIndex As Integer
        Dim writer As System.IO.StreamWriter
        Dim logRec As String
        Dim logItems() As String
        Dim logDateTime As Date
        Dim originalLogFileStream As System.IO.FileStream = Nothing, resultFileStream As System.IO.FileStream = Nothing
        Dim originalLogFileReader As System.IO.StreamReader
        Dim logText As HamlogText
        Dim doneForm As FormDone

        Try

            'HamlogTextインスタンスを生成
            logText = New HamlogText
            ReDim logItems(logText.NoOfLogItem - 1)

            ' コールサインをキーに、そのコールサインでのバンド毎QSO数の配列をValueに持つDictionary
            Dim callsignDictionary As New Dictionary(Of String, Integer())

            Dim myQueryOfCallsignList = _
                    From callsignList In callsignDictionary _
                    Select callsignList.Key, callsignList.Value _
                    Where Value(0) >= minimumQsoCount _
                    Order By Value(0) Descending, Key '一旦Taskに定義すると型を覚えて宣言をくりかえさなくて済む。あと、名前を持つとforループもかける

            ' Declared with upper bound 16, so it has 17 slots, indices 0 to 16.
            Dim count(16) As Integer

            'Dictionary用のテンポラリ配列をゼロクリアする
            For bandIndex = 0 To 16
                count(bandIndex) = 0
            Next

            'ログファイルを開く
            originalLogFileStream = New System.IO.FileStream(logFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            originalLogFileReader = New System.IO.StreamReader(originalLogFileStream, System.Text.Encoding.GetEncoding(932))

            Do While Not originalLogFileReader.EndOfStream
                'ログを１件取得する
                logRec = originalLogFileReader.ReadLine()
                logItems = logText.SplitLogItem(logRec)

                ' The band is decoded for every record, including records the filter later drops.
                bandIndex = logText.BandDecode(logItems(LogItem.freq))

                logDateTime = logText.GetDateTime(logItems(LogItem._date), logItems(LogItem.time), logItems(LogItem.tz))

                If isDateInPeriod(logDateTime, periodIndex) = True _
                        AndAlso Regex.IsMatch(logItems(LogItem.mode), selectModeRegex) = True Then
                    If callsignDictionary.ContainsKey(logItems(LogItem.callsign)) = False Then
                        'なければ 0 で初期自して、ディクショナリを作る
                        callsignDictionary.Add(logItems(LogItem.callsign), CType(count.Clone, Integer()))
                    End If
                    ' Each matching record raises both the total in slot 0 and the slot for its
                    ' band.
                    callsignDictionary(logItems(LogItem.callsign))(0) += 1
                    callsignDictionary(logItems(LogItem.callsign))(bandIndex) += 1
                End If
            Loop
            originalLogFileReader.Close()
            originalLogFileStream.Close()

            '結果ファイル書き出しループ
            resultFileStream = New System.IO.FileStream(resultFileName, IO.FileMode.Create, IO.FileAccess.Write, IO.FileShare.None)
            writer = New System.IO.StreamWriter(resultFileStream, System.Text.Encoding.GetEncoding(932))
            Me.writeResultHeader(myCallsign, writer, periodIndex)
            ' The column labels after the callsign line up with slots 1 to 16, at four characters
            ' each.
            writer.WriteLine("QSO  CALLSIGN 1.9 3.5   7  10  14  18  21  24  28  50 144 430 1.2 2.4 5.6 etc")

            For Each callsignList In myQueryOfCallsignList
                ' コールサイン
                writer.Write("{0, 4:d} {1, -7}:", callsignList.Value(0), callsignList.Key)

                For bandIndex = 1 To 16
                    ' 各バンド毎のQSO数
                    If callsignList.Value(bandIndex) = 0 Then
                        writer.Write("    ")
                    Else
                        writer.Write("{0, 4:d}", callsignList.Value(bandIndex))
                    End If
                Next
                writer.WriteLine()

            Next

            writer.Close()
            resultFileStream.Close()

            '処理完了を表示してから return する
            Me.Cursor = System.Windows.Forms.Cursors.Default
            doneForm = New FormDone
            doneForm.ResultFileName = resultFileName
            doneForm.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "エラーが発生しました", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            'エラーで抜けたときもファイルを閉じる (閉じたあとの Close は何もしない)
            If originalLogFileStream IsNot Nothing Then originalLogFileStream.Close()
            If resultFileStream IsNot Nothing Then resultFileStream.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Restores controls and fields from My.Settings. Each file label shows only the file name, or
    ''' a prompt when no path is stored.
    ''' </summary>
    Private Sub FormXxxCC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting Checked raises each CheckedChanged handler, which sets periodIndex and the
        ' picker state. A separate assignment is not needed.
        RadioButtonPeriodAll.Checked = My.Settings.RadioButtonPeriodAll
        RadioButtonPeriodYear.Checked = My.Settings.RadioButtonPeriodYear
        RadioButtonPeriodMonth.Checked = My.Settings.RadioButtonPeriodMonth
        RadioButtonPeriodDay.Checked = My.Settings.RadioButtonPeriodDay
        RadioButtonPeriodAny.Checked = My.Settings.RadioButtonPeriodAny

        logFileName = My.Settings.LogFileName
        resultFileName = My.Settings.ResultFileName

        MenuSettingShowStartupWindow.Checked = My.Settings.MenuSettingShowStartupWindow
        myCallsign = My.Settings.MyCallsign
        ' Hands the stored callsign to SetCallsign, which later uses it to build the title.
        SetCallsign.MyCallsign = myCallsign

        If logFileName = Nothing Then
            LabelLogFileName.Text = "選択してください"
        Else
            LabelLogFileName.Text = (New System.IO.FileInfo(logFileName)).Name
        End If
        If resultFileName = Nothing Then
            LabelResultFileName.Text = "選択してください"
        Else
            LabelResultFileName.Text = (New System.IO.FileInfo(resultFileName)).Name
        End If

    End Sub

    ''' <summary>
    ''' Runs once the form is visible. It optionally shows the startup window, asks for a callsign
    ''' if none is stored, and builds the title. Cancel in the startup window closes the main form
    ''' before the callsign prompt or title are reached.
    ''' </summary>
    Private Sub FormXxxCC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        Dim startUpResult As System.Windows.Forms.DialogResult

        If My.Settings.MenuSettingShowStartupWindow = True Then
            startUpResult = FormStartUp.ShowDialog()

            If startUpResult = Windows.Forms.DialogResult.Cancel Then
                '起動画面でキャンセルボタンが押されている場合には起動画面を1度だけ表示する
                My.Settings.MenuSettingShowStartupWindow = True
                ' Closing here raises FormClosing, which copies the current controls and paths
                ' into My.Settings.
                Me.Close()
                Exit Sub
            End If

        End If

        'コールサイン未設定なら
        If myCallsign = Nothing Then
            'コールサイン設定画面を表示
            SetCallsign.InputCallsign()
        End If

        'コールサインによるタイトル文字列を組み立てる
        SetCallsign.CreateTitle()

    End Sub

    ''' <summary>
    ''' Copies the period choice, both file paths and SetCallsign's callsign into My.Settings. It
    ''' runs on every way of closing, including the Exit menu and Cancel in the startup window.
    ''' </summary>
    Private Sub FormXxxCC_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        'RadioButtonPeriodXXX.Checkedをsettings.RadioButtonPeriodXXXに保存
        My.Settings.RadioButtonPeriodAll = RadioButtonPeriodAll.Checked
        My.Settings.RadioButtonPeriodYear = RadioButtonPeriodYear.Checked
        My.Settings.RadioButtonPeriodMonth = RadioButtonPeriodMonth.Checked
        My.Settings.RadioButtonPeriodDay = RadioButtonPeriodDay.Checked
        My.Settings.RadioButtonPeriodAny = RadioButtonPeriodAny.Checked

        'ログファイル名、結果ファイル名、コールサインを保存
        My.Settings.LogFileName = logFileName
        My.Settings.ResultFileName = resultFileName
        My.Settings.MyCallsign = SetCallsign.MyCallsign
        
    End Sub
    
    Private Sub MenuFileLogFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileLogFileOpen.Click
        
        'ログファイル設定
        LogFileOpen()
        
    End Sub
    
    Private Sub MenuFileResultFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileResultFileSelect.Click
        
        '結果ファイル設定
        ResultFileSelect()
        
    End Sub
    
    Private Sub MenuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuFileExit.Click
        
        'プログラム終了
        Me.Close()
        
    End Sub
    
    Private Sub MenuSettingCallsign_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSettingCallsign.Click
        
        'コールサインの設定
        SetCallsign.InputCallsign()
        
    End Sub
    
    ''' <summary>
    ''' Copies the menu's current check state into the setting that FormXxxCC_Shown reads at
    ''' startup.
    ''' </summary>
    Private Sub MenuSettingShowStartupWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSettingShowStartupWindow.Click
        
        '起動画面を表示するか否かの設定
        My.Settings.MenuSettingShowStartupWindow = MenuSettingShowStartupWindow.Checked
        
    End Sub
    
    ''' <summary>
    ''' After OK in the warning dialog, resets the settings and then pushes the defaults back into
    ''' the controls, fields and title so the form matches them.
    ''' </summary>
    Private Sub MenuSettingReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuSettingReset.Click
        
        '設定初期化
        '■設定初期化ダイアログ表示
        If SettingResetWarning.ShowDialog() = Windows.Forms.DialogResult.OK Then
            '■初期化が選択されたら、設定を初期化する
            My.Settings.Reset()
            '■Monoではデータバインドされたコントロールが設定の変更に追従しないため、値を読み直す
            For Each b As Binding In Me.BindingContext(My.Settings).Bindings
                b.ReadValue()
            Next
            
            '■期間選択をユーザー設定値由来で設定する
            RadioButtonPeriodAll.Checked = My.Settings.RadioButtonPeriodAll
            RadioButtonPeriodYear.Checked = My.Settings.RadioButtonPeriodYear
            RadioButtonPeriodMonth.Checked = My.Settings.RadioButtonPeriodMonth
            RadioButtonPeriodDay.Checked = My.Settings.RadioButtonPeriodDay
            RadioButtonPeriodAny.Checked = My.Settings.RadioButtonPeriodAny
            
            'ログファイル名、結果ファイル名、コールサインをユーザー設定値由来で設定し、ラベルも変更する
            logFileName = My.Settings.LogFileName
            ' The labels get a fixed prompt here rather than a file name from the reset values.
            LabelLogFileName.Text = "設定してください"
            resultFileName = My.Settings.ResultFileName
            LabelResultFileName.Text = "設定してください"
            MenuSettingShowStartupWindow.Checked = My.Settings.MenuSettingShowStartupWindow
            'コールサインをユーザー設定値由来で設定し、コールサインの文字列を組み立てる
            SetCallsign.MyCallsign = My.Settings.MyCallsign
            SetCallsign.CreateTitle()
        End If
        
    End Sub
    
    Private Sub MenuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHelpAbout.Click
        
        'バージョン情報
        '■バージョン確認ダイアログ表示
        FormAbout.ShowDialog()
        
    End Sub
    
    Private Sub ButtonLogFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonLogFileOpen.Click
        
        'ログファイル設定
        LogFileOpen()
        
    End Sub
    
    Private Sub ButtonResultFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResultFileSelect.Click
        
        '結果ファイル設定
        ResultFileSelect()
        
    End Sub

    Private Sub ButtonExec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExec.Click

        '集計開始
        Exec()

    End Sub

    ''' <summary>
    ''' While ALL is checked, the individual mode boxes are disabled, which matches getSelectedMode
    ''' ignoring them.
    ''' </summary>
    Private Sub CheckBoxModeAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxModeAll.CheckedChanged

        PanelMode.Enabled = Not (CheckBoxModeAll.Checked)

    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a button is unchecked, so each handler acts only for the
    ''' button now checked. "All" needs no date, so both pickers are disabled.
    ''' </summary>
    Private Sub RadioButtonPeriodAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPeriodAll.CheckedChanged
        If RadioButtonPeriodAll.Checked = True Then
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False
            LabelDatePeriod.Enabled = False
            DateTimePicker1.CustomFormat = "yyyy/MM/dd"
            periodIndex = 0
        End If
    End Sub

    Private Sub RadioButtonPeriodYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPeriodYear.CheckedChanged
        If RadioButtonPeriodYear.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = False
            LabelDatePeriod.Enabled = False
            ' For a year, the first picker shows only the year, matching the year-only comparison
            ' in isDateInPeriod.
            DateTimePicker1.CustomFormat = "yyyy"
            periodIndex = 1
        End If
    End Sub

    Private Sub RadioButtonPeriodMonth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPeriodMonth.CheckedChanged
        If RadioButtonPeriodMonth.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = False
            LabelDatePeriod.Enabled = False
            DateTimePicker1.CustomFormat = "yyyy/MM"
            periodIndex = 2
        End If
    End Sub

    Private Sub RadioButtonPeriodDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPeriodDay.CheckedChanged
        If RadioButtonPeriodDay.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = False
            LabelDatePeriod.Enabled = False
            DateTimePicker1.CustomFormat = "yyyy/MM/dd"
            periodIndex = 3
        End If
    End Sub

    ''' <summary>
    ''' The range is the only period that enables the end picker and its label.
    ''' </summary>
    Private Sub RadioButtonPeriodAny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPeriodAny.CheckedChanged
        If RadioButtonPeriodAny.Checked = True Then
            DateTimePicker1.Enabled = True
            DateTimePicker2.Enabled = True
            LabelDatePeriod.Enabled = True
            DateTimePicker1.CustomFormat = "yyyy/MM/dd"
            DateTimePicker2.CustomFormat = "yyyy/MM/dd"
            periodIndex = 4
            ' Switching to the range changes no date value, so the order check is called directly
            ' to lock or unlock counting at once.
            DateTimePicker_ValueChanged(sender, e)
        End If
    End Sub
    Private Sub DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged, DateTimePicker1.ValueChanged
        ' The check runs only for 任意期間, the one period that uses the end date. While its start
        ' date is after the end date, counting is blocked, and the period buttons stay locked until
        ' the dates are put in order.
        If RadioButtonPeriodAny.Checked AndAlso DateTimePicker1.Value.Date > DateTimePicker2.Value.Date Then
            ErrorProvider1.SetError(LabelDatePeriod, "集計開始日が終了日より後になっています")
            ButtonExec.Enabled = False
            ' PanelPeriodの中にGroupBoxをもう一つ作る手もあるけど冗畳な気がしなくもない
            ' ・・・件数が少ないからUIの見た目と挙動重視でとりあえず、これでヨシ
            PanelPeriod.Enabled = False
        Else
            ' For dates in order, or for any other period, the error is cleared and counting and
            ' the period buttons are unlocked again.
            ErrorProvider1.SetError(LabelDatePeriod, String.Empty)
            ButtonExec.Enabled = True
            PanelPeriod.Enabled = True
        End If
    End Sub

End Class

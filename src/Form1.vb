' Builds a per-callsign contact count from a fixed-column text log and writes the ranked result to
' a chosen text file. The user picks the log and output files through the two dialog handlers,
' which store the paths in form fields. The start handler then checks the inputs, derives a title
' from the user's own callsign and calls one of two counting routines. The plain routine writes
' only totals, and the expanded one also splits each total across band columns read from the log.
' Both routines share the file-path, minimum-count and title fields set beforehand.
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Form1
    Dim logFileName As String
    Dim resultFileName As String
    Dim minimumQsoCount As Integer
    Dim mySuffix As String
    Dim title As String

    Private Sub btnLogFileOpen_Click(sender As Object, e As EventArgs) Handles btnLogFileOpen.Click
        OpenFileDialog1.Filter = "テキストファイル|*.txt"
        ' Clears any previous name so the dialog opens empty; the stored path changes only when
        ' the user confirms with OK.
        OpenFileDialog1.FileName = Nothing
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            logFileName = OpenFileDialog1.FileName
            Dim file As New FileInfo(logFileName)
            lblLogFileName.Text = file.Name
        End If
    End Sub

    Private Sub btnResultFileOpen_Click(sender As Object, e As EventArgs) Handles btnResultFileOpen.Click
        SaveFileDialog1.Filter = "テキストファイル|*.txt"
        SaveFileDialog1.FileName = Nothing
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            resultFileName = SaveFileDialog1.FileName
            Dim file As New FileInfo(resultFileName)
            lblResultFileName.Text = file.Name
        End If
    End Sub

    ''' <summary>
    ''' Validates all inputs before any file is touched; each failed check shows a message and
    ''' returns without disabling the controls.
    ''' </summary>
    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        If txtMyCallsign.Text = Nothing Then
            mySuffix = "xxx"
        Else
            ' The input is upper-cased and full-width characters are narrowed, then the greedy
            ' pattern removes everything up to and including the last digit, so "JA1ABC" gives
            ' "ABC"; a callsign with no digit is kept whole.
            mySuffix = Regex.Replace(StrConv(txtMyCallsign.Text.ToUpper, VbStrConv.Narrow), ".*[0-9]", "")
        End If
        ' With the suffix "ABC" the title becomes "ABCCC", which is used as the window caption,
        ' the result header and the completion message caption.
        title = mySuffix & "CC"
        Text = title

        ' Narrowing first lets full-width digits parse, and the narrowed text is written back to
        ' the box.
        txtMinimumQsoCount.Text = StrConv(txtMinimumQsoCount.Text, VbStrConv.Narrow)
        ' TryParse leaves the count at 0 when it fails, so only whole numbers of 1 or more get
        ' past this check.
        If Not Integer.TryParse(txtMinimumQsoCount.Text, minimumQsoCount) Or minimumQsoCount < 1 Then
            txtMinimumQsoCount.SelectAll()
            txtMinimumQsoCount.Focus()
            MessageBox.Show("QSO数欄に0以上の数値を入力してください", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' A VB string compared with Nothing is also equal when empty, so this catches a path that
        ' has never been chosen.
        If logFileName = Nothing Then
            MessageBox.Show("ログファイルを指定してください", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btnLogFileOpen.Focus()
            Return
        End If
        If resultFileName = Nothing Then
            MessageBox.Show("出力ファイルを指定してください", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            btnResultFileOpen.Focus()
            Return
        End If

        ' Controls stay disabled while the file is processed; the cursor is reset inside the
        ' counting routines, which catch their own errors, so the buttons below are re-enabled on
        ' both success and failure.
        btnExit.Enabled = False
        btnLogFileOpen.Enabled = False
        btnResultFileOpen.Enabled = False
        btnStart.Enabled = False
        Cursor = Cursors.WaitCursor

        If cbIsExpanded.Checked Then
            e_xxxcc()
        Else
            xxxcc()
        End If

        btnExit.Enabled = True
        btnLogFileOpen.Enabled = True
        btnResultFileOpen.Enabled = True
        btnStart.Enabled = True
    End Sub

    Private Sub Form1_HelpButtonClicked(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        HelpWindow.ShowDialog()
        ' Cancelling stops the form from entering its default help-cursor mode after the help
        ' window closes.
        e.Cancel = True
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MessageBox.Show("大切なログデータファイルを使用します。バックアップを取ってからお使いください。", "お願い", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub xxxcc()
        Dim logFileStream As FileStream = Nothing
        Try
            logFileStream = New FileStream(logFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim logFileReader As New StreamReader(logFileStream)

            Dim dic As New Dictionary(Of String, Integer)
            While Not logFileReader.EndOfStream
                Dim line As String = logFileReader.ReadLine()
                ' The callsign is taken from the first 7 characters; a shorter line makes
                ' Substring throw, which ends the run with the error message.
                line = line.Substring(0, 7)
                ' Anything other than digits and upper-case letters becomes a space before
                ' trimming, so "JA1ABC/" becomes "JA1ABC"; lower-case letters are not upper-cased
                ' first and are blanked too.
                Dim callsign As String = Regex.Replace(line, "[^0-9A-Z]", " ").Trim()
                If dic.ContainsKey(callsign) Then
                    dic(callsign) += 1
                Else
                    dic.Add(callsign, 1)
                End If
            End While
            logFileReader.Close()
            logFileStream.Close()

            ' Keeps callsigns with at least the minimum count, ordered by count from high to low
            ' and then alphabetically, e.g. with a minimum of 2 the counts {B:3, A:3, C:1} give A,
            ' B.
            Dim callsignList = (From callsign In dic Select callsign.Key, callsign.Value Where Value >= minimumQsoCount Order By Value Descending, Key Ascending).ToList

            ' FileMode.Create replaces an existing output file.
            Dim resultFileStream As New FileStream(resultFileName, FileMode.Create, FileAccess.Write, FileShare.None)
            Dim resultFileWriter As New StreamWriter(resultFileStream)
            resultFileWriter.WriteLine("***")
            resultFileWriter.WriteLine("*** {0} {1}QSO以上 {2} ***", title, minimumQsoCount, Date.Today.ToShortDateString())
            resultFileWriter.WriteLine("***")
            resultFileWriter.WriteLine()

            For Each callsign In callsignList
                ' The count is right-aligned in 5 characters, followed by the callsign.
                resultFileWriter.WriteLine("{0, 5:d} {1}", callsign.Value, callsign.Key)
            Next
            resultFileWriter.Close()
            resultFileStream.Close()

            Cursor = Cursors.Default
            MessageBox.Show("終了しました", title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show("ファイルIOエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' エラーで抜けたときもログファイルを閉じる
            If logFileStream IsNot Nothing Then logFileStream.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the plain routine, but each callsign maps to 17 counters: slot 0 is the total,
    ''' slots 1 to 15 follow the band columns of the header, and slot 16 is the "etc" column.
    ''' </summary>
    Private Sub e_xxxcc()
        Dim logFileStream As FileStream = Nothing
        Try
            logFileStream = New FileStream(logFileName, FileMode.Open, FileAccess.Read, FileShare.Read)
            Dim logFileReader As New StreamReader(logFileStream)

            Dim dic As New Dictionary(Of String, Integer())
            Dim init As Integer() = New Integer(16) {}
            For i = 0 To 16
                init(i) = 0
            Next
            Dim index As Integer
            While Not logFileReader.EndOfStream
                Dim line As String = logFileReader.ReadLine()
                Dim callsign As String = line.Substring(0, 7)
                callsign = Regex.Replace(callsign, "[^0-9A-Z]", " ").Trim()
                ' The band is read from characters 22 to 28, so every line must be at least 29
                ' characters long.
                Dim band As String = line.Substring(22, 7)
                ' Tests run in order and the first match wins, so narrower patterns must stay
                ' ahead of broader ones; for "144.100" the "14[^45]" test fails on the third
                ' character and the later "14[45]" test puts it in the 144 column (slot 11).
                If Regex.IsMatch(band, "^.*\/.*") Then
                    index = 16
                ElseIf Regex.IsMatch(band, "^1\..*") Then
                    index = 1
                ElseIf Regex.IsMatch(band, "^3\..*") Then
                    index = 2
                ElseIf Regex.IsMatch(band, "^7.*") Then
                    index = 3
                ElseIf Regex.IsMatch(band, "^10.*") Then
                    index = 4
                ElseIf Regex.IsMatch(band, "^14[^45].*") Then
                    index = 5
                ElseIf Regex.IsMatch(band, "^18.*") Then
                    index = 6
                ElseIf Regex.IsMatch(band, "^21.*") Then
                    index = 7
                ElseIf Regex.IsMatch(band, "^24[^0-9].*") Then
                    index = 8
                ElseIf Regex.IsMatch(band, "^2[89].*") Then
                    index = 9
                ElseIf Regex.IsMatch(band, "^5[0-5].*") Then
                    index = 10
                ElseIf Regex.IsMatch(band, "^14[45].*") Then
                    index = 11
                ElseIf Regex.IsMatch(band, "^43.*") Then
                    index = 12
                ElseIf Regex.IsMatch(band, "^12.*") Then
                    index = 13
                ElseIf Regex.IsMatch(band, "^24[0-9].*") Then
                    index = 14
                ElseIf Regex.IsMatch(band, "^5[6-9].*") Then
                    index = 15
                Else
                    index = 16
                End If

                If Not dic.ContainsKey(callsign) Then
                    ' Each new callsign gets its own copy of the zero array; sharing the array
                    ' itself would make every callsign update the same counters.
                    dic.Add(callsign, init.Clone)
                End If
                dic(callsign)(0) += 1
                ' Every line adds 1 to the total and 1 to exactly one band slot, so the band
                ' counts of a row add up to its total.
                dic(callsign)(index) += 1
            End While
            logFileReader.Close()
            logFileStream.Close()

            Dim callsignList = (From callsign In dic Select callsign.Key, callsign.Value Where Value(0) >= minimumQsoCount Order By Value(0) Descending, Key Ascending).ToList

            Dim resultFileStream As New FileStream(resultFileName, FileMode.Create, FileAccess.Write, FileShare.None)
            Dim resultFileWriter As New StreamWriter(resultFileStream)
            resultFileWriter.WriteLine("***")
            resultFileWriter.WriteLine("*** {0} {1}QSO以上 {2} ***", title, minimumQsoCount, Date.Today.ToShortDateString())
            resultFileWriter.WriteLine("***")
            resultFileWriter.WriteLine()
            resultFileWriter.WriteLine("QSO  CALLSIGN 1.9 3.5   7  10  14  18  21  24  28  50 144 430 1.2 2.4 5.6 etc")

            For Each callsign In callsignList
                ' Total in 4 characters, callsign left-aligned in 7 and a colon, then 16
                ' four-character band cells that line up under the header.
                resultFileWriter.Write("{0,4:d} {1,-7}:", callsign.Value(0), callsign.Key)
                For i = 1 To 16
                    If callsign.Value(i) = 0 Then
                        ' A zero count is written as four spaces so empty bands stay blank while
                        ' keeping the columns aligned.
                        resultFileWriter.Write("    ")
                    Else
                        resultFileWriter.Write("{0,4:d}", callsign.Value(i))
                    End If
                Next
                resultFileWriter.WriteLine()
            Next
            resultFileWriter.Close()
            resultFileStream.Close()

            Cursor = Cursors.Default
            MessageBox.Show("終了しました", title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            MessageBox.Show("ファイルIOエラー", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' エラーで抜けたときもログファイルを閉じる
            If logFileStream IsNot Nothing Then logFileStream.Close()
        End Try
    End Sub
End Class

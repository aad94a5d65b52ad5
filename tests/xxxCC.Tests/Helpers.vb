Imports System.Reflection

''' <summary>
''' テスト用の部品: HamlogText 形式のログファイルを作り、開いたモーダルウィンドウに応答する。
''' </summary>
Public Module Helpers

    Public ReadOnly Sjis As Encoding = Encoding.GetEncoding(932)
    ''' <summary>
    ''' Byte widths of the 16 fields; they add up to 200, so the callsign fills bytes 1-7 and the
    ''' frequency bytes 23-29.
    ''' </summary>
    Private ReadOnly Widths() As Integer = {7, 3, 6, 6, 7, 3, 12, 3, 6, 4, 1, 3, 3, 28, 54, 54}

    ''' <summary>200バイトの1レコード。各項目を Shift_JIS のバイト数で桁に合わせる。</summary>
    Public Function Rec(ByVal callsign As String, ByVal freq As String, ByVal mode As String, ByVal _date As String,
                        Optional ByVal time As String = "1200", Optional ByVal tz As String = "J", Optional ByVal name As String = "") As String
        ' Unset fields stay blank apart from the two fixed 599 fields.
        Dim fields() As String = {callsign, "", "", "", freq, mode, name, "", _date, time, tz, "599", "599", "", "", ""}
        Dim bytes As New List(Of Byte)
        For i As Integer = 0 To fields.Length - 1
            Dim b As Byte() = Sjis.GetBytes(fields(i))
            bytes.AddRange(b)
            ' Padding counts bytes, not characters; a value longer than its width makes Repeat
            ' throw on the negative count.
            bytes.AddRange(Enumerable.Repeat(CByte(32), Widths(i) - b.Length))
        Next
        Return Sjis.GetString(bytes.ToArray)
    End Function

    Public Function WriteLog(ByVal ParamArray lines() As String) As String
        ' GetTempFileName creates an empty file, which WriteAllLines then overwrites.
        Dim path As String = IO.Path.GetTempFileName()
        File.WriteAllLines(path, lines, Sjis)
        Return path
    End Function

    ''' <summary>結果ファイル用の、まだ存在しないファイル名</summary>
    Public Function NewResultFileName() As String
        ' A random name in the temp folder that is not created, so tests can check whether the
        ' form wrote it.
        Return IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".txt")
    End Function

    Public Function ReadReport(ByVal path As String) As String()
        Return File.ReadAllLines(path, Sjis)
    End Function

    ''' <summary>Mono の Windows Forms の内部フィールド (メッセージボックスの本文、ファイルダイアログの部品)</summary>
    Private Function MonoField(ByVal owner As Object, ByVal name As String) As Object
        ' GetField does not return private fields declared in base classes, so the search walks up
        ' the type chain itself.
        Dim type As Type = owner.GetType()
        Do Until type Is Nothing
            Dim field As FieldInfo = type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If field IsNot Nothing Then Return field.GetValue(owner)
            type = type.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>メッセージボックスは「タイトル: 本文」、その他のウィンドウはタイトル</summary>
    Public Function Describe(ByVal f As Form) As String
        ' Only the message box form has this field; other forms yield Nothing and are described by
        ' title alone.
        Dim text As Object = MonoField(f, "msgbox_text")
        Return If(text Is Nothing, f.Text, f.Text & ": " & CStr(text))
    End Function

    ''' <summary>ファイルダイアログへの応答: ファイル名を入力して「開く」「保存」を押す</summary>
    Public Function Choose(ByVal dialog As FileDialog, ByVal path As String) As Action(Of Form)
        Return Sub(w)
                   ' Filling the combo box and pressing the open/save button ends the modal dialog
                   ' with that path chosen.
                   DirectCast(MonoField(dialog, "fileNameComboBox"), ComboBox).Text = path
                   DirectCast(MonoField(dialog, "openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>ボタンやメニューを押し、その間に開いたモーダルウィンドウに answers で応答する</summary>
    Public Function Press(ByVal item As Object, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Using d As New Dialogs(answers)
            ' PerformClick is late-bound, so buttons and menu items both work; it returns only
            ' after the modal windows it opened are closed.
            item.PerformClick()
            Return d.Seen
        End Using
    End Function

End Module

''' <summary>
''' 開いたモーダルウィンドウを Timer で見つけ、順に answers で応答する (残りがなければ閉じる)。
''' 見たウィンドウは Seen に型と Describe の文字列で残る。
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly answered As New List(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, including inside a modal window's message
    ''' loop, which is where it finds the windows.
    ''' </summary>
    Private WithEvents Timer1 As New Timer With {.Interval = 20}

    Public Sub New(ByVal ParamArray answers() As Action(Of Form))
        For Each answer As Action(Of Form) In answers
            Me.answers.Enqueue(answer)
        Next
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        ' Forgets windows that have been hidden, so a form shown again later is answered again.
        answered.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f) Then
                answered.Add(f)
                Seen.Add(f.GetType().Name & " " & Describe(f))
                Try
                    ' Windows take answers in the order they appear; once the queue is empty each
                    ' further window is just closed.
                    If answers.Count > 0 Then answers.Dequeue()(f) Else f.Close()
                Catch ex As Exception
                    Seen.Add(ex.Message)
                    f.Close()
                End Try
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer1.Stop()
    End Sub

End Class

Public Class HelpWindow
    ' Form1 の使い方を表示し、閉じるボタンで閉じる
End Class

Public Class FormStartUp
    ' OK (DialogResult.OK) で続行、キャンセル (DialogResult.Cancel) で FormXxxCC を閉じる
End Class

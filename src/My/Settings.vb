Namespace My

    'このクラスでは設定クラスでの特定のイベントを処理することができます:
    ' SettingsSaving イベントは、設定値が保存される前に発生します。
    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono は既定値のままの設定を空の値で保存し、次の起動でその値 (日付など) が読めなくなる。
            ' 保存の前に現在の値を入れ直して、既定値も値として保存させる。
            For Each value As System.Configuration.SettingsPropertyValue In Me.PropertyValues
                ' Assigning PropertyValue, even its own value, clears the property's
                ' UsingDefaultValue flag and marks it dirty, so the provider writes every setting
                ' on each save.
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace

Namespace My

    'メモ: このファイルはプロジェクトのアプリケーション設定に対応します。
    ' 起動フォームは FormXxxCC の既定のインスタンスです (SetCallsign.CreateTitle がそのタイトルを設定します)。
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.xxxCC.FormXxxCC
        End Sub
    End Class

End Namespace

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetCallsign
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetCallsign))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxMyCallsign = New System.Windows.Forms.TextBox
        Me.ButtonSet = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "あなたのコールサインを入力してください"
        '
        'TextBoxMyCallsign
        '
        Me.TextBoxMyCallsign.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBoxMyCallsign.Location = New System.Drawing.Point(66, 63)
        Me.TextBoxMyCallsign.Name = "TextBoxMyCallsign"
        Me.TextBoxMyCallsign.Size = New System.Drawing.Size(100, 19)
        Me.TextBoxMyCallsign.TabIndex = 1
        '
        'ButtonSet
        '
        Me.ButtonSet.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonSet.Location = New System.Drawing.Point(26, 108)
        Me.ButtonSet.Name = "ButtonSet"
        Me.ButtonSet.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSet.TabIndex = 2
        Me.ButtonSet.Text = "設定"
        Me.ButtonSet.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(133, 108)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'SetCallsign
        '
        Me.AcceptButton = Me.ButtonSet
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(233, 161)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonSet)
        Me.Controls.Add(Me.TextBoxMyCallsign)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetCallsign"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "xxxCC - コールサインの入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxMyCallsign As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSet As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class

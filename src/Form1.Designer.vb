<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnLogFileOpen = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblLogFileName = New System.Windows.Forms.Label()
        Me.lblResultFileName = New System.Windows.Forms.Label()
        Me.btnResultFileOpen = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtMinimumQsoCount = New System.Windows.Forms.TextBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMyCallsign = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cbIsExpanded = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnLogFileOpen
        '
        Me.btnLogFileOpen.Location = New System.Drawing.Point(27, 72)
        Me.btnLogFileOpen.Name = "btnLogFileOpen"
        Me.btnLogFileOpen.Size = New System.Drawing.Size(90, 23)
        Me.btnLogFileOpen.TabIndex = 2
        Me.btnLogFileOpen.Text = "ログファイル名"
        Me.ToolTip1.SetToolTip(Me.btnLogFileOpen, "ログファイル選択ダイアログボックスを開きます")
        Me.btnLogFileOpen.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(27, 154)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(75, 23)
        Me.btnStart.TabIndex = 4
        Me.btnStart.Text = "集計開始"
        Me.ToolTip1.SetToolTip(Me.btnStart, "集計開始します")
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblLogFileName
        '
        Me.lblLogFileName.AutoSize = True
        Me.lblLogFileName.Location = New System.Drawing.Point(121, 77)
        Me.lblLogFileName.Name = "lblLogFileName"
        Me.lblLogFileName.Size = New System.Drawing.Size(80, 12)
        Me.lblLogFileName.TabIndex = 99
        Me.lblLogFileName.Text = "選択してください"
        '
        'lblResultFileName
        '
        Me.lblResultFileName.AutoSize = True
        Me.lblResultFileName.Location = New System.Drawing.Point(121, 106)
        Me.lblResultFileName.Name = "lblResultFileName"
        Me.lblResultFileName.Size = New System.Drawing.Size(80, 12)
        Me.lblResultFileName.TabIndex = 4
        Me.lblResultFileName.Text = "選択してください"
        '
        'btnResultFileOpen
        '
        Me.btnResultFileOpen.Location = New System.Drawing.Point(27, 101)
        Me.btnResultFileOpen.Name = "btnResultFileOpen"
        Me.btnResultFileOpen.Size = New System.Drawing.Size(90, 23)
        Me.btnResultFileOpen.TabIndex = 3
        Me.btnResultFileOpen.Text = "結果ファイル名"
        Me.ToolTip1.SetToolTip(Me.btnResultFileOpen, "結果ファイル選択ダイアログボックスを開きます")
        Me.btnResultFileOpen.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(121, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "QSO数"
        Me.ToolTip1.SetToolTip(Me.Label3, "出力する最小QSO数を入力してください")
        '
        'txtMinimumQsoCount
        '
        Me.txtMinimumQsoCount.Location = New System.Drawing.Point(123, 29)
        Me.txtMinimumQsoCount.Name = "txtMinimumQsoCount"
        Me.txtMinimumQsoCount.Size = New System.Drawing.Size(38, 19)
        Me.txtMinimumQsoCount.TabIndex = 1
        Me.txtMinimumQsoCount.Text = "100"
        Me.txtMinimumQsoCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txtMinimumQsoCount, "出力する最小QSO数を入力してください")
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(174, 154)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "終了"
        Me.ToolTip1.SetToolTip(Me.btnExit, "終了します")
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(25, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "コールサイン"
        Me.ToolTip1.SetToolTip(Me.Label4, "あなたのコールサインを入力してください")
        '
        'txtMyCallsign
        '
        Me.txtMyCallsign.Location = New System.Drawing.Point(27, 29)
        Me.txtMyCallsign.Name = "txtMyCallsign"
        Me.txtMyCallsign.Size = New System.Drawing.Size(73, 19)
        Me.txtMyCallsign.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtMyCallsign, "あなたのコールサインを入力してください")
        '
        'cbIsExpanded
        '
        Me.cbIsExpanded.AutoSize = True
        Me.cbIsExpanded.Location = New System.Drawing.Point(27, 132)
        Me.cbIsExpanded.Name = "cbIsExpanded"
        Me.cbIsExpanded.Size = New System.Drawing.Size(161, 16)
        Me.cbIsExpanded.TabIndex = 100
        Me.cbIsExpanded.Text = "バンド毎のQSO数も集計する"
        Me.cbIsExpanded.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(261, 188)
        Me.Controls.Add(Me.cbIsExpanded)
        Me.Controls.Add(Me.txtMyCallsign)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.txtMinimumQsoCount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnResultFileOpen)
        Me.Controls.Add(Me.lblResultFileName)
        Me.Controls.Add(Me.lblLogFileName)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnLogFileOpen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "xxxCC"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnLogFileOpen As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblLogFileName As System.Windows.Forms.Label
    Friend WithEvents lblResultFileName As System.Windows.Forms.Label
    Friend WithEvents btnResultFileOpen As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtMinimumQsoCount As System.Windows.Forms.TextBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMyCallsign As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cbIsExpanded As System.Windows.Forms.CheckBox

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormXxxCC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormXxxCC))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFileLogFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFileResultFileSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSetting = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSettingCallsign = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSettingShowStartupWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSettingReset = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ButtonLogFileOpen = New System.Windows.Forms.Button()
        Me.ButtonResultFileSelect = New System.Windows.Forms.Button()
        Me.GroupBoxMode = New System.Windows.Forms.GroupBox()
        Me.PanelMode = New System.Windows.Forms.Panel()
        Me.TextBoxModeAny = New System.Windows.Forms.TextBox()
        Me.CheckBoxModeAny = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeAM = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeFM = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeRTTY = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeSSB = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeCW = New System.Windows.Forms.CheckBox()
        Me.CheckBoxModeAll = New System.Windows.Forms.CheckBox()
        Me.GroupBoxPeriod = New System.Windows.Forms.GroupBox()
        Me.PanelPeriod = New System.Windows.Forms.Panel()
        Me.RadioButtonPeriodDay = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPeriodMonth = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPeriodYear = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPeriodAll = New System.Windows.Forms.RadioButton()
        Me.LabelDatePeriod = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.RadioButtonPeriodAny = New System.Windows.Forms.RadioButton()
        Me.LabelLogFileName = New System.Windows.Forms.Label()
        Me.LabelResultFileName = New System.Windows.Forms.Label()
        Me.LabelMinimumQsoCount = New System.Windows.Forms.Label()
        Me.GroupBoxMinimumQsoCount = New System.Windows.Forms.GroupBox()
        Me.TextBoxMinimumQsoCount = New System.Windows.Forms.TextBox()
        Me.ButtonExec = New System.Windows.Forms.Button()
        Me.CheckBoxIsExpanded = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMode.SuspendLayout()
        Me.PanelMode.SuspendLayout()
        Me.GroupBoxPeriod.SuspendLayout()
        Me.PanelPeriod.SuspendLayout()
        Me.GroupBoxMinimumQsoCount.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuSetting, Me.MenuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(402, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFileLogFileOpen, Me.MenuFileResultFileSelect, Me.ToolStripSeparator1, Me.MenuFileExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Size = New System.Drawing.Size(66, 20)
        Me.MenuFile.Text = "ファイル(&F)"
        '
        'MenuFileLogFileOpen
        '
        Me.MenuFileLogFileOpen.Name = "MenuFileLogFileOpen"
        Me.MenuFileLogFileOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuFileLogFileOpen.Size = New System.Drawing.Size(219, 22)
        Me.MenuFileLogFileOpen.Text = "ログファイルを開く(&O)..."
        '
        'MenuFileResultFileSelect
        '
        Me.MenuFileResultFileSelect.Name = "MenuFileResultFileSelect"
        Me.MenuFileResultFileSelect.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuFileResultFileSelect.Size = New System.Drawing.Size(219, 22)
        Me.MenuFileResultFileSelect.Text = "結果ファイルを指定(&S)..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'MenuFileExit
        '
        Me.MenuFileExit.Name = "MenuFileExit"
        Me.MenuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.MenuFileExit.Size = New System.Drawing.Size(219, 22)
        Me.MenuFileExit.Text = "終了(&X)"
        '
        'MenuSetting
        '
        Me.MenuSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuSettingCallsign, Me.ToolStripSeparator2, Me.MenuSettingShowStartupWindow, Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.MenuSettingReset})
        Me.MenuSetting.Name = "MenuSetting"
        Me.MenuSetting.Size = New System.Drawing.Size(56, 20)
        Me.MenuSetting.Text = "設定(&S)"
        '
        'MenuSettingCallsign
        '
        Me.MenuSettingCallsign.Name = "MenuSettingCallsign"
        Me.MenuSettingCallsign.Size = New System.Drawing.Size(151, 22)
        Me.MenuSettingCallsign.Text = "コールサイン(&C)..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'MenuSettingShowStartupWindow
        '
        Me.MenuSettingShowStartupWindow.Checked = True
        Me.MenuSettingShowStartupWindow.CheckOnClick = True
        Me.MenuSettingShowStartupWindow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuSettingShowStartupWindow.Name = "MenuSettingShowStartupWindow"
        Me.MenuSettingShowStartupWindow.Size = New System.Drawing.Size(151, 22)
        Me.MenuSettingShowStartupWindow.Text = "起動画面を表示"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(148, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(148, 6)
        '
        'MenuSettingReset
        '
        Me.MenuSettingReset.Name = "MenuSettingReset"
        Me.MenuSettingReset.Size = New System.Drawing.Size(151, 22)
        Me.MenuSettingReset.Text = "設定を初期化"
        Me.MenuSettingReset.ToolTipText = "動作がおかしいときに試してみてください"
        '
        'MenuHelp
        '
        Me.MenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelpAbout})
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(62, 20)
        Me.MenuHelp.Text = "ヘルプ(&H)"
        '
        'MenuHelpAbout
        '
        Me.MenuHelpAbout.Name = "MenuHelpAbout"
        Me.MenuHelpAbout.Size = New System.Drawing.Size(155, 22)
        Me.MenuHelpAbout.Text = "バージョン情報(&A)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ButtonLogFileOpen
        '
        Me.ButtonLogFileOpen.Location = New System.Drawing.Point(12, 29)
        Me.ButtonLogFileOpen.Name = "ButtonLogFileOpen"
        Me.ButtonLogFileOpen.Size = New System.Drawing.Size(75, 23)
        Me.ButtonLogFileOpen.TabIndex = 1
        Me.ButtonLogFileOpen.Text = "ログファイル"
        Me.ButtonLogFileOpen.UseVisualStyleBackColor = True
        '
        'ButtonResultFileSelect
        '
        Me.ButtonResultFileSelect.Location = New System.Drawing.Point(12, 58)
        Me.ButtonResultFileSelect.Name = "ButtonResultFileSelect"
        Me.ButtonResultFileSelect.Size = New System.Drawing.Size(75, 23)
        Me.ButtonResultFileSelect.TabIndex = 2
        Me.ButtonResultFileSelect.Text = "結果ファイル"
        Me.ButtonResultFileSelect.UseVisualStyleBackColor = True
        '
        'GroupBoxMode
        '
        Me.GroupBoxMode.Controls.Add(Me.PanelMode)
        Me.GroupBoxMode.Controls.Add(Me.CheckBoxModeAll)
        Me.GroupBoxMode.Location = New System.Drawing.Point(12, 87)
        Me.GroupBoxMode.Name = "GroupBoxMode"
        Me.GroupBoxMode.Size = New System.Drawing.Size(193, 87)
        Me.GroupBoxMode.TabIndex = 3
        Me.GroupBoxMode.TabStop = False
        Me.GroupBoxMode.Text = "集計対象モード"
        '
        'PanelMode
        '
        Me.PanelMode.Controls.Add(Me.TextBoxModeAny)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeAny)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeAM)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeFM)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeRTTY)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeSSB)
        Me.PanelMode.Controls.Add(Me.CheckBoxModeCW)
        Me.PanelMode.Location = New System.Drawing.Point(50, 15)
        Me.PanelMode.Name = "PanelMode"
        Me.PanelMode.Size = New System.Drawing.Size(139, 69)
        Me.PanelMode.TabIndex = 8
        '
        'TextBoxModeAny
        '
        Me.TextBoxModeAny.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TextBoxModeAny", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxModeAny.Location = New System.Drawing.Point(86, 45)
        Me.TextBoxModeAny.Name = "TextBoxModeAny"
        Me.TextBoxModeAny.Size = New System.Drawing.Size(42, 19)
        Me.TextBoxModeAny.TabIndex = 7
        Me.TextBoxModeAny.Text = My.MySettings.Default.TextBoxModeAny
        '
        'CheckBoxModeAny
        '
        Me.CheckBoxModeAny.AutoSize = True
        Me.CheckBoxModeAny.Checked = My.MySettings.Default.CheckBoxModeAny
        Me.CheckBoxModeAny.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeAny", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeAny.Location = New System.Drawing.Point(71, 48)
        Me.CheckBoxModeAny.Name = "CheckBoxModeAny"
        Me.CheckBoxModeAny.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxModeAny.TabIndex = 6
        Me.CheckBoxModeAny.UseVisualStyleBackColor = True
        '
        'CheckBoxModeAM
        '
        Me.CheckBoxModeAM.AutoSize = True
        Me.CheckBoxModeAM.Checked = My.MySettings.Default.CheckBoxModeAM
        Me.CheckBoxModeAM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeAM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeAM.Location = New System.Drawing.Point(71, 25)
        Me.CheckBoxModeAM.Name = "CheckBoxModeAM"
        Me.CheckBoxModeAM.Size = New System.Drawing.Size(41, 16)
        Me.CheckBoxModeAM.TabIndex = 5
        Me.CheckBoxModeAM.Text = "AM"
        Me.CheckBoxModeAM.UseVisualStyleBackColor = True
        '
        'CheckBoxModeFM
        '
        Me.CheckBoxModeFM.AutoSize = True
        Me.CheckBoxModeFM.Checked = My.MySettings.Default.CheckBoxModeFM
        Me.CheckBoxModeFM.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeFM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeFM.Location = New System.Drawing.Point(71, 3)
        Me.CheckBoxModeFM.Name = "CheckBoxModeFM"
        Me.CheckBoxModeFM.Size = New System.Drawing.Size(40, 16)
        Me.CheckBoxModeFM.TabIndex = 4
        Me.CheckBoxModeFM.Text = "FM"
        Me.CheckBoxModeFM.UseVisualStyleBackColor = True
        '
        'CheckBoxModeRTTY
        '
        Me.CheckBoxModeRTTY.AutoSize = True
        Me.CheckBoxModeRTTY.Checked = My.MySettings.Default.CheckBoxModeRTTY
        Me.CheckBoxModeRTTY.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeRTTY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeRTTY.Location = New System.Drawing.Point(6, 47)
        Me.CheckBoxModeRTTY.Name = "CheckBoxModeRTTY"
        Me.CheckBoxModeRTTY.Size = New System.Drawing.Size(53, 16)
        Me.CheckBoxModeRTTY.TabIndex = 3
        Me.CheckBoxModeRTTY.Text = "RTTY"
        Me.CheckBoxModeRTTY.UseVisualStyleBackColor = True
        '
        'CheckBoxModeSSB
        '
        Me.CheckBoxModeSSB.AutoSize = True
        Me.CheckBoxModeSSB.Checked = My.MySettings.Default.CheckBoxModeSSB
        Me.CheckBoxModeSSB.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeSSB", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeSSB.Location = New System.Drawing.Point(6, 25)
        Me.CheckBoxModeSSB.Name = "CheckBoxModeSSB"
        Me.CheckBoxModeSSB.Size = New System.Drawing.Size(46, 16)
        Me.CheckBoxModeSSB.TabIndex = 2
        Me.CheckBoxModeSSB.Text = "SSB"
        Me.CheckBoxModeSSB.UseVisualStyleBackColor = True
        '
        'CheckBoxModeCW
        '
        Me.CheckBoxModeCW.AutoSize = True
        Me.CheckBoxModeCW.Checked = My.MySettings.Default.CheckBoxModeCW
        Me.CheckBoxModeCW.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxModeCW.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeCW", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeCW.Location = New System.Drawing.Point(6, 3)
        Me.CheckBoxModeCW.Name = "CheckBoxModeCW"
        Me.CheckBoxModeCW.Size = New System.Drawing.Size(41, 16)
        Me.CheckBoxModeCW.TabIndex = 1
        Me.CheckBoxModeCW.Text = "CW"
        Me.CheckBoxModeCW.UseVisualStyleBackColor = True
        '
        'CheckBoxModeAll
        '
        Me.CheckBoxModeAll.AutoSize = True
        Me.CheckBoxModeAll.Checked = My.MySettings.Default.CheckBoxModeAll
        Me.CheckBoxModeAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxModeAll.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxModeAll", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxModeAll.Location = New System.Drawing.Point(6, 18)
        Me.CheckBoxModeAll.Name = "CheckBoxModeAll"
        Me.CheckBoxModeAll.Size = New System.Drawing.Size(44, 16)
        Me.CheckBoxModeAll.TabIndex = 0
        Me.CheckBoxModeAll.Text = "ALL"
        Me.CheckBoxModeAll.UseVisualStyleBackColor = True
        '
        'GroupBoxPeriod
        '
        Me.GroupBoxPeriod.Controls.Add(Me.PanelPeriod)
        Me.GroupBoxPeriod.Controls.Add(Me.LabelDatePeriod)
        Me.GroupBoxPeriod.Controls.Add(Me.DateTimePicker2)
        Me.GroupBoxPeriod.Controls.Add(Me.DateTimePicker1)
        Me.GroupBoxPeriod.Location = New System.Drawing.Point(211, 87)
        Me.GroupBoxPeriod.Name = "GroupBoxPeriod"
        Me.GroupBoxPeriod.Size = New System.Drawing.Size(182, 130)
        Me.GroupBoxPeriod.TabIndex = 4
        Me.GroupBoxPeriod.TabStop = False
        Me.GroupBoxPeriod.Text = "集計対象期間"
        '
        'PanelPeriod
        '
        Me.PanelPeriod.Controls.Add(Me.RadioButtonPeriodAny)
        Me.PanelPeriod.Controls.Add(Me.RadioButtonPeriodDay)
        Me.PanelPeriod.Controls.Add(Me.RadioButtonPeriodMonth)
        Me.PanelPeriod.Controls.Add(Me.RadioButtonPeriodYear)
        Me.PanelPeriod.Controls.Add(Me.RadioButtonPeriodAll)
        Me.PanelPeriod.Location = New System.Drawing.Point(3, 15)
        Me.PanelPeriod.Name = "PanelPeriod"
        Me.PanelPeriod.Size = New System.Drawing.Size(76, 109)
        Me.PanelPeriod.TabIndex = 8
        '
        'RadioButtonPeriodDay
        '
        Me.RadioButtonPeriodDay.AutoSize = True
        Me.RadioButtonPeriodDay.Location = New System.Drawing.Point(3, 69)
        Me.RadioButtonPeriodDay.Name = "RadioButtonPeriodDay"
        Me.RadioButtonPeriodDay.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonPeriodDay.TabIndex = 3
        Me.RadioButtonPeriodDay.Text = "日"
        Me.RadioButtonPeriodDay.UseVisualStyleBackColor = True
        '
        'RadioButtonPeriodMonth
        '
        Me.RadioButtonPeriodMonth.AutoSize = True
        Me.RadioButtonPeriodMonth.Location = New System.Drawing.Point(3, 47)
        Me.RadioButtonPeriodMonth.Name = "RadioButtonPeriodMonth"
        Me.RadioButtonPeriodMonth.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonPeriodMonth.TabIndex = 2
        Me.RadioButtonPeriodMonth.Text = "月"
        Me.RadioButtonPeriodMonth.UseVisualStyleBackColor = True
        '
        'RadioButtonPeriodYear
        '
        Me.RadioButtonPeriodYear.AutoSize = True
        Me.RadioButtonPeriodYear.Location = New System.Drawing.Point(3, 25)
        Me.RadioButtonPeriodYear.Name = "RadioButtonPeriodYear"
        Me.RadioButtonPeriodYear.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonPeriodYear.TabIndex = 1
        Me.RadioButtonPeriodYear.Text = "年"
        Me.RadioButtonPeriodYear.UseVisualStyleBackColor = True
        '
        'RadioButtonPeriodAll
        '
        Me.RadioButtonPeriodAll.AutoSize = True
        Me.RadioButtonPeriodAll.Checked = True
        Me.RadioButtonPeriodAll.Location = New System.Drawing.Point(3, 3)
        Me.RadioButtonPeriodAll.Name = "RadioButtonPeriodAll"
        Me.RadioButtonPeriodAll.Size = New System.Drawing.Size(44, 16)
        Me.RadioButtonPeriodAll.TabIndex = 0
        Me.RadioButtonPeriodAll.TabStop = True
        Me.RadioButtonPeriodAll.Text = "全て"
        Me.RadioButtonPeriodAll.UseVisualStyleBackColor = True
        '
        'LabelDatePeriod
        '
        Me.LabelDatePeriod.AutoSize = True
        Me.LabelDatePeriod.Enabled = False
        Me.LabelDatePeriod.Location = New System.Drawing.Point(108, 85)
        Me.LabelDatePeriod.Name = "LabelDatePeriod"
        Me.LabelDatePeriod.Size = New System.Drawing.Size(17, 12)
        Me.LabelDatePeriod.TabIndex = 7
        Me.LabelDatePeriod.Text = "～"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "yyyy/MM/dd"
        Me.DateTimePicker2.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DateTimePicker2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DateTimePicker2.Enabled = False
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(83, 103)
        Me.DateTimePicker2.MaxDate = New Date(2049, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker2.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(92, 19)
        Me.DateTimePicker2.TabIndex = 6
        Me.DateTimePicker2.Value = My.MySettings.Default.DateTimePicker2
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyy/MM/dd"
        Me.DateTimePicker1.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "DateTimePicker1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(83, 59)
        Me.DateTimePicker1.MaxDate = New Date(2049, 12, 31, 0, 0, 0, 0)
        Me.DateTimePicker1.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(92, 19)
        Me.DateTimePicker1.TabIndex = 5
        Me.DateTimePicker1.Value = My.MySettings.Default.DateTimePicker1
        '
        'RadioButtonPeriodAny
        '
        Me.RadioButtonPeriodAny.AutoSize = True
        Me.RadioButtonPeriodAny.Location = New System.Drawing.Point(3, 91)
        Me.RadioButtonPeriodAny.Name = "RadioButtonPeriodAny"
        Me.RadioButtonPeriodAny.Size = New System.Drawing.Size(71, 16)
        Me.RadioButtonPeriodAny.TabIndex = 4
        Me.RadioButtonPeriodAny.Text = "任意期間"
        Me.RadioButtonPeriodAny.UseVisualStyleBackColor = True
        '
        'LabelLogFileName
        '
        Me.LabelLogFileName.AutoSize = True
        Me.LabelLogFileName.Location = New System.Drawing.Point(93, 34)
        Me.LabelLogFileName.Name = "LabelLogFileName"
        Me.LabelLogFileName.Size = New System.Drawing.Size(41, 12)
        Me.LabelLogFileName.TabIndex = 5
        Me.LabelLogFileName.Text = "未設定"
        '
        'LabelResultFileName
        '
        Me.LabelResultFileName.AutoSize = True
        Me.LabelResultFileName.Location = New System.Drawing.Point(93, 63)
        Me.LabelResultFileName.Name = "LabelResultFileName"
        Me.LabelResultFileName.Size = New System.Drawing.Size(41, 12)
        Me.LabelResultFileName.TabIndex = 5
        Me.LabelResultFileName.Text = "未設定"
        '
        'LabelMinimumQsoCount
        '
        Me.LabelMinimumQsoCount.AutoSize = True
        Me.LabelMinimumQsoCount.Location = New System.Drawing.Point(104, 18)
        Me.LabelMinimumQsoCount.Name = "LabelMinimumQsoCount"
        Me.LabelMinimumQsoCount.Size = New System.Drawing.Size(52, 12)
        Me.LabelMinimumQsoCount.TabIndex = 6
        Me.LabelMinimumQsoCount.Text = "QSO以上"
        '
        'GroupBoxMinimumQsoCount
        '
        Me.GroupBoxMinimumQsoCount.Controls.Add(Me.TextBoxMinimumQsoCount)
        Me.GroupBoxMinimumQsoCount.Controls.Add(Me.LabelMinimumQsoCount)
        Me.GroupBoxMinimumQsoCount.Location = New System.Drawing.Point(12, 177)
        Me.GroupBoxMinimumQsoCount.Name = "GroupBoxMinimumQsoCount"
        Me.GroupBoxMinimumQsoCount.Size = New System.Drawing.Size(192, 39)
        Me.GroupBoxMinimumQsoCount.TabIndex = 8
        Me.GroupBoxMinimumQsoCount.TabStop = False
        Me.GroupBoxMinimumQsoCount.Text = "出力対象"
        '
        'TextBoxMinimumQsoCount
        '
        Me.TextBoxMinimumQsoCount.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TextBoxMinimumQsoCount", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxMinimumQsoCount.Location = New System.Drawing.Point(56, 15)
        Me.TextBoxMinimumQsoCount.Name = "TextBoxMinimumQsoCount"
        Me.TextBoxMinimumQsoCount.Size = New System.Drawing.Size(42, 19)
        Me.TextBoxMinimumQsoCount.TabIndex = 7
        Me.TextBoxMinimumQsoCount.Text = My.MySettings.Default.TextBoxMinimumQsoCount
        Me.TextBoxMinimumQsoCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ButtonExec
        '
        Me.ButtonExec.Location = New System.Drawing.Point(12, 222)
        Me.ButtonExec.Name = "ButtonExec"
        Me.ButtonExec.Size = New System.Drawing.Size(75, 23)
        Me.ButtonExec.TabIndex = 9
        Me.ButtonExec.Text = "集計開始"
        Me.ButtonExec.UseVisualStyleBackColor = True
        '
        'CheckBoxIsExpanded
        '
        Me.CheckBoxIsExpanded.AutoSize = True
        Me.CheckBoxIsExpanded.Checked = My.MySettings.Default.CheckBoxIsExpanded
        Me.CheckBoxIsExpanded.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxIsExpanded.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CheckBoxIsExpanded", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxIsExpanded.Location = New System.Drawing.Point(101, 226)
        Me.CheckBoxIsExpanded.Name = "CheckBoxIsExpanded"
        Me.CheckBoxIsExpanded.Size = New System.Drawing.Size(151, 16)
        Me.CheckBoxIsExpanded.TabIndex = 10
        Me.CheckBoxIsExpanded.Text = "バンド毎QSO数も集計する"
        Me.CheckBoxIsExpanded.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.point
        Me.PictureBox1.Location = New System.Drawing.Point(348, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(42, 46)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'FormXxxCC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(402, 251)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CheckBoxIsExpanded)
        Me.Controls.Add(Me.ButtonExec)
        Me.Controls.Add(Me.GroupBoxMinimumQsoCount)
        Me.Controls.Add(Me.LabelResultFileName)
        Me.Controls.Add(Me.LabelLogFileName)
        Me.Controls.Add(Me.GroupBoxPeriod)
        Me.Controls.Add(Me.GroupBoxMode)
        Me.Controls.Add(Me.ButtonResultFileSelect)
        Me.Controls.Add(Me.ButtonLogFileOpen)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "FormXxxCcLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.FormXxxCcLocation
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormXxxCC"
        Me.Text = "xxxCC"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMode.ResumeLayout(False)
        Me.GroupBoxMode.PerformLayout()
        Me.PanelMode.ResumeLayout(False)
        Me.PanelMode.PerformLayout()
        Me.GroupBoxPeriod.ResumeLayout(False)
        Me.GroupBoxPeriod.PerformLayout()
        Me.PanelPeriod.ResumeLayout(False)
        Me.PanelPeriod.PerformLayout()
        Me.GroupBoxMinimumQsoCount.ResumeLayout(False)
        Me.GroupBoxMinimumQsoCount.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFileLogFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFileResultFileSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSettingCallsign As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSettingShowStartupWindow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxIsExpanded As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonExec As System.Windows.Forms.Button
    Friend WithEvents GroupBoxMinimumQsoCount As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxMinimumQsoCount As System.Windows.Forms.TextBox
    Friend WithEvents LabelMinimumQsoCount As System.Windows.Forms.Label
    Friend WithEvents LabelResultFileName As System.Windows.Forms.Label
    Friend WithEvents LabelLogFileName As System.Windows.Forms.Label
    Friend WithEvents GroupBoxPeriod As System.Windows.Forms.GroupBox
    Friend WithEvents LabelDatePeriod As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents RadioButtonPeriodAny As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPeriodDay As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPeriodMonth As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPeriodYear As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPeriodAll As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxMode As System.Windows.Forms.GroupBox
    Friend WithEvents PanelMode As System.Windows.Forms.Panel
    Friend WithEvents TextBoxModeAny As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxModeAny As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeAM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeFM As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeRTTY As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeSSB As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeCW As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxModeAll As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonResultFileSelect As System.Windows.Forms.Button
    Friend WithEvents ButtonLogFileOpen As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSettingReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelPeriod As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class

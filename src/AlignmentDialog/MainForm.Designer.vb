Namespace AlignmentDialog
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.FirstTabPage = New System.Windows.Forms.TabPage
        Me.CloseButton = New System.Windows.Forms.Button
        Me.ClearButton = New System.Windows.Forms.Button
        Me.ReloadButton = New System.Windows.Forms.Button
        Me.FirstApplyButton = New System.Windows.Forms.Button
        Me.FirstResetButton = New System.Windows.Forms.Button
        Me.SecondGrid = New System.Windows.Forms.DataGridView
        Me.FifthGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SixthGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SeventhGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EighthGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RecordsGrid = New System.Windows.Forms.DataGridView
        Me.FirstGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SecondGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ThirdGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FourthGridColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SecondTabPage = New System.Windows.Forms.TabPage
        Me.RunButton = New System.Windows.Forms.Button
        Me.SecondAlignGroup = New System.Windows.Forms.GroupBox
        Me.SecondLeftRadio = New System.Windows.Forms.RadioButton
        Me.SecondCenterRadio = New System.Windows.Forms.RadioButton
        Me.SecondRightRadio = New System.Windows.Forms.RadioButton
        Me.ModeComboBox = New System.Windows.Forms.ComboBox
        Me.FirstGroupLabel = New System.Windows.Forms.Label
        Me.SettingLabel = New System.Windows.Forms.Label
        Me.FirstAlignGroup = New System.Windows.Forms.GroupBox
        Me.FirstRightRadio = New System.Windows.Forms.RadioButton
        Me.FirstCenterRadio = New System.Windows.Forms.RadioButton
        Me.FirstLeftRadio = New System.Windows.Forms.RadioButton
        Me.FirstGroupBox = New System.Windows.Forms.GroupBox
        Me.FourthRadioButton = New System.Windows.Forms.RadioButton
        Me.FifthRadioButton = New System.Windows.Forms.RadioButton
        Me.SecondGroupBox = New System.Windows.Forms.GroupBox
        Me.FirstRadioButton = New System.Windows.Forms.RadioButton
        Me.SecondRadioButton = New System.Windows.Forms.RadioButton
        Me.ThirdRadioButton = New System.Windows.Forms.RadioButton
        Me.ThirdTabPage = New System.Windows.Forms.TabPage
        Me.ThirdGroupBox = New System.Windows.Forms.GroupBox
        Me.ValueLabel = New System.Windows.Forms.Label
        Me.ThirdTextBox2 = New System.Windows.Forms.TextBox
        Me.FourthTextBox2 = New System.Windows.Forms.TextBox
        Me.FifthTextBox2 = New System.Windows.Forms.TextBox
        Me.SixthTextBox2 = New System.Windows.Forms.TextBox
        Me.SeventhTextBox2 = New System.Windows.Forms.TextBox
        Me.EighthTextBox2 = New System.Windows.Forms.TextBox
        Me.StartupRadio = New System.Windows.Forms.RadioButton
        Me.NineteenthTextBox = New System.Windows.Forms.TextBox
        Me.TwentiethTextBox = New System.Windows.Forms.TextBox
        Me.TwentyFirstTextBox = New System.Windows.Forms.TextBox
        Me.TwentySecondTextBox = New System.Windows.Forms.TextBox
        Me.TwentyThirdTextBox = New System.Windows.Forms.TextBox
        Me.PrimaryTextBox = New System.Windows.Forms.TextBox
        Me.SeventhTextBox = New System.Windows.Forms.TextBox
        Me.EighthTextBox = New System.Windows.Forms.TextBox
        Me.NinthTextBox = New System.Windows.Forms.TextBox
        Me.TenthTextBox = New System.Windows.Forms.TextBox
        Me.EleventhTextBox = New System.Windows.Forms.TextBox
        Me.TwelfthTextBox = New System.Windows.Forms.TextBox
        Me.ThirteenthTextBox = New System.Windows.Forms.TextBox
        Me.FourteenthTextBox = New System.Windows.Forms.TextBox
        Me.FifteenthTextBox = New System.Windows.Forms.TextBox
        Me.SixteenthTextBox = New System.Windows.Forms.TextBox
        Me.SeventeenthTextBox = New System.Windows.Forms.TextBox
        Me.EighteenthTextBox = New System.Windows.Forms.TextBox
        Me.FifthLabel = New System.Windows.Forms.Label
        Me.SixthLabel = New System.Windows.Forms.Label
        Me.FirstLabel = New System.Windows.Forms.Label
        Me.SecondLabel = New System.Windows.Forms.Label
        Me.ThirdLabel = New System.Windows.Forms.Label
        Me.FourthLabel = New System.Windows.Forms.Label
        Me.FourthTextBox = New System.Windows.Forms.TextBox
        Me.FifthTextBox = New System.Windows.Forms.TextBox
        Me.SixthTextBox = New System.Windows.Forms.TextBox
        Me.FirstTextBox = New System.Windows.Forms.TextBox
        Me.SecondTextBox = New System.Windows.Forms.TextBox
        Me.ThirdTextBox = New System.Windows.Forms.TextBox
        Me.SixthRadioButton = New System.Windows.Forms.RadioButton
        Me.SeventhRadioButton = New System.Windows.Forms.RadioButton
        Me.EighthRadioButton = New System.Windows.Forms.RadioButton
        Me.NinthRadioButton = New System.Windows.Forms.RadioButton
        Me.FourthTabPage = New System.Windows.Forms.TabPage
        Me.SecondaryTextBox = New System.Windows.Forms.TextBox
        Me.FirstButton = New System.Windows.Forms.Button
        Me.SecondButton = New System.Windows.Forms.Button
        Me.ThirdButton = New System.Windows.Forms.Button
        Me.FourthButton = New System.Windows.Forms.Button
        Me.MainTabControl.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        Me.SecondAlignGroup.SuspendLayout()
        Me.FirstAlignGroup.SuspendLayout()
        Me.FirstGroupBox.SuspendLayout()
        Me.SecondGroupBox.SuspendLayout()
        Me.ThirdTabPage.SuspendLayout()
        Me.ThirdGroupBox.SuspendLayout()
        Me.FourthTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.FirstTabPage)
        Me.MainTabControl.Controls.Add(Me.SecondTabPage)
        Me.MainTabControl.Controls.Add(Me.ThirdTabPage)
        Me.MainTabControl.Controls.Add(Me.FourthTabPage)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 12)
        Me.MainTabControl.Name = "TabControl1"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(383, 212)
        Me.MainTabControl.TabIndex = 0
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.CloseButton)
        Me.FirstTabPage.Controls.Add(Me.ClearButton)
        Me.FirstTabPage.Controls.Add(Me.ReloadButton)
        Me.FirstTabPage.Controls.Add(Me.FirstApplyButton)
        Me.FirstTabPage.Controls.Add(Me.FirstResetButton)
        Me.FirstTabPage.Controls.Add(Me.SecondGrid)
        Me.FirstTabPage.Controls.Add(Me.RecordsGrid)
        Me.FirstTabPage.Location = New System.Drawing.Point(4, 22)
        Me.FirstTabPage.Name = "TabPage1"
        Me.FirstTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.FirstTabPage.Size = New System.Drawing.Size(375, 186)
        Me.FirstTabPage.TabIndex = 0
        Me.FirstTabPage.Text = "貼り付け用の表"
        Me.FirstTabPage.UseVisualStyleBackColor = True
        '
        'CloseButton
        '
        Me.CloseButton.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.CloseButton.Location = New System.Drawing.Point(172, 53)
        Me.CloseButton.Name = "Button10"
        Me.CloseButton.Size = New System.Drawing.Size(30, 22)
        Me.CloseButton.TabIndex = 9
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ClearButton
        '
        Me.ClearButton.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.ClearButton.Location = New System.Drawing.Point(244, 53)
        Me.ClearButton.Name = "Button9"
        Me.ClearButton.Size = New System.Drawing.Size(46, 22)
        Me.ClearButton.TabIndex = 8
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'ReloadButton
        '
        Me.ReloadButton.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.ReloadButton.Location = New System.Drawing.Point(85, 53)
        Me.ReloadButton.Name = "Button8"
        Me.ReloadButton.Size = New System.Drawing.Size(46, 22)
        Me.ReloadButton.TabIndex = 7
        Me.ReloadButton.UseVisualStyleBackColor = True
        '
        'FirstApplyButton
        '
        Me.FirstApplyButton.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.FirstApplyButton.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.FirstApplyButton.Location = New System.Drawing.Point(300, 53)
        Me.FirstApplyButton.Name = "Button7"
        Me.FirstApplyButton.Size = New System.Drawing.Size(67, 22)
        Me.FirstApplyButton.TabIndex = 6
        Me.FirstApplyButton.UseVisualStyleBackColor = True
        '
        'FirstResetButton
        '
        Me.FirstResetButton.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.FirstResetButton.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.FirstResetButton.Location = New System.Drawing.Point(6, 53)
        Me.FirstResetButton.Name = "Button6"
        Me.FirstResetButton.Size = New System.Drawing.Size(67, 22)
        Me.FirstResetButton.TabIndex = 5
        Me.FirstResetButton.UseVisualStyleBackColor = True
        '
        'SecondGrid
        '
        Me.SecondGrid.AllowUserToAddRows = False
        Me.SecondGrid.AllowUserToResizeColumns = False
        Me.SecondGrid.AllowUserToResizeRows = False
        Me.SecondGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SecondGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FifthGridColumn, Me.SixthGridColumn, Me.SeventhGridColumn, Me.EighthGridColumn})
        Me.SecondGrid.Location = New System.Drawing.Point(6, 79)
        Me.SecondGrid.MultiSelect = False
        Me.SecondGrid.Name = "DataGridView2"
        Me.SecondGrid.ReadOnly = True
        Me.SecondGrid.RowTemplate.Height = 21
        Me.SecondGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SecondGrid.Size = New System.Drawing.Size(363, 104)
        Me.SecondGrid.TabIndex = 1
        '
        'FifthGridColumn
        '
        Me.FifthGridColumn.HeaderText = "Column5"
        Me.FifthGridColumn.Name = "Column5"
        Me.FifthGridColumn.ReadOnly = True
        Me.FifthGridColumn.Width = 80
        '
        'SixthGridColumn
        '
        Me.SixthGridColumn.HeaderText = "Column6"
        Me.SixthGridColumn.Name = "Column6"
        Me.SixthGridColumn.ReadOnly = True
        Me.SixthGridColumn.Width = 80
        '
        'SeventhGridColumn
        '
        Me.SeventhGridColumn.HeaderText = "Column7"
        Me.SeventhGridColumn.Name = "Column7"
        Me.SeventhGridColumn.ReadOnly = True
        Me.SeventhGridColumn.Width = 80
        '
        'EighthGridColumn
        '
        Me.EighthGridColumn.HeaderText = "Column8"
        Me.EighthGridColumn.Name = "Column8"
        Me.EighthGridColumn.ReadOnly = True
        Me.EighthGridColumn.Width = 80
        '
        'RecordsGrid
        '
        Me.RecordsGrid.AllowUserToAddRows = False
        Me.RecordsGrid.AllowUserToResizeColumns = False
        Me.RecordsGrid.AllowUserToResizeRows = False
        Me.RecordsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.RecordsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FirstGridColumn, Me.SecondGridColumn, Me.ThirdGridColumn, Me.FourthGridColumn})
        Me.RecordsGrid.Location = New System.Drawing.Point(6, 6)
        Me.RecordsGrid.MultiSelect = False
        Me.RecordsGrid.Name = "DataGridView1"
        Me.RecordsGrid.ReadOnly = True
        Me.RecordsGrid.RowTemplate.Height = 21
        Me.RecordsGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.RecordsGrid.Size = New System.Drawing.Size(363, 44)
        Me.RecordsGrid.TabIndex = 0
        '
        'FirstGridColumn
        '
        Me.FirstGridColumn.HeaderText = "Column1"
        Me.FirstGridColumn.Name = "Column1"
        Me.FirstGridColumn.ReadOnly = True
        '
        'SecondGridColumn
        '
        Me.SecondGridColumn.HeaderText = "Column2"
        Me.SecondGridColumn.Name = "Column2"
        Me.SecondGridColumn.ReadOnly = True
        '
        'ThirdGridColumn
        '
        Me.ThirdGridColumn.HeaderText = "Column3"
        Me.ThirdGridColumn.Name = "Column3"
        Me.ThirdGridColumn.ReadOnly = True
        '
        'FourthGridColumn
        '
        Me.FourthGridColumn.HeaderText = "Column4"
        Me.FourthGridColumn.Name = "Column4"
        Me.FourthGridColumn.ReadOnly = True
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.RunButton)
        Me.SecondTabPage.Controls.Add(Me.SecondAlignGroup)
        Me.SecondTabPage.Controls.Add(Me.ModeComboBox)
        Me.SecondTabPage.Controls.Add(Me.FirstGroupLabel)
        Me.SecondTabPage.Controls.Add(Me.SettingLabel)
        Me.SecondTabPage.Controls.Add(Me.FirstAlignGroup)
        Me.SecondTabPage.Controls.Add(Me.FirstGroupBox)
        Me.SecondTabPage.Controls.Add(Me.SecondGroupBox)
        Me.SecondTabPage.Location = New System.Drawing.Point(4, 22)
        Me.SecondTabPage.Name = "TabPage2"
        Me.SecondTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SecondTabPage.Size = New System.Drawing.Size(375, 186)
        Me.SecondTabPage.TabIndex = 1
        Me.SecondTabPage.Text = "諸条件"
        Me.SecondTabPage.UseVisualStyleBackColor = True
        '
        'RunButton
        '
        Me.RunButton.Location = New System.Drawing.Point(244, 147)
        Me.RunButton.Name = "Button5"
        Me.RunButton.Size = New System.Drawing.Size(125, 31)
        Me.RunButton.TabIndex = 9
        Me.RunButton.Text = "作図条件の初期化"
        Me.RunButton.UseVisualStyleBackColor = True
        '
        'SecondAlignGroup
        '
        Me.SecondAlignGroup.BackColor = System.Drawing.Color.Transparent
        Me.SecondAlignGroup.Controls.Add(Me.SecondLeftRadio)
        Me.SecondAlignGroup.Controls.Add(Me.SecondCenterRadio)
        Me.SecondAlignGroup.Controls.Add(Me.SecondRightRadio)
        Me.SecondAlignGroup.Location = New System.Drawing.Point(14, 110)
        Me.SecondAlignGroup.Name = "GroupBox6"
        Me.SecondAlignGroup.Size = New System.Drawing.Size(125, 68)
        Me.SecondAlignGroup.TabIndex = 8
        Me.SecondAlignGroup.TabStop = False
        Me.SecondAlignGroup.Text = "明細行文字位置"
        '
        'SecondLeftRadio
        '
        Me.SecondLeftRadio.AutoSize = True
        Me.SecondLeftRadio.Location = New System.Drawing.Point(6, 16)
        Me.SecondLeftRadio.Name = "RadioButton15"
        Me.SecondLeftRadio.Size = New System.Drawing.Size(57, 16)
        Me.SecondLeftRadio.TabIndex = 2
        Me.SecondLeftRadio.TabStop = True
        Me.SecondLeftRadio.Text = "左寄せ"
        Me.SecondLeftRadio.UseVisualStyleBackColor = True
        '
        'SecondCenterRadio
        '
        Me.SecondCenterRadio.AutoSize = True
        Me.SecondCenterRadio.Location = New System.Drawing.Point(6, 32)
        Me.SecondCenterRadio.Name = "RadioButton16"
        Me.SecondCenterRadio.Size = New System.Drawing.Size(69, 16)
        Me.SecondCenterRadio.TabIndex = 1
        Me.SecondCenterRadio.TabStop = True
        Me.SecondCenterRadio.Text = "中央寄せ"
        Me.SecondCenterRadio.UseVisualStyleBackColor = True
        '
        'SecondRightRadio
        '
        Me.SecondRightRadio.AutoSize = True
        Me.SecondRightRadio.Location = New System.Drawing.Point(6, 48)
        Me.SecondRightRadio.Name = "RadioButton17"
        Me.SecondRightRadio.Size = New System.Drawing.Size(57, 16)
        Me.SecondRightRadio.TabIndex = 0
        Me.SecondRightRadio.TabStop = True
        Me.SecondRightRadio.Text = "右寄せ"
        Me.SecondRightRadio.UseVisualStyleBackColor = True
        '
        'ModeComboBox
        '
        Me.ModeComboBox.FormattingEnabled = True
        Me.ModeComboBox.Location = New System.Drawing.Point(76, 9)
        Me.ModeComboBox.Name = "ComboBox1"
        Me.ModeComboBox.Size = New System.Drawing.Size(36, 20)
        Me.ModeComboBox.TabIndex = 7
        '
        'FirstGroupLabel
        '
        Me.FirstGroupLabel.Location = New System.Drawing.Point(117, 9)
        Me.FirstGroupLabel.Name = "Label8"
        Me.FirstGroupLabel.Size = New System.Drawing.Size(22, 23)
        Me.FirstGroupLabel.TabIndex = 6
        Me.FirstGroupLabel.Text = "行"
        Me.FirstGroupLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SettingLabel
        '
        Me.SettingLabel.Location = New System.Drawing.Point(7, 6)
        Me.SettingLabel.Name = "Label1"
        Me.SettingLabel.Size = New System.Drawing.Size(71, 23)
        Me.SettingLabel.TabIndex = 4
        Me.SettingLabel.Text = "ﾀｲﾄﾙ行数："
        Me.SettingLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FirstAlignGroup
        '
        Me.FirstAlignGroup.Controls.Add(Me.FirstRightRadio)
        Me.FirstAlignGroup.Controls.Add(Me.FirstCenterRadio)
        Me.FirstAlignGroup.Controls.Add(Me.FirstLeftRadio)
        Me.FirstAlignGroup.Location = New System.Drawing.Point(150, 35)
        Me.FirstAlignGroup.Name = "GroupBox5"
        Me.FirstAlignGroup.Size = New System.Drawing.Size(105, 82)
        Me.FirstAlignGroup.TabIndex = 3
        Me.FirstAlignGroup.TabStop = False
        Me.FirstAlignGroup.Text = "表の文字ｻｲｽﾞ"
        '
        'FirstRightRadio
        '
        Me.FirstRightRadio.AutoSize = True
        Me.FirstRightRadio.Location = New System.Drawing.Point(6, 60)
        Me.FirstRightRadio.Name = "RadioButton14"
        Me.FirstRightRadio.Size = New System.Drawing.Size(66, 16)
        Me.FirstRightRadio.TabIndex = 2
        Me.FirstRightRadio.TabStop = True
        Me.FirstRightRadio.Text = "10ﾎﾟｲﾝﾄ"
        Me.FirstRightRadio.UseVisualStyleBackColor = True
        '
        'FirstCenterRadio
        '
        Me.FirstCenterRadio.AutoSize = True
        Me.FirstCenterRadio.Location = New System.Drawing.Point(6, 40)
        Me.FirstCenterRadio.Name = "RadioButton13"
        Me.FirstCenterRadio.Size = New System.Drawing.Size(60, 16)
        Me.FirstCenterRadio.TabIndex = 1
        Me.FirstCenterRadio.TabStop = True
        Me.FirstCenterRadio.Text = "9ﾎﾟｲﾝﾄ"
        Me.FirstCenterRadio.UseVisualStyleBackColor = True
        '
        'FirstLeftRadio
        '
        Me.FirstLeftRadio.AutoSize = True
        Me.FirstLeftRadio.Location = New System.Drawing.Point(6, 18)
        Me.FirstLeftRadio.Name = "RadioButton12"
        Me.FirstLeftRadio.Size = New System.Drawing.Size(60, 16)
        Me.FirstLeftRadio.TabIndex = 0
        Me.FirstLeftRadio.TabStop = True
        Me.FirstLeftRadio.Text = "8ﾎﾟｲﾝﾄ"
        Me.FirstLeftRadio.UseVisualStyleBackColor = True
        '
        'FirstGroupBox
        '
        Me.FirstGroupBox.Controls.Add(Me.FourthRadioButton)
        Me.FirstGroupBox.Controls.Add(Me.FifthRadioButton)
        Me.FirstGroupBox.Location = New System.Drawing.Point(266, 35)
        Me.FirstGroupBox.Name = "GroupBox3"
        Me.FirstGroupBox.Size = New System.Drawing.Size(60, 66)
        Me.FirstGroupBox.TabIndex = 2
        Me.FirstGroupBox.TabStop = False
        Me.FirstGroupBox.Text = "枠線"
        '
        'FourthRadioButton
        '
        Me.FourthRadioButton.AutoSize = True
        Me.FourthRadioButton.Location = New System.Drawing.Point(6, 38)
        Me.FourthRadioButton.Name = "RadioButton7"
        Me.FourthRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.FourthRadioButton.TabIndex = 1
        Me.FourthRadioButton.TabStop = True
        Me.FourthRadioButton.Text = "不要"
        Me.FourthRadioButton.UseVisualStyleBackColor = True
        '
        'FifthRadioButton
        '
        Me.FifthRadioButton.AutoSize = True
        Me.FifthRadioButton.Location = New System.Drawing.Point(6, 16)
        Me.FifthRadioButton.Name = "RadioButton6"
        Me.FifthRadioButton.Size = New System.Drawing.Size(47, 16)
        Me.FifthRadioButton.TabIndex = 0
        Me.FifthRadioButton.TabStop = True
        Me.FifthRadioButton.Text = "必要"
        Me.FifthRadioButton.UseVisualStyleBackColor = True
        '
        'SecondGroupBox
        '
        Me.SecondGroupBox.BackColor = System.Drawing.Color.MistyRose
        Me.SecondGroupBox.Controls.Add(Me.FirstRadioButton)
        Me.SecondGroupBox.Controls.Add(Me.SecondRadioButton)
        Me.SecondGroupBox.Controls.Add(Me.ThirdRadioButton)
        Me.SecondGroupBox.Location = New System.Drawing.Point(14, 35)
        Me.SecondGroupBox.Name = "GroupBox1"
        Me.SecondGroupBox.Size = New System.Drawing.Size(125, 68)
        Me.SecondGroupBox.TabIndex = 0
        Me.SecondGroupBox.TabStop = False
        Me.SecondGroupBox.Text = "ﾀｲﾄﾙ行文字位置"
        '
        'FirstRadioButton
        '
        Me.FirstRadioButton.AutoSize = True
        Me.FirstRadioButton.Location = New System.Drawing.Point(6, 48)
        Me.FirstRadioButton.Name = "RadioButton3"
        Me.FirstRadioButton.Size = New System.Drawing.Size(57, 16)
        Me.FirstRadioButton.TabIndex = 2
        Me.FirstRadioButton.TabStop = True
        Me.FirstRadioButton.Text = "右寄せ"
        Me.FirstRadioButton.UseVisualStyleBackColor = True
        '
        'SecondRadioButton
        '
        Me.SecondRadioButton.AutoSize = True
        Me.SecondRadioButton.Location = New System.Drawing.Point(6, 32)
        Me.SecondRadioButton.Name = "RadioButton2"
        Me.SecondRadioButton.Size = New System.Drawing.Size(69, 16)
        Me.SecondRadioButton.TabIndex = 1
        Me.SecondRadioButton.TabStop = True
        Me.SecondRadioButton.Text = "中央寄せ"
        Me.SecondRadioButton.UseVisualStyleBackColor = True
        '
        'ThirdRadioButton
        '
        Me.ThirdRadioButton.AutoSize = True
        Me.ThirdRadioButton.Location = New System.Drawing.Point(6, 16)
        Me.ThirdRadioButton.Name = "RadioButton1"
        Me.ThirdRadioButton.Size = New System.Drawing.Size(57, 16)
        Me.ThirdRadioButton.TabIndex = 0
        Me.ThirdRadioButton.TabStop = True
        Me.ThirdRadioButton.Text = "左寄せ"
        Me.ThirdRadioButton.UseVisualStyleBackColor = True
        '
        'ThirdTabPage
        '
        Me.ThirdTabPage.Controls.Add(Me.ThirdGroupBox)
        Me.ThirdTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ThirdTabPage.Name = "TabPage3"
        Me.ThirdTabPage.Size = New System.Drawing.Size(375, 186)
        Me.ThirdTabPage.TabIndex = 2
        Me.ThirdTabPage.Text = "作図条件"
        Me.ThirdTabPage.UseVisualStyleBackColor = True
        '
        'ThirdGroupBox
        '
        Me.ThirdGroupBox.Controls.Add(Me.ValueLabel)
        Me.ThirdGroupBox.Controls.Add(Me.ThirdTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.FourthTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.FifthTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.SixthTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.SeventhTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.EighthTextBox2)
        Me.ThirdGroupBox.Controls.Add(Me.StartupRadio)
        Me.ThirdGroupBox.Controls.Add(Me.NineteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TwentiethTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TwentyFirstTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TwentySecondTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TwentyThirdTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.PrimaryTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SeventhTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.EighthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.NinthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.EleventhTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.TwelfthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.ThirteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.FourteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.FifteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SixteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SeventeenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.EighteenthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.FifthLabel)
        Me.ThirdGroupBox.Controls.Add(Me.SixthLabel)
        Me.ThirdGroupBox.Controls.Add(Me.FirstLabel)
        Me.ThirdGroupBox.Controls.Add(Me.SecondLabel)
        Me.ThirdGroupBox.Controls.Add(Me.ThirdLabel)
        Me.ThirdGroupBox.Controls.Add(Me.FourthLabel)
        Me.ThirdGroupBox.Controls.Add(Me.FourthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.FifthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SixthTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.FirstTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SecondTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.ThirdTextBox)
        Me.ThirdGroupBox.Controls.Add(Me.SixthRadioButton)
        Me.ThirdGroupBox.Controls.Add(Me.SeventhRadioButton)
        Me.ThirdGroupBox.Controls.Add(Me.EighthRadioButton)
        Me.ThirdGroupBox.Controls.Add(Me.NinthRadioButton)
        Me.ThirdGroupBox.Location = New System.Drawing.Point(11, 9)
        Me.ThirdGroupBox.Name = "GroupBox4"
        Me.ThirdGroupBox.Size = New System.Drawing.Size(349, 171)
        Me.ThirdGroupBox.TabIndex = 0
        Me.ThirdGroupBox.TabStop = False
        Me.ThirdGroupBox.Text = "文字種の種類 ＆ 複数列、複数行の作図条件"
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ValueLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ValueLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ValueLabel.Location = New System.Drawing.Point(10, 151)
        Me.ValueLabel.Name = "Label9"
        Me.ValueLabel.Size = New System.Drawing.Size(322, 14)
        Me.ValueLabel.TabIndex = 41
        Me.ValueLabel.Text = "欄をｸﾘｯｸすると黄色に変化、確定時は『Enter』ｷｰを押して下さい。"
        Me.ValueLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ThirdTextBox2
        '
        Me.ThirdTextBox2.Location = New System.Drawing.Point(103, 126)
        Me.ThirdTextBox2.Name = "TextBox26"
        Me.ThirdTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.ThirdTextBox2.TabIndex = 40
        Me.ThirdTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourthTextBox2
        '
        Me.FourthTextBox2.Location = New System.Drawing.Point(138, 126)
        Me.FourthTextBox2.Name = "TextBox27"
        Me.FourthTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.FourthTextBox2.TabIndex = 39
        Me.FourthTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FifthTextBox2
        '
        Me.FifthTextBox2.Location = New System.Drawing.Point(173, 126)
        Me.FifthTextBox2.Name = "TextBox28"
        Me.FifthTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.FifthTextBox2.TabIndex = 38
        Me.FifthTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SixthTextBox2
        '
        Me.SixthTextBox2.Location = New System.Drawing.Point(208, 126)
        Me.SixthTextBox2.Name = "TextBox29"
        Me.SixthTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.SixthTextBox2.TabIndex = 37
        Me.SixthTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeventhTextBox2
        '
        Me.SeventhTextBox2.Location = New System.Drawing.Point(260, 126)
        Me.SeventhTextBox2.Name = "TextBox30"
        Me.SeventhTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.SeventhTextBox2.TabIndex = 36
        Me.SeventhTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EighthTextBox2
        '
        Me.EighthTextBox2.Location = New System.Drawing.Point(303, 126)
        Me.EighthTextBox2.Name = "TextBox31"
        Me.EighthTextBox2.Size = New System.Drawing.Size(29, 19)
        Me.EighthTextBox2.TabIndex = 35
        Me.EighthTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StartupRadio
        '
        Me.StartupRadio.AutoSize = True
        Me.StartupRadio.Location = New System.Drawing.Point(6, 127)
        Me.StartupRadio.Name = "RadioButton4"
        Me.StartupRadio.Size = New System.Drawing.Size(91, 16)
        Me.StartupRadio.TabIndex = 34
        Me.StartupRadio.TabStop = True
        Me.StartupRadio.Text = "文字条件【５】"
        Me.StartupRadio.UseVisualStyleBackColor = True
        '
        'NineteenthTextBox
        '
        Me.NineteenthTextBox.Location = New System.Drawing.Point(103, 103)
        Me.NineteenthTextBox.Name = "TextBox19"
        Me.NineteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.NineteenthTextBox.TabIndex = 33
        Me.NineteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwentiethTextBox
        '
        Me.TwentiethTextBox.Location = New System.Drawing.Point(138, 103)
        Me.TwentiethTextBox.Name = "TextBox20"
        Me.TwentiethTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TwentiethTextBox.TabIndex = 32
        Me.TwentiethTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwentyFirstTextBox
        '
        Me.TwentyFirstTextBox.Location = New System.Drawing.Point(173, 103)
        Me.TwentyFirstTextBox.Name = "TextBox21"
        Me.TwentyFirstTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TwentyFirstTextBox.TabIndex = 31
        Me.TwentyFirstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwentySecondTextBox
        '
        Me.TwentySecondTextBox.Location = New System.Drawing.Point(208, 103)
        Me.TwentySecondTextBox.Name = "TextBox22"
        Me.TwentySecondTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TwentySecondTextBox.TabIndex = 30
        Me.TwentySecondTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwentyThirdTextBox
        '
        Me.TwentyThirdTextBox.Location = New System.Drawing.Point(260, 103)
        Me.TwentyThirdTextBox.Name = "TextBox23"
        Me.TwentyThirdTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TwentyThirdTextBox.TabIndex = 29
        Me.TwentyThirdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrimaryTextBox
        '
        Me.PrimaryTextBox.Location = New System.Drawing.Point(303, 103)
        Me.PrimaryTextBox.Name = "TextBox24"
        Me.PrimaryTextBox.Size = New System.Drawing.Size(29, 19)
        Me.PrimaryTextBox.TabIndex = 28
        Me.PrimaryTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.Location = New System.Drawing.Point(103, 80)
        Me.SeventhTextBox.Name = "TextBox13"
        Me.SeventhTextBox.Size = New System.Drawing.Size(29, 19)
        Me.SeventhTextBox.TabIndex = 27
        Me.SeventhTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EighthTextBox
        '
        Me.EighthTextBox.Location = New System.Drawing.Point(138, 80)
        Me.EighthTextBox.Name = "TextBox14"
        Me.EighthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.EighthTextBox.TabIndex = 26
        Me.EighthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NinthTextBox
        '
        Me.NinthTextBox.Location = New System.Drawing.Point(173, 80)
        Me.NinthTextBox.Name = "TextBox15"
        Me.NinthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.NinthTextBox.TabIndex = 25
        Me.NinthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TenthTextBox
        '
        Me.TenthTextBox.Location = New System.Drawing.Point(208, 80)
        Me.TenthTextBox.Name = "TextBox16"
        Me.TenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TenthTextBox.TabIndex = 24
        Me.TenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EleventhTextBox
        '
        Me.EleventhTextBox.Location = New System.Drawing.Point(260, 80)
        Me.EleventhTextBox.Name = "TextBox17"
        Me.EleventhTextBox.Size = New System.Drawing.Size(29, 19)
        Me.EleventhTextBox.TabIndex = 23
        Me.EleventhTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TwelfthTextBox
        '
        Me.TwelfthTextBox.Location = New System.Drawing.Point(303, 80)
        Me.TwelfthTextBox.Name = "TextBox18"
        Me.TwelfthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.TwelfthTextBox.TabIndex = 22
        Me.TwelfthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ThirteenthTextBox
        '
        Me.ThirteenthTextBox.Location = New System.Drawing.Point(103, 58)
        Me.ThirteenthTextBox.Name = "TextBox7"
        Me.ThirteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.ThirteenthTextBox.TabIndex = 21
        Me.ThirteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FourteenthTextBox
        '
        Me.FourteenthTextBox.Location = New System.Drawing.Point(138, 58)
        Me.FourteenthTextBox.Name = "TextBox8"
        Me.FourteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.FourteenthTextBox.TabIndex = 20
        Me.FourteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FifteenthTextBox
        '
        Me.FifteenthTextBox.Location = New System.Drawing.Point(173, 58)
        Me.FifteenthTextBox.Name = "TextBox9"
        Me.FifteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.FifteenthTextBox.TabIndex = 19
        Me.FifteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SixteenthTextBox
        '
        Me.SixteenthTextBox.Location = New System.Drawing.Point(208, 58)
        Me.SixteenthTextBox.Name = "TextBox10"
        Me.SixteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.SixteenthTextBox.TabIndex = 18
        Me.SixteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SeventeenthTextBox
        '
        Me.SeventeenthTextBox.Location = New System.Drawing.Point(260, 58)
        Me.SeventeenthTextBox.Name = "TextBox11"
        Me.SeventeenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.SeventeenthTextBox.TabIndex = 17
        Me.SeventeenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EighteenthTextBox
        '
        Me.EighteenthTextBox.Location = New System.Drawing.Point(303, 58)
        Me.EighteenthTextBox.Name = "TextBox12"
        Me.EighteenthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.EighteenthTextBox.TabIndex = 16
        Me.EighteenthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FifthLabel
        '
        Me.FifthLabel.Location = New System.Drawing.Point(297, 20)
        Me.FifthLabel.Name = "Label7"
        Me.FifthLabel.Size = New System.Drawing.Size(48, 13)
        Me.FifthLabel.TabIndex = 15
        Me.FifthLabel.Text = "次の行"
        Me.FifthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SixthLabel
        '
        Me.SixthLabel.Location = New System.Drawing.Point(254, 20)
        Me.SixthLabel.Name = "Label6"
        Me.SixthLabel.Size = New System.Drawing.Size(44, 13)
        Me.SixthLabel.TabIndex = 14
        Me.SixthLabel.Text = "次の列"
        Me.SixthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FirstLabel
        '
        Me.FirstLabel.Location = New System.Drawing.Point(201, 20)
        Me.FirstLabel.Name = "Label5"
        Me.FirstLabel.Size = New System.Drawing.Size(47, 13)
        Me.FirstLabel.TabIndex = 13
        Me.FirstLabel.Text = "ﾍﾟﾝ番号"
        Me.FirstLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SecondLabel
        '
        Me.SecondLabel.Location = New System.Drawing.Point(171, 20)
        Me.SecondLabel.Name = "Label4"
        Me.SecondLabel.Size = New System.Drawing.Size(29, 13)
        Me.SecondLabel.TabIndex = 12
        Me.SecondLabel.Text = "間隔"
        Me.SecondLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Location = New System.Drawing.Point(138, 20)
        Me.ThirdLabel.Name = "Label3"
        Me.ThirdLabel.Size = New System.Drawing.Size(29, 13)
        Me.ThirdLabel.TabIndex = 11
        Me.ThirdLabel.Text = "高さ"
        Me.ThirdLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FourthLabel
        '
        Me.FourthLabel.Location = New System.Drawing.Point(103, 20)
        Me.FourthLabel.Name = "Label2"
        Me.FourthLabel.Size = New System.Drawing.Size(29, 13)
        Me.FourthLabel.TabIndex = 10
        Me.FourthLabel.Text = "幅"
        Me.FourthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FourthTextBox
        '
        Me.FourthTextBox.Location = New System.Drawing.Point(303, 36)
        Me.FourthTextBox.Name = "TextBox6"
        Me.FourthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.FourthTextBox.TabIndex = 9
        Me.FourthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FifthTextBox
        '
        Me.FifthTextBox.Location = New System.Drawing.Point(260, 36)
        Me.FifthTextBox.Name = "TextBox5"
        Me.FifthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.FifthTextBox.TabIndex = 8
        Me.FifthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SixthTextBox
        '
        Me.SixthTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.SixthTextBox.Location = New System.Drawing.Point(208, 36)
        Me.SixthTextBox.Name = "TextBox4"
        Me.SixthTextBox.Size = New System.Drawing.Size(29, 19)
        Me.SixthTextBox.TabIndex = 7
        Me.SixthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FirstTextBox
        '
        Me.FirstTextBox.Location = New System.Drawing.Point(173, 35)
        Me.FirstTextBox.Name = "TextBox3"
        Me.FirstTextBox.Size = New System.Drawing.Size(29, 19)
        Me.FirstTextBox.TabIndex = 6
        Me.FirstTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SecondTextBox
        '
        Me.SecondTextBox.Location = New System.Drawing.Point(138, 35)
        Me.SecondTextBox.Name = "TextBox2"
        Me.SecondTextBox.Size = New System.Drawing.Size(29, 19)
        Me.SecondTextBox.TabIndex = 5
        Me.SecondTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.Location = New System.Drawing.Point(103, 35)
        Me.ThirdTextBox.Name = "TextBox1"
        Me.ThirdTextBox.Size = New System.Drawing.Size(29, 19)
        Me.ThirdTextBox.TabIndex = 4
        Me.ThirdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SixthRadioButton
        '
        Me.SixthRadioButton.AutoSize = True
        Me.SixthRadioButton.Location = New System.Drawing.Point(6, 106)
        Me.SixthRadioButton.Name = "RadioButton11"
        Me.SixthRadioButton.Size = New System.Drawing.Size(91, 16)
        Me.SixthRadioButton.TabIndex = 3
        Me.SixthRadioButton.TabStop = True
        Me.SixthRadioButton.Text = "文字条件【４】"
        Me.SixthRadioButton.UseVisualStyleBackColor = True
        '
        'SeventhRadioButton
        '
        Me.SeventhRadioButton.AutoSize = True
        Me.SeventhRadioButton.Location = New System.Drawing.Point(6, 83)
        Me.SeventhRadioButton.Name = "RadioButton10"
        Me.SeventhRadioButton.Size = New System.Drawing.Size(91, 16)
        Me.SeventhRadioButton.TabIndex = 2
        Me.SeventhRadioButton.TabStop = True
        Me.SeventhRadioButton.Text = "文字条件【３】"
        Me.SeventhRadioButton.UseVisualStyleBackColor = True
        '
        'EighthRadioButton
        '
        Me.EighthRadioButton.AutoSize = True
        Me.EighthRadioButton.Location = New System.Drawing.Point(6, 61)
        Me.EighthRadioButton.Name = "RadioButton9"
        Me.EighthRadioButton.Size = New System.Drawing.Size(91, 16)
        Me.EighthRadioButton.TabIndex = 1
        Me.EighthRadioButton.TabStop = True
        Me.EighthRadioButton.Text = "文字条件【２】"
        Me.EighthRadioButton.UseVisualStyleBackColor = True
        '
        'NinthRadioButton
        '
        Me.NinthRadioButton.AutoSize = True
        Me.NinthRadioButton.Location = New System.Drawing.Point(6, 36)
        Me.NinthRadioButton.Name = "RadioButton8"
        Me.NinthRadioButton.Size = New System.Drawing.Size(91, 16)
        Me.NinthRadioButton.TabIndex = 0
        Me.NinthRadioButton.TabStop = True
        Me.NinthRadioButton.Text = "文字条件【１】"
        Me.NinthRadioButton.UseVisualStyleBackColor = True
        '
        'FourthTabPage
        '
        Me.FourthTabPage.Controls.Add(Me.SecondaryTextBox)
        Me.FourthTabPage.Location = New System.Drawing.Point(4, 22)
        Me.FourthTabPage.Name = "TabPage4"
        Me.FourthTabPage.Size = New System.Drawing.Size(375, 186)
        Me.FourthTabPage.TabIndex = 3
        Me.FourthTabPage.Text = "著作権など"
        Me.FourthTabPage.UseVisualStyleBackColor = True
        '
        'SecondaryTextBox
        '
        Me.SecondaryTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SecondaryTextBox.Location = New System.Drawing.Point(11, 10)
        Me.SecondaryTextBox.Multiline = True
        Me.SecondaryTextBox.Name = "TextBox25"
        Me.SecondaryTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.SecondaryTextBox.Size = New System.Drawing.Size(354, 168)
        Me.SecondaryTextBox.TabIndex = 0
        '
        'FirstButton
        '
        Me.FirstButton.Location = New System.Drawing.Point(12, 226)
        Me.FirstButton.Name = "Button1"
        Me.FirstButton.Size = New System.Drawing.Size(64, 27)
        Me.FirstButton.TabIndex = 1
        Me.FirstButton.Text = "終　了"
        Me.FirstButton.UseVisualStyleBackColor = True
        '
        'SecondButton
        '
        Me.SecondButton.Location = New System.Drawing.Point(91, 226)
        Me.SecondButton.Name = "Button2"
        Me.SecondButton.Size = New System.Drawing.Size(74, 27)
        Me.SecondButton.TabIndex = 2
        Me.SecondButton.Text = "表に貼付け"
        Me.SecondButton.UseVisualStyleBackColor = True
        '
        'ThirdButton
        '
        Me.ThirdButton.Location = New System.Drawing.Point(188, 226)
        Me.ThirdButton.Name = "Button3"
        Me.ThirdButton.Size = New System.Drawing.Size(79, 27)
        Me.ThirdButton.TabIndex = 3
        Me.ThirdButton.Text = "jwwに作表"
        Me.ThirdButton.UseVisualStyleBackColor = True
        '
        'FourthButton
        '
        Me.FourthButton.Location = New System.Drawing.Point(293, 226)
        Me.FourthButton.Name = "Button4"
        Me.FourthButton.Size = New System.Drawing.Size(102, 27)
        Me.FourthButton.TabIndex = 4
        Me.FourthButton.Text = "貼付け後作表"
        Me.FourthButton.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 256)
        Me.Controls.Add(Me.FourthButton)
        Me.Controls.Add(Me.ThirdButton)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.FirstButton)
        Me.Controls.Add(Me.MainTabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "あははっ　簡単!!　jww作表　2013年02月26日版"
        Me.MainTabControl.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        Me.SecondAlignGroup.ResumeLayout(False)
        Me.SecondAlignGroup.PerformLayout()
        Me.FirstAlignGroup.ResumeLayout(False)
        Me.FirstAlignGroup.PerformLayout()
        Me.FirstGroupBox.ResumeLayout(False)
        Me.FirstGroupBox.PerformLayout()
        Me.SecondGroupBox.ResumeLayout(False)
        Me.SecondGroupBox.PerformLayout()
        Me.ThirdTabPage.ResumeLayout(False)
        Me.ThirdGroupBox.ResumeLayout(False)
        Me.ThirdGroupBox.PerformLayout()
        Me.FourthTabPage.ResumeLayout(False)
        Me.FourthTabPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

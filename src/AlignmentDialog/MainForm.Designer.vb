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
        Me.TableTabPage = New System.Windows.Forms.TabPage
        Me.ImageButton3 = New System.Windows.Forms.Button
        Me.ImageButton4 = New System.Windows.Forms.Button
        Me.ImageButton2 = New System.Windows.Forms.Button
        Me.ImageButton5 = New System.Windows.Forms.Button
        Me.ImageButton1 = New System.Windows.Forms.Button
        Me.TableGrid = New System.Windows.Forms.DataGridView
        Me.TableColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TableColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AlignmentGrid = New System.Windows.Forms.DataGridView
        Me.AlignmentColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AlignmentColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AlignmentColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AlignmentColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ConditionsTabPage = New System.Windows.Forms.TabPage
        Me.ResetDrawingConditionsButton = New System.Windows.Forms.Button
        Me.SecondAlignGroup = New System.Windows.Forms.GroupBox
        Me.SecondLeftRadio = New System.Windows.Forms.RadioButton
        Me.SecondCenterRadio = New System.Windows.Forms.RadioButton
        Me.SecondRightRadio = New System.Windows.Forms.RadioButton
        Me.HeaderRowCountComboBox = New System.Windows.Forms.ComboBox
        Me.HeaderRowUnitLabel = New System.Windows.Forms.Label
        Me.HeaderRowCountLabel = New System.Windows.Forms.Label
        Me.FontSizeGroup = New System.Windows.Forms.GroupBox
        Me.Size10Radio = New System.Windows.Forms.RadioButton
        Me.Size9Radio = New System.Windows.Forms.RadioButton
        Me.Size8Radio = New System.Windows.Forms.RadioButton
        Me.FrameLineGroup = New System.Windows.Forms.GroupBox
        Me.FrameNotRequiredRadio = New System.Windows.Forms.RadioButton
        Me.FrameRequiredRadio = New System.Windows.Forms.RadioButton
        Me.FirstAlignGroup = New System.Windows.Forms.GroupBox
        Me.FirstRightRadio = New System.Windows.Forms.RadioButton
        Me.FirstCenterRadio = New System.Windows.Forms.RadioButton
        Me.FirstLeftRadio = New System.Windows.Forms.RadioButton
        Me.DrawingConditionsTabPage = New System.Windows.Forms.TabPage
        Me.CharacterTypeGroup = New System.Windows.Forms.GroupBox
        Me.GuideLabel = New System.Windows.Forms.Label
        Me.Width5TextBox = New System.Windows.Forms.TextBox
        Me.Height5TextBox = New System.Windows.Forms.TextBox
        Me.Gap5TextBox = New System.Windows.Forms.TextBox
        Me.PenNumber5TextBox = New System.Windows.Forms.TextBox
        Me.ColumnMargin5TextBox = New System.Windows.Forms.TextBox
        Me.LineGap5TextBox = New System.Windows.Forms.TextBox
        Me.Option5Radio = New System.Windows.Forms.RadioButton
        Me.Width4TextBox = New System.Windows.Forms.TextBox
        Me.Height4TextBox = New System.Windows.Forms.TextBox
        Me.Gap4TextBox = New System.Windows.Forms.TextBox
        Me.PenNumber4TextBox = New System.Windows.Forms.TextBox
        Me.ColumnMargin4TextBox = New System.Windows.Forms.TextBox
        Me.LineGap4TextBox = New System.Windows.Forms.TextBox
        Me.Width3TextBox = New System.Windows.Forms.TextBox
        Me.Height3TextBox = New System.Windows.Forms.TextBox
        Me.Gap3TextBox = New System.Windows.Forms.TextBox
        Me.PenNumber3TextBox = New System.Windows.Forms.TextBox
        Me.ColumnMargin3TextBox = New System.Windows.Forms.TextBox
        Me.LineGap3TextBox = New System.Windows.Forms.TextBox
        Me.Width2TextBox = New System.Windows.Forms.TextBox
        Me.Height2TextBox = New System.Windows.Forms.TextBox
        Me.Gap2TextBox = New System.Windows.Forms.TextBox
        Me.PenNumber2TextBox = New System.Windows.Forms.TextBox
        Me.ColumnMargin2TextBox = New System.Windows.Forms.TextBox
        Me.LineGap2TextBox = New System.Windows.Forms.TextBox
        Me.LineGapLabel = New System.Windows.Forms.Label
        Me.ColumnMarginLabel = New System.Windows.Forms.Label
        Me.PenNumberLabel = New System.Windows.Forms.Label
        Me.GapLabel = New System.Windows.Forms.Label
        Me.HeightLabel = New System.Windows.Forms.Label
        Me.WidthLabel = New System.Windows.Forms.Label
        Me.LineGap1TextBox = New System.Windows.Forms.TextBox
        Me.ColumnMargin1TextBox = New System.Windows.Forms.TextBox
        Me.PenNumber1TextBox = New System.Windows.Forms.TextBox
        Me.Gap1TextBox = New System.Windows.Forms.TextBox
        Me.Height1TextBox = New System.Windows.Forms.TextBox
        Me.Width1TextBox = New System.Windows.Forms.TextBox
        Me.Option4Radio = New System.Windows.Forms.RadioButton
        Me.Option3Radio = New System.Windows.Forms.RadioButton
        Me.Option2Radio = New System.Windows.Forms.RadioButton
        Me.Option1Radio = New System.Windows.Forms.RadioButton
        Me.CopyrightTabPage = New System.Windows.Forms.TabPage
        Me.CopyrightTextBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.PasteButton = New System.Windows.Forms.Button
        Me.DrawButton = New System.Windows.Forms.Button
        Me.PasteAndDrawButton = New System.Windows.Forms.Button
        Me.MainTabControl.SuspendLayout()
        Me.TableTabPage.SuspendLayout()
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AlignmentGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConditionsTabPage.SuspendLayout()
        Me.SecondAlignGroup.SuspendLayout()
        Me.FontSizeGroup.SuspendLayout()
        Me.FrameLineGroup.SuspendLayout()
        Me.FirstAlignGroup.SuspendLayout()
        Me.DrawingConditionsTabPage.SuspendLayout()
        Me.CharacterTypeGroup.SuspendLayout()
        Me.CopyrightTabPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainTabControl
        '
        Me.MainTabControl.Controls.Add(Me.TableTabPage)
        Me.MainTabControl.Controls.Add(Me.ConditionsTabPage)
        Me.MainTabControl.Controls.Add(Me.DrawingConditionsTabPage)
        Me.MainTabControl.Controls.Add(Me.CopyrightTabPage)
        Me.MainTabControl.Location = New System.Drawing.Point(12, 12)
        Me.MainTabControl.Name = "TabControl1"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(383, 212)
        Me.MainTabControl.TabIndex = 0
        '
        'TableTabPage
        '
        Me.TableTabPage.Controls.Add(Me.ImageButton3)
        Me.TableTabPage.Controls.Add(Me.ImageButton4)
        Me.TableTabPage.Controls.Add(Me.ImageButton2)
        Me.TableTabPage.Controls.Add(Me.ImageButton5)
        Me.TableTabPage.Controls.Add(Me.ImageButton1)
        Me.TableTabPage.Controls.Add(Me.TableGrid)
        Me.TableTabPage.Controls.Add(Me.AlignmentGrid)
        Me.TableTabPage.Location = New System.Drawing.Point(4, 22)
        Me.TableTabPage.Name = "TabPage1"
        Me.TableTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.TableTabPage.Size = New System.Drawing.Size(375, 186)
        Me.TableTabPage.TabIndex = 0
        Me.TableTabPage.Text = "貼り付け用の表"
        Me.TableTabPage.UseVisualStyleBackColor = True
        '
        'ImageButton3
        '
        Me.ImageButton3.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.ImageButton3.Location = New System.Drawing.Point(172, 53)
        Me.ImageButton3.Name = "Button10"
        Me.ImageButton3.Size = New System.Drawing.Size(30, 22)
        Me.ImageButton3.TabIndex = 9
        Me.ImageButton3.UseVisualStyleBackColor = True
        '
        'ImageButton4
        '
        Me.ImageButton4.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.ImageButton4.Location = New System.Drawing.Point(244, 53)
        Me.ImageButton4.Name = "Button9"
        Me.ImageButton4.Size = New System.Drawing.Size(46, 22)
        Me.ImageButton4.TabIndex = 8
        Me.ImageButton4.UseVisualStyleBackColor = True
        '
        'ImageButton2
        '
        Me.ImageButton2.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.ImageButton2.Location = New System.Drawing.Point(85, 53)
        Me.ImageButton2.Name = "Button8"
        Me.ImageButton2.Size = New System.Drawing.Size(46, 22)
        Me.ImageButton2.TabIndex = 7
        Me.ImageButton2.UseVisualStyleBackColor = True
        '
        'ImageButton5
        '
        Me.ImageButton5.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.ImageButton5.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.ImageButton5.Location = New System.Drawing.Point(300, 53)
        Me.ImageButton5.Name = "Button7"
        Me.ImageButton5.Size = New System.Drawing.Size(67, 22)
        Me.ImageButton5.TabIndex = 6
        Me.ImageButton5.UseVisualStyleBackColor = True
        '
        'ImageButton1
        '
        Me.ImageButton1.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.ImageButton1.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.ImageButton1.Location = New System.Drawing.Point(6, 53)
        Me.ImageButton1.Name = "Button6"
        Me.ImageButton1.Size = New System.Drawing.Size(67, 22)
        Me.ImageButton1.TabIndex = 5
        Me.ImageButton1.UseVisualStyleBackColor = True
        '
        'TableGrid
        '
        Me.TableGrid.AllowUserToAddRows = False
        Me.TableGrid.AllowUserToResizeColumns = False
        Me.TableGrid.AllowUserToResizeRows = False
        Me.TableGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TableColumn1, Me.TableColumn2, Me.TableColumn3, Me.TableColumn4})
        Me.TableGrid.Location = New System.Drawing.Point(6, 79)
        Me.TableGrid.MultiSelect = False
        Me.TableGrid.Name = "DataGridView2"
        Me.TableGrid.ReadOnly = True
        Me.TableGrid.RowTemplate.Height = 21
        Me.TableGrid.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TableGrid.Size = New System.Drawing.Size(363, 104)
        Me.TableGrid.TabIndex = 1
        '
        'TableColumn1
        '
        Me.TableColumn1.HeaderText = "Column5"
        Me.TableColumn1.Name = "Column5"
        Me.TableColumn1.ReadOnly = True
        Me.TableColumn1.Width = 80
        '
        'TableColumn2
        '
        Me.TableColumn2.HeaderText = "Column6"
        Me.TableColumn2.Name = "Column6"
        Me.TableColumn2.ReadOnly = True
        Me.TableColumn2.Width = 80
        '
        'TableColumn3
        '
        Me.TableColumn3.HeaderText = "Column7"
        Me.TableColumn3.Name = "Column7"
        Me.TableColumn3.ReadOnly = True
        Me.TableColumn3.Width = 80
        '
        'TableColumn4
        '
        Me.TableColumn4.HeaderText = "Column8"
        Me.TableColumn4.Name = "Column8"
        Me.TableColumn4.ReadOnly = True
        Me.TableColumn4.Width = 80
        '
        'AlignmentGrid
        '
        Me.AlignmentGrid.AllowUserToAddRows = False
        Me.AlignmentGrid.AllowUserToResizeColumns = False
        Me.AlignmentGrid.AllowUserToResizeRows = False
        Me.AlignmentGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AlignmentGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AlignmentColumn1, Me.AlignmentColumn2, Me.AlignmentColumn3, Me.AlignmentColumn4})
        Me.AlignmentGrid.Location = New System.Drawing.Point(6, 6)
        Me.AlignmentGrid.MultiSelect = False
        Me.AlignmentGrid.Name = "DataGridView1"
        Me.AlignmentGrid.ReadOnly = True
        Me.AlignmentGrid.RowTemplate.Height = 21
        Me.AlignmentGrid.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AlignmentGrid.Size = New System.Drawing.Size(363, 44)
        Me.AlignmentGrid.TabIndex = 0
        '
        'AlignmentColumn1
        '
        Me.AlignmentColumn1.HeaderText = "Column1"
        Me.AlignmentColumn1.Name = "Column1"
        Me.AlignmentColumn1.ReadOnly = True
        '
        'AlignmentColumn2
        '
        Me.AlignmentColumn2.HeaderText = "Column2"
        Me.AlignmentColumn2.Name = "Column2"
        Me.AlignmentColumn2.ReadOnly = True
        '
        'AlignmentColumn3
        '
        Me.AlignmentColumn3.HeaderText = "Column3"
        Me.AlignmentColumn3.Name = "Column3"
        Me.AlignmentColumn3.ReadOnly = True
        '
        'AlignmentColumn4
        '
        Me.AlignmentColumn4.HeaderText = "Column4"
        Me.AlignmentColumn4.Name = "Column4"
        Me.AlignmentColumn4.ReadOnly = True
        '
        'ConditionsTabPage
        '
        Me.ConditionsTabPage.Controls.Add(Me.ResetDrawingConditionsButton)
        Me.ConditionsTabPage.Controls.Add(Me.SecondAlignGroup)
        Me.ConditionsTabPage.Controls.Add(Me.HeaderRowCountComboBox)
        Me.ConditionsTabPage.Controls.Add(Me.HeaderRowUnitLabel)
        Me.ConditionsTabPage.Controls.Add(Me.HeaderRowCountLabel)
        Me.ConditionsTabPage.Controls.Add(Me.FontSizeGroup)
        Me.ConditionsTabPage.Controls.Add(Me.FrameLineGroup)
        Me.ConditionsTabPage.Controls.Add(Me.FirstAlignGroup)
        Me.ConditionsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.ConditionsTabPage.Name = "TabPage2"
        Me.ConditionsTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.ConditionsTabPage.Size = New System.Drawing.Size(375, 186)
        Me.ConditionsTabPage.TabIndex = 1
        Me.ConditionsTabPage.Text = "諸条件"
        Me.ConditionsTabPage.UseVisualStyleBackColor = True
        '
        'ResetDrawingConditionsButton
        '
        Me.ResetDrawingConditionsButton.Location = New System.Drawing.Point(244, 147)
        Me.ResetDrawingConditionsButton.Name = "Button5"
        Me.ResetDrawingConditionsButton.Size = New System.Drawing.Size(125, 31)
        Me.ResetDrawingConditionsButton.TabIndex = 9
        Me.ResetDrawingConditionsButton.Text = "作図条件の初期化"
        Me.ResetDrawingConditionsButton.UseVisualStyleBackColor = True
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
        'HeaderRowCountComboBox
        '
        Me.HeaderRowCountComboBox.FormattingEnabled = True
        Me.HeaderRowCountComboBox.Location = New System.Drawing.Point(76, 9)
        Me.HeaderRowCountComboBox.Name = "ComboBox1"
        Me.HeaderRowCountComboBox.Size = New System.Drawing.Size(36, 20)
        Me.HeaderRowCountComboBox.TabIndex = 7
        '
        'HeaderRowUnitLabel
        '
        Me.HeaderRowUnitLabel.Location = New System.Drawing.Point(117, 9)
        Me.HeaderRowUnitLabel.Name = "Label8"
        Me.HeaderRowUnitLabel.Size = New System.Drawing.Size(22, 23)
        Me.HeaderRowUnitLabel.TabIndex = 6
        Me.HeaderRowUnitLabel.Text = "行"
        Me.HeaderRowUnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HeaderRowCountLabel
        '
        Me.HeaderRowCountLabel.Location = New System.Drawing.Point(7, 6)
        Me.HeaderRowCountLabel.Name = "Label1"
        Me.HeaderRowCountLabel.Size = New System.Drawing.Size(71, 23)
        Me.HeaderRowCountLabel.TabIndex = 4
        Me.HeaderRowCountLabel.Text = "ﾀｲﾄﾙ行数："
        Me.HeaderRowCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FontSizeGroup
        '
        Me.FontSizeGroup.Controls.Add(Me.Size10Radio)
        Me.FontSizeGroup.Controls.Add(Me.Size9Radio)
        Me.FontSizeGroup.Controls.Add(Me.Size8Radio)
        Me.FontSizeGroup.Location = New System.Drawing.Point(150, 35)
        Me.FontSizeGroup.Name = "GroupBox5"
        Me.FontSizeGroup.Size = New System.Drawing.Size(105, 82)
        Me.FontSizeGroup.TabIndex = 3
        Me.FontSizeGroup.TabStop = False
        Me.FontSizeGroup.Text = "表の文字ｻｲｽﾞ"
        '
        'Size10Radio
        '
        Me.Size10Radio.AutoSize = True
        Me.Size10Radio.Location = New System.Drawing.Point(6, 60)
        Me.Size10Radio.Name = "RadioButton14"
        Me.Size10Radio.Size = New System.Drawing.Size(66, 16)
        Me.Size10Radio.TabIndex = 2
        Me.Size10Radio.TabStop = True
        Me.Size10Radio.Text = "10ﾎﾟｲﾝﾄ"
        Me.Size10Radio.UseVisualStyleBackColor = True
        '
        'Size9Radio
        '
        Me.Size9Radio.AutoSize = True
        Me.Size9Radio.Location = New System.Drawing.Point(6, 40)
        Me.Size9Radio.Name = "RadioButton13"
        Me.Size9Radio.Size = New System.Drawing.Size(60, 16)
        Me.Size9Radio.TabIndex = 1
        Me.Size9Radio.TabStop = True
        Me.Size9Radio.Text = "9ﾎﾟｲﾝﾄ"
        Me.Size9Radio.UseVisualStyleBackColor = True
        '
        'Size8Radio
        '
        Me.Size8Radio.AutoSize = True
        Me.Size8Radio.Location = New System.Drawing.Point(6, 18)
        Me.Size8Radio.Name = "RadioButton12"
        Me.Size8Radio.Size = New System.Drawing.Size(60, 16)
        Me.Size8Radio.TabIndex = 0
        Me.Size8Radio.TabStop = True
        Me.Size8Radio.Text = "8ﾎﾟｲﾝﾄ"
        Me.Size8Radio.UseVisualStyleBackColor = True
        '
        'FrameLineGroup
        '
        Me.FrameLineGroup.Controls.Add(Me.FrameNotRequiredRadio)
        Me.FrameLineGroup.Controls.Add(Me.FrameRequiredRadio)
        Me.FrameLineGroup.Location = New System.Drawing.Point(266, 35)
        Me.FrameLineGroup.Name = "GroupBox3"
        Me.FrameLineGroup.Size = New System.Drawing.Size(60, 66)
        Me.FrameLineGroup.TabIndex = 2
        Me.FrameLineGroup.TabStop = False
        Me.FrameLineGroup.Text = "枠線"
        '
        'FrameNotRequiredRadio
        '
        Me.FrameNotRequiredRadio.AutoSize = True
        Me.FrameNotRequiredRadio.Location = New System.Drawing.Point(6, 38)
        Me.FrameNotRequiredRadio.Name = "RadioButton7"
        Me.FrameNotRequiredRadio.Size = New System.Drawing.Size(47, 16)
        Me.FrameNotRequiredRadio.TabIndex = 1
        Me.FrameNotRequiredRadio.TabStop = True
        Me.FrameNotRequiredRadio.Text = "不要"
        Me.FrameNotRequiredRadio.UseVisualStyleBackColor = True
        '
        'FrameRequiredRadio
        '
        Me.FrameRequiredRadio.AutoSize = True
        Me.FrameRequiredRadio.Location = New System.Drawing.Point(6, 16)
        Me.FrameRequiredRadio.Name = "RadioButton6"
        Me.FrameRequiredRadio.Size = New System.Drawing.Size(47, 16)
        Me.FrameRequiredRadio.TabIndex = 0
        Me.FrameRequiredRadio.TabStop = True
        Me.FrameRequiredRadio.Text = "必要"
        Me.FrameRequiredRadio.UseVisualStyleBackColor = True
        '
        'FirstAlignGroup
        '
        Me.FirstAlignGroup.BackColor = System.Drawing.Color.MistyRose
        Me.FirstAlignGroup.Controls.Add(Me.FirstRightRadio)
        Me.FirstAlignGroup.Controls.Add(Me.FirstCenterRadio)
        Me.FirstAlignGroup.Controls.Add(Me.FirstLeftRadio)
        Me.FirstAlignGroup.Location = New System.Drawing.Point(14, 35)
        Me.FirstAlignGroup.Name = "GroupBox1"
        Me.FirstAlignGroup.Size = New System.Drawing.Size(125, 68)
        Me.FirstAlignGroup.TabIndex = 0
        Me.FirstAlignGroup.TabStop = False
        Me.FirstAlignGroup.Text = "ﾀｲﾄﾙ行文字位置"
        '
        'FirstRightRadio
        '
        Me.FirstRightRadio.AutoSize = True
        Me.FirstRightRadio.Location = New System.Drawing.Point(6, 48)
        Me.FirstRightRadio.Name = "RadioButton3"
        Me.FirstRightRadio.Size = New System.Drawing.Size(57, 16)
        Me.FirstRightRadio.TabIndex = 2
        Me.FirstRightRadio.TabStop = True
        Me.FirstRightRadio.Text = "右寄せ"
        Me.FirstRightRadio.UseVisualStyleBackColor = True
        '
        'FirstCenterRadio
        '
        Me.FirstCenterRadio.AutoSize = True
        Me.FirstCenterRadio.Location = New System.Drawing.Point(6, 32)
        Me.FirstCenterRadio.Name = "RadioButton2"
        Me.FirstCenterRadio.Size = New System.Drawing.Size(69, 16)
        Me.FirstCenterRadio.TabIndex = 1
        Me.FirstCenterRadio.TabStop = True
        Me.FirstCenterRadio.Text = "中央寄せ"
        Me.FirstCenterRadio.UseVisualStyleBackColor = True
        '
        'FirstLeftRadio
        '
        Me.FirstLeftRadio.AutoSize = True
        Me.FirstLeftRadio.Location = New System.Drawing.Point(6, 16)
        Me.FirstLeftRadio.Name = "RadioButton1"
        Me.FirstLeftRadio.Size = New System.Drawing.Size(57, 16)
        Me.FirstLeftRadio.TabIndex = 0
        Me.FirstLeftRadio.TabStop = True
        Me.FirstLeftRadio.Text = "左寄せ"
        Me.FirstLeftRadio.UseVisualStyleBackColor = True
        '
        'DrawingConditionsTabPage
        '
        Me.DrawingConditionsTabPage.Controls.Add(Me.CharacterTypeGroup)
        Me.DrawingConditionsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.DrawingConditionsTabPage.Name = "TabPage3"
        Me.DrawingConditionsTabPage.Size = New System.Drawing.Size(375, 186)
        Me.DrawingConditionsTabPage.TabIndex = 2
        Me.DrawingConditionsTabPage.Text = "作図条件"
        Me.DrawingConditionsTabPage.UseVisualStyleBackColor = True
        '
        'CharacterTypeGroup
        '
        Me.CharacterTypeGroup.Controls.Add(Me.GuideLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.Width5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Height5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Gap5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumber5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMargin5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGap5TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Option5Radio)
        Me.CharacterTypeGroup.Controls.Add(Me.Width4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Height4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Gap4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumber4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMargin4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGap4TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Width3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Height3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Gap3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumber3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMargin3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGap3TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Width2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Height2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Gap2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumber2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMargin2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGap2TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGapLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMarginLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumberLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.GapLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.HeightLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.WidthLabel)
        Me.CharacterTypeGroup.Controls.Add(Me.LineGap1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.ColumnMargin1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.PenNumber1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Gap1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Height1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Width1TextBox)
        Me.CharacterTypeGroup.Controls.Add(Me.Option4Radio)
        Me.CharacterTypeGroup.Controls.Add(Me.Option3Radio)
        Me.CharacterTypeGroup.Controls.Add(Me.Option2Radio)
        Me.CharacterTypeGroup.Controls.Add(Me.Option1Radio)
        Me.CharacterTypeGroup.Location = New System.Drawing.Point(11, 9)
        Me.CharacterTypeGroup.Name = "GroupBox4"
        Me.CharacterTypeGroup.Size = New System.Drawing.Size(349, 171)
        Me.CharacterTypeGroup.TabIndex = 0
        Me.CharacterTypeGroup.TabStop = False
        Me.CharacterTypeGroup.Text = "文字種の種類 ＆ 複数列、複数行の作図条件"
        '
        'GuideLabel
        '
        Me.GuideLabel.AutoSize = True
        Me.GuideLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GuideLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GuideLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GuideLabel.Location = New System.Drawing.Point(10, 151)
        Me.GuideLabel.Name = "Label9"
        Me.GuideLabel.Size = New System.Drawing.Size(322, 14)
        Me.GuideLabel.TabIndex = 41
        Me.GuideLabel.Text = "欄をｸﾘｯｸすると黄色に変化、確定時は『Enter』ｷｰを押して下さい。"
        Me.GuideLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Width5TextBox
        '
        Me.Width5TextBox.Location = New System.Drawing.Point(103, 126)
        Me.Width5TextBox.Name = "TextBox26"
        Me.Width5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Width5TextBox.TabIndex = 40
        Me.Width5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height5TextBox
        '
        Me.Height5TextBox.Location = New System.Drawing.Point(138, 126)
        Me.Height5TextBox.Name = "TextBox27"
        Me.Height5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Height5TextBox.TabIndex = 39
        Me.Height5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gap5TextBox
        '
        Me.Gap5TextBox.Location = New System.Drawing.Point(173, 126)
        Me.Gap5TextBox.Name = "TextBox28"
        Me.Gap5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Gap5TextBox.TabIndex = 38
        Me.Gap5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PenNumber5TextBox
        '
        Me.PenNumber5TextBox.Location = New System.Drawing.Point(208, 126)
        Me.PenNumber5TextBox.Name = "TextBox29"
        Me.PenNumber5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.PenNumber5TextBox.TabIndex = 37
        Me.PenNumber5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnMargin5TextBox
        '
        Me.ColumnMargin5TextBox.Location = New System.Drawing.Point(260, 126)
        Me.ColumnMargin5TextBox.Name = "TextBox30"
        Me.ColumnMargin5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.ColumnMargin5TextBox.TabIndex = 36
        Me.ColumnMargin5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineGap5TextBox
        '
        Me.LineGap5TextBox.Location = New System.Drawing.Point(303, 126)
        Me.LineGap5TextBox.Name = "TextBox31"
        Me.LineGap5TextBox.Size = New System.Drawing.Size(29, 19)
        Me.LineGap5TextBox.TabIndex = 35
        Me.LineGap5TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Option5Radio
        '
        Me.Option5Radio.AutoSize = True
        Me.Option5Radio.Location = New System.Drawing.Point(6, 127)
        Me.Option5Radio.Name = "RadioButton4"
        Me.Option5Radio.Size = New System.Drawing.Size(91, 16)
        Me.Option5Radio.TabIndex = 34
        Me.Option5Radio.TabStop = True
        Me.Option5Radio.Text = "文字条件【５】"
        Me.Option5Radio.UseVisualStyleBackColor = True
        '
        'Width4TextBox
        '
        Me.Width4TextBox.Location = New System.Drawing.Point(103, 103)
        Me.Width4TextBox.Name = "TextBox19"
        Me.Width4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Width4TextBox.TabIndex = 33
        Me.Width4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height4TextBox
        '
        Me.Height4TextBox.Location = New System.Drawing.Point(138, 103)
        Me.Height4TextBox.Name = "TextBox20"
        Me.Height4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Height4TextBox.TabIndex = 32
        Me.Height4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gap4TextBox
        '
        Me.Gap4TextBox.Location = New System.Drawing.Point(173, 103)
        Me.Gap4TextBox.Name = "TextBox21"
        Me.Gap4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Gap4TextBox.TabIndex = 31
        Me.Gap4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PenNumber4TextBox
        '
        Me.PenNumber4TextBox.Location = New System.Drawing.Point(208, 103)
        Me.PenNumber4TextBox.Name = "TextBox22"
        Me.PenNumber4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.PenNumber4TextBox.TabIndex = 30
        Me.PenNumber4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnMargin4TextBox
        '
        Me.ColumnMargin4TextBox.Location = New System.Drawing.Point(260, 103)
        Me.ColumnMargin4TextBox.Name = "TextBox23"
        Me.ColumnMargin4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.ColumnMargin4TextBox.TabIndex = 29
        Me.ColumnMargin4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineGap4TextBox
        '
        Me.LineGap4TextBox.Location = New System.Drawing.Point(303, 103)
        Me.LineGap4TextBox.Name = "TextBox24"
        Me.LineGap4TextBox.Size = New System.Drawing.Size(29, 19)
        Me.LineGap4TextBox.TabIndex = 28
        Me.LineGap4TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Width3TextBox
        '
        Me.Width3TextBox.Location = New System.Drawing.Point(103, 80)
        Me.Width3TextBox.Name = "TextBox13"
        Me.Width3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Width3TextBox.TabIndex = 27
        Me.Width3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height3TextBox
        '
        Me.Height3TextBox.Location = New System.Drawing.Point(138, 80)
        Me.Height3TextBox.Name = "TextBox14"
        Me.Height3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Height3TextBox.TabIndex = 26
        Me.Height3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gap3TextBox
        '
        Me.Gap3TextBox.Location = New System.Drawing.Point(173, 80)
        Me.Gap3TextBox.Name = "TextBox15"
        Me.Gap3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Gap3TextBox.TabIndex = 25
        Me.Gap3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PenNumber3TextBox
        '
        Me.PenNumber3TextBox.Location = New System.Drawing.Point(208, 80)
        Me.PenNumber3TextBox.Name = "TextBox16"
        Me.PenNumber3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.PenNumber3TextBox.TabIndex = 24
        Me.PenNumber3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnMargin3TextBox
        '
        Me.ColumnMargin3TextBox.Location = New System.Drawing.Point(260, 80)
        Me.ColumnMargin3TextBox.Name = "TextBox17"
        Me.ColumnMargin3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.ColumnMargin3TextBox.TabIndex = 23
        Me.ColumnMargin3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineGap3TextBox
        '
        Me.LineGap3TextBox.Location = New System.Drawing.Point(303, 80)
        Me.LineGap3TextBox.Name = "TextBox18"
        Me.LineGap3TextBox.Size = New System.Drawing.Size(29, 19)
        Me.LineGap3TextBox.TabIndex = 22
        Me.LineGap3TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Width2TextBox
        '
        Me.Width2TextBox.Location = New System.Drawing.Point(103, 58)
        Me.Width2TextBox.Name = "TextBox7"
        Me.Width2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Width2TextBox.TabIndex = 21
        Me.Width2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height2TextBox
        '
        Me.Height2TextBox.Location = New System.Drawing.Point(138, 58)
        Me.Height2TextBox.Name = "TextBox8"
        Me.Height2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Height2TextBox.TabIndex = 20
        Me.Height2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gap2TextBox
        '
        Me.Gap2TextBox.Location = New System.Drawing.Point(173, 58)
        Me.Gap2TextBox.Name = "TextBox9"
        Me.Gap2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Gap2TextBox.TabIndex = 19
        Me.Gap2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PenNumber2TextBox
        '
        Me.PenNumber2TextBox.Location = New System.Drawing.Point(208, 58)
        Me.PenNumber2TextBox.Name = "TextBox10"
        Me.PenNumber2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.PenNumber2TextBox.TabIndex = 18
        Me.PenNumber2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnMargin2TextBox
        '
        Me.ColumnMargin2TextBox.Location = New System.Drawing.Point(260, 58)
        Me.ColumnMargin2TextBox.Name = "TextBox11"
        Me.ColumnMargin2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.ColumnMargin2TextBox.TabIndex = 17
        Me.ColumnMargin2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineGap2TextBox
        '
        Me.LineGap2TextBox.Location = New System.Drawing.Point(303, 58)
        Me.LineGap2TextBox.Name = "TextBox12"
        Me.LineGap2TextBox.Size = New System.Drawing.Size(29, 19)
        Me.LineGap2TextBox.TabIndex = 16
        Me.LineGap2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LineGapLabel
        '
        Me.LineGapLabel.Location = New System.Drawing.Point(297, 20)
        Me.LineGapLabel.Name = "Label7"
        Me.LineGapLabel.Size = New System.Drawing.Size(48, 13)
        Me.LineGapLabel.TabIndex = 15
        Me.LineGapLabel.Text = "次の行"
        Me.LineGapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColumnMarginLabel
        '
        Me.ColumnMarginLabel.Location = New System.Drawing.Point(254, 20)
        Me.ColumnMarginLabel.Name = "Label6"
        Me.ColumnMarginLabel.Size = New System.Drawing.Size(44, 13)
        Me.ColumnMarginLabel.TabIndex = 14
        Me.ColumnMarginLabel.Text = "次の列"
        Me.ColumnMarginLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PenNumberLabel
        '
        Me.PenNumberLabel.Location = New System.Drawing.Point(201, 20)
        Me.PenNumberLabel.Name = "Label5"
        Me.PenNumberLabel.Size = New System.Drawing.Size(47, 13)
        Me.PenNumberLabel.TabIndex = 13
        Me.PenNumberLabel.Text = "ﾍﾟﾝ番号"
        Me.PenNumberLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GapLabel
        '
        Me.GapLabel.Location = New System.Drawing.Point(171, 20)
        Me.GapLabel.Name = "Label4"
        Me.GapLabel.Size = New System.Drawing.Size(29, 13)
        Me.GapLabel.TabIndex = 12
        Me.GapLabel.Text = "間隔"
        Me.GapLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HeightLabel
        '
        Me.HeightLabel.Location = New System.Drawing.Point(138, 20)
        Me.HeightLabel.Name = "Label3"
        Me.HeightLabel.Size = New System.Drawing.Size(29, 13)
        Me.HeightLabel.TabIndex = 11
        Me.HeightLabel.Text = "高さ"
        Me.HeightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WidthLabel
        '
        Me.WidthLabel.Location = New System.Drawing.Point(103, 20)
        Me.WidthLabel.Name = "Label2"
        Me.WidthLabel.Size = New System.Drawing.Size(29, 13)
        Me.WidthLabel.TabIndex = 10
        Me.WidthLabel.Text = "幅"
        Me.WidthLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LineGap1TextBox
        '
        Me.LineGap1TextBox.Location = New System.Drawing.Point(303, 36)
        Me.LineGap1TextBox.Name = "TextBox6"
        Me.LineGap1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.LineGap1TextBox.TabIndex = 9
        Me.LineGap1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ColumnMargin1TextBox
        '
        Me.ColumnMargin1TextBox.Location = New System.Drawing.Point(260, 36)
        Me.ColumnMargin1TextBox.Name = "TextBox5"
        Me.ColumnMargin1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.ColumnMargin1TextBox.TabIndex = 8
        Me.ColumnMargin1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PenNumber1TextBox
        '
        Me.PenNumber1TextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.PenNumber1TextBox.Location = New System.Drawing.Point(208, 36)
        Me.PenNumber1TextBox.Name = "TextBox4"
        Me.PenNumber1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.PenNumber1TextBox.TabIndex = 7
        Me.PenNumber1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gap1TextBox
        '
        Me.Gap1TextBox.Location = New System.Drawing.Point(173, 35)
        Me.Gap1TextBox.Name = "TextBox3"
        Me.Gap1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Gap1TextBox.TabIndex = 6
        Me.Gap1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Height1TextBox
        '
        Me.Height1TextBox.Location = New System.Drawing.Point(138, 35)
        Me.Height1TextBox.Name = "TextBox2"
        Me.Height1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Height1TextBox.TabIndex = 5
        Me.Height1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Width1TextBox
        '
        Me.Width1TextBox.Location = New System.Drawing.Point(103, 35)
        Me.Width1TextBox.Name = "TextBox1"
        Me.Width1TextBox.Size = New System.Drawing.Size(29, 19)
        Me.Width1TextBox.TabIndex = 4
        Me.Width1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Option4Radio
        '
        Me.Option4Radio.AutoSize = True
        Me.Option4Radio.Location = New System.Drawing.Point(6, 106)
        Me.Option4Radio.Name = "RadioButton11"
        Me.Option4Radio.Size = New System.Drawing.Size(91, 16)
        Me.Option4Radio.TabIndex = 3
        Me.Option4Radio.TabStop = True
        Me.Option4Radio.Text = "文字条件【４】"
        Me.Option4Radio.UseVisualStyleBackColor = True
        '
        'Option3Radio
        '
        Me.Option3Radio.AutoSize = True
        Me.Option3Radio.Location = New System.Drawing.Point(6, 83)
        Me.Option3Radio.Name = "RadioButton10"
        Me.Option3Radio.Size = New System.Drawing.Size(91, 16)
        Me.Option3Radio.TabIndex = 2
        Me.Option3Radio.TabStop = True
        Me.Option3Radio.Text = "文字条件【３】"
        Me.Option3Radio.UseVisualStyleBackColor = True
        '
        'Option2Radio
        '
        Me.Option2Radio.AutoSize = True
        Me.Option2Radio.Location = New System.Drawing.Point(6, 61)
        Me.Option2Radio.Name = "RadioButton9"
        Me.Option2Radio.Size = New System.Drawing.Size(91, 16)
        Me.Option2Radio.TabIndex = 1
        Me.Option2Radio.TabStop = True
        Me.Option2Radio.Text = "文字条件【２】"
        Me.Option2Radio.UseVisualStyleBackColor = True
        '
        'Option1Radio
        '
        Me.Option1Radio.AutoSize = True
        Me.Option1Radio.Location = New System.Drawing.Point(6, 36)
        Me.Option1Radio.Name = "RadioButton8"
        Me.Option1Radio.Size = New System.Drawing.Size(91, 16)
        Me.Option1Radio.TabIndex = 0
        Me.Option1Radio.TabStop = True
        Me.Option1Radio.Text = "文字条件【１】"
        Me.Option1Radio.UseVisualStyleBackColor = True
        '
        'CopyrightTabPage
        '
        Me.CopyrightTabPage.Controls.Add(Me.CopyrightTextBox)
        Me.CopyrightTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CopyrightTabPage.Name = "TabPage4"
        Me.CopyrightTabPage.Size = New System.Drawing.Size(375, 186)
        Me.CopyrightTabPage.TabIndex = 3
        Me.CopyrightTabPage.Text = "著作権など"
        Me.CopyrightTabPage.UseVisualStyleBackColor = True
        '
        'CopyrightTextBox
        '
        Me.CopyrightTextBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CopyrightTextBox.Location = New System.Drawing.Point(11, 10)
        Me.CopyrightTextBox.Multiline = True
        Me.CopyrightTextBox.Name = "TextBox25"
        Me.CopyrightTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.CopyrightTextBox.Size = New System.Drawing.Size(354, 168)
        Me.CopyrightTextBox.TabIndex = 0
        '
        'ExitButton
        '
        Me.ExitButton.Location = New System.Drawing.Point(12, 226)
        Me.ExitButton.Name = "Button1"
        Me.ExitButton.Size = New System.Drawing.Size(64, 27)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "終　了"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'PasteButton
        '
        Me.PasteButton.Location = New System.Drawing.Point(91, 226)
        Me.PasteButton.Name = "Button2"
        Me.PasteButton.Size = New System.Drawing.Size(74, 27)
        Me.PasteButton.TabIndex = 2
        Me.PasteButton.Text = "表に貼付け"
        Me.PasteButton.UseVisualStyleBackColor = True
        '
        'DrawButton
        '
        Me.DrawButton.Location = New System.Drawing.Point(188, 226)
        Me.DrawButton.Name = "Button3"
        Me.DrawButton.Size = New System.Drawing.Size(79, 27)
        Me.DrawButton.TabIndex = 3
        Me.DrawButton.Text = "jwwに作表"
        Me.DrawButton.UseVisualStyleBackColor = True
        '
        'PasteAndDrawButton
        '
        Me.PasteAndDrawButton.Location = New System.Drawing.Point(293, 226)
        Me.PasteAndDrawButton.Name = "Button4"
        Me.PasteAndDrawButton.Size = New System.Drawing.Size(102, 27)
        Me.PasteAndDrawButton.TabIndex = 4
        Me.PasteAndDrawButton.Text = "貼付け後作表"
        Me.PasteAndDrawButton.UseVisualStyleBackColor = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(407, 256)
        Me.Controls.Add(Me.PasteAndDrawButton)
        Me.Controls.Add(Me.DrawButton)
        Me.Controls.Add(Me.PasteButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.MainTabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "あははっ　簡単!!　jww作表　2013年02月26日版"
        Me.MainTabControl.ResumeLayout(False)
        Me.TableTabPage.ResumeLayout(False)
        CType(Me.TableGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AlignmentGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConditionsTabPage.ResumeLayout(False)
        Me.SecondAlignGroup.ResumeLayout(False)
        Me.SecondAlignGroup.PerformLayout()
        Me.FontSizeGroup.ResumeLayout(False)
        Me.FontSizeGroup.PerformLayout()
        Me.FrameLineGroup.ResumeLayout(False)
        Me.FrameLineGroup.PerformLayout()
        Me.FirstAlignGroup.ResumeLayout(False)
        Me.FirstAlignGroup.PerformLayout()
        Me.DrawingConditionsTabPage.ResumeLayout(False)
        Me.CharacterTypeGroup.ResumeLayout(False)
        Me.CharacterTypeGroup.PerformLayout()
        Me.CopyrightTabPage.ResumeLayout(False)
        Me.CopyrightTabPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace

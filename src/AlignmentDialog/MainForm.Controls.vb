Namespace AlignmentDialog
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents TableTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ConditionsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DrawingConditionsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CopyrightTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    ''' <summary>
    ''' This button gets the focus when a paste-and-draw attempt ends with the load result "失敗".
    ''' </summary>
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents DrawButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Its click handler loads the clipboard and draws only when the load result is "成功".
    ''' </summary>
    Friend WithEvents PasteAndDrawButton As System.Windows.Forms.Button
    ''' <summary>
    ''' ConfigureGrids gives this grid 20 columns of width 60 and 2 rows. Its first row shows the
    ''' column numbers on a MistyRose background.
    ''' </summary>
    Friend WithEvents AlignmentGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FrameLineGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FirstAlignGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' LoadSettings checks one of these three from FirstAlignmentSetting and also sets the
    ''' FirstAlignment code. Any other setting halts at Stop.
    ''' </summary>
    Friend WithEvents FirstRightRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FirstCenterRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FirstLeftRadio As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These mirror FrameLineSetting. "必要" makes WriteLayoutLines add the row, bottom and column
    ''' lines.
    ''' </summary>
    Friend WithEvents FrameNotRequiredRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FrameRequiredRadio As System.Windows.Forms.RadioButton
    Friend WithEvents CharacterTypeGroup As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each numbered preset's six boxes take the comma fields of the matching line of 文字種.dat, in
    ''' this order: width, height, gap, pen number, column margin, line gap.
    ''' </summary>
    Friend WithEvents Gap1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Width1TextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' OnFormLoad checks the radio matching SelectedOption.
    ''' </summary>
    Friend WithEvents Option4Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Option3Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Option2Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Option1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents PenNumberLabel As System.Windows.Forms.Label
    Friend WithEvents GapLabel As System.Windows.Forms.Label
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents LineGap1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColumnMargin1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenNumber1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Width3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gap3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenNumber3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColumnMargin3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineGap3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Width2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gap2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenNumber2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColumnMargin2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineGap2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineGapLabel As System.Windows.Forms.Label
    Friend WithEvents ColumnMarginLabel As System.Windows.Forms.Label
    Friend WithEvents Width4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gap4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenNumber4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColumnMargin4TextBox As System.Windows.Forms.TextBox
End Class
End Namespace

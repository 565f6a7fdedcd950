Namespace AlignmentDialog
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents FirstTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SecondTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ThirdTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FourthTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents FourthButton As System.Windows.Forms.Button
    Friend WithEvents RecordsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents FirstGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SecondGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FirstRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FourthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FifthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeventhRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents EighthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents NinthRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FirstLabel As System.Windows.Forms.Label
    Friend WithEvents SecondLabel As System.Windows.Forms.Label
    Friend WithEvents ThirdLabel As System.Windows.Forms.Label
    Friend WithEvents FourthLabel As System.Windows.Forms.Label
    Friend WithEvents FourthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FifthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EighthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NinthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EleventhTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwelfthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FourteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FifteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SeventeenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EighteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FifthLabel As System.Windows.Forms.Label
    Friend WithEvents SixthLabel As System.Windows.Forms.Label
    Friend WithEvents NineteenthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwentiethTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwentyFirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwentySecondTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TwentyThirdTextBox As System.Windows.Forms.TextBox
End Class
End Namespace

Namespace AlignmentDialog
Module AppState

    ' 起動・読込みの状態
    Public StartupStatus As String          ' "起動未完了" / "起動完了"
    Public LoadStatus As String             ' "未読込み" / "読込み済み"
    Public LoadResult As String             ' 取込み結果 "成功" / "失敗"
    Public ExitMode As String
    Public ScrollState As String

    ' 諸条件 (entries 1-9)
    Public WindowTop, WindowLeft As Integer
    Public FirstAlignmentSetting, SecondAlignmentSetting As String   ' 左寄せ / 中央寄 / 右寄せ
    Public HeaderRowCount As Integer        ' ﾀｲﾄﾙ行数 0-9
    Public SelectedOption As Integer        ' 文字条件 1-5
    Public FrameLineSetting As String       ' 枠線 必要 / 不要
    Public TextSizeOption As Integer        ' 表の文字ｻｲｽﾞ 8 / 9 / 10
    Public WorkFolder, PreviousWorkFolder As String
    Public ConditionValues() As String      ' SaveLines が書く値 (index 1 から)
    Public VersionText As String

    ' 文字位置の略号 左寄 / 中央 / 右寄
    Public FirstAlignment, SecondAlignment As String
    Public FirstAlignments(), SecondAlignments() As String

    ' 表
    Public ColumnCount, LastColumnIndex, FirstColumnIndex, LastRowIndex, LastFieldIndex As Integer
    Public CellTexts(,) As String
    Public ClipboardLines() As String

    ' 表の文字 (8, 9, 10 ﾎﾟｲﾝﾄ)
    Public GridFont8 As New System.Drawing.Font("ＭＳ ゴシック", 8)
    Public GridFont9 As New System.Drawing.Font("ＭＳ ゴシック", 9)
    Public GridFont10 As New System.Drawing.Font("ＭＳ ゴシック", 10)
    Public GridFont As System.Drawing.Font = GridFont9

    ' 作図条件 (選んだ文字条件の 幅, 高さ, 間隔, ﾍﾟﾝ番号, 次の列, 次の行)
    Public CharWidthText, CharHeightText, CharGapText, PenNumberText, ColumnMarginText, LineGapText As String
    Public CharWidth, CharHeight, CharGap, PenNumber, ColumnMargin, LineGap As Single

    ' 作図
    Public FilePath, OutputLine As String
    Public FileLines() As String
    Public OutputFileNumber As Integer
    Public OriginX, OriginY, ScaleFactor, CharPitchX, RowPitch As Single
    Public ScaleIndex As String

End Module
End Namespace

' Handles the form's font-size choice, the clipboard import into two grids, and the writing of
' settings and output files before the program ends. The paste button runs LoadClipboardData,
' which calls ClipboardImporter.ImportClipboard and, on success, builds AlignmentGrid and
' TableGrid from the counts and texts left in AppState, then matches their sizes. AppState is the
' shared state throughout: LoadStatus, StartupStatus, TextSizeOption, the last row, column and
' field indexes, the fonts and OutputLine. The exit and draw buttons both save the character-type
' and conditions files to WorkFolder, write a completion log and stop the process with End;
' drawing also finishes the command file held under OutputFileNumber.
Namespace AlignmentDialog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "メニュー関連"
    ''' <summary>
    ''' Each setting is stored twice in AppState, once as text and once as a Single converted from
    ''' that stored text. The text is assigned first, so if CSng throws, the text field is already
    ''' updated while the number keeps its previous value.
    ''' </summary>
    Private Sub LoadInputValues()

        ' SelectedOption picks which of the five text-box groups (1 to 5) is loaded; any other
        ' value leaves every field unchanged. Each text is kept as typed and also converted with
        ' CSng, which throws InvalidCastException on text that is not a number. The box order per group
        ' matches WriteCharacterTypeFile, so change both together.
        Select Case AppState.SelectedOption
            Case 1
                AppState.CharWidthText = Width1TextBox.Text : AppState.CharWidth = CSng(AppState.CharWidthText) : AppState.CharHeightText = Height1TextBox.Text : AppState.CharHeight = CSng(AppState.CharHeightText)
                AppState.CharGapText = Gap1TextBox.Text : AppState.CharGap = CSng(AppState.CharGapText) : AppState.PenNumberText = PenNumber1TextBox.Text : AppState.PenNumber = CSng(AppState.PenNumberText)
                AppState.ColumnMarginText = ColumnMargin1TextBox.Text : AppState.ColumnMargin = CSng(AppState.ColumnMarginText) : AppState.LineGapText = LineGap1TextBox.Text : AppState.LineGap = CSng(AppState.LineGapText)
            Case 2
                AppState.CharWidthText = Width2TextBox.Text : AppState.CharWidth = CSng(AppState.CharWidthText) : AppState.CharHeightText = Height2TextBox.Text : AppState.CharHeight = CSng(AppState.CharHeightText)
                AppState.CharGapText = Gap2TextBox.Text : AppState.CharGap = CSng(AppState.CharGapText) : AppState.PenNumberText = PenNumber2TextBox.Text : AppState.PenNumber = CSng(AppState.PenNumberText)
                AppState.ColumnMarginText = ColumnMargin2TextBox.Text : AppState.ColumnMargin = CSng(AppState.ColumnMarginText) : AppState.LineGapText = LineGap2TextBox.Text : AppState.LineGap = CSng(AppState.LineGapText)
            Case 3
                AppState.CharWidthText = Width3TextBox.Text : AppState.CharWidth = CSng(AppState.CharWidthText) : AppState.CharHeightText = Height3TextBox.Text : AppState.CharHeight = CSng(AppState.CharHeightText)
                AppState.CharGapText = Gap3TextBox.Text : AppState.CharGap = CSng(AppState.CharGapText) : AppState.PenNumberText = PenNumber3TextBox.Text : AppState.PenNumber = CSng(AppState.PenNumberText)
                AppState.ColumnMarginText = ColumnMargin3TextBox.Text : AppState.ColumnMargin = CSng(AppState.ColumnMarginText) : AppState.LineGapText = LineGap3TextBox.Text : AppState.LineGap = CSng(AppState.LineGapText)
            Case 4
                AppState.CharWidthText = Width4TextBox.Text : AppState.CharWidth = CSng(AppState.CharWidthText) : AppState.CharHeightText = Height4TextBox.Text : AppState.CharHeight = CSng(AppState.CharHeightText)
                AppState.CharGapText = Gap4TextBox.Text : AppState.CharGap = CSng(AppState.CharGapText) : AppState.PenNumberText = PenNumber4TextBox.Text : AppState.PenNumber = CSng(AppState.PenNumberText)
                AppState.ColumnMarginText = ColumnMargin4TextBox.Text : AppState.ColumnMargin = CSng(AppState.ColumnMarginText) : AppState.LineGapText = LineGap4TextBox.Text : AppState.LineGap = CSng(AppState.LineGapText)
            Case 5
                AppState.CharWidthText = Width5TextBox.Text : AppState.CharWidth = CSng(AppState.CharWidthText) : AppState.CharHeightText = Height5TextBox.Text : AppState.CharHeight = CSng(AppState.CharHeightText)
                AppState.CharGapText = Gap5TextBox.Text : AppState.CharGap = CSng(AppState.CharGapText) : AppState.PenNumberText = PenNumber5TextBox.Text : AppState.PenNumber = CSng(AppState.PenNumberText)
                AppState.ColumnMarginText = ColumnMargin5TextBox.Text : AppState.ColumnMargin = CSng(AppState.ColumnMarginText) : AppState.LineGapText = LineGap5TextBox.Text : AppState.LineGap = CSng(AppState.LineGapText)
        End Select

        ' This is reached only when every conversion in the chosen group succeeded.
        PasteButton.Focus()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when this radio is checked and when it is unchecked, and
    ''' TextSizeOption is set to 8 in both cases. Fonts and sizes are reapplied only when the radio
    ''' ends up checked and a table is loaded. Events before StartupStatus reaches "起動完了" change
    ''' nothing.
    ''' </summary>
    Private Sub SelectSize8Font(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Size8Radio.CheckedChanged
        If AppState.StartupStatus = "起動完了" Then

            ' TextSizeOption is stored even before any data is loaded, so the grids built later use
            ' this size.
            AppState.TextSizeOption = 8
            ' With no data loaded ("未読込み") the grids are empty, so only the stored size matters
            ' until the next import.
            Select Case AppState.LoadStatus
                Case "未読込み"
                Case "読込み済み"
                    If Size8Radio.Checked = True Then
                        ' Both grids get the same font before the sizes are recalculated, because
                        ' the shared column widths are measured from both grids' content. The view
                        ' then returns to the first tab.
                        AlignmentGrid.Font = AppState.GridFont8 : TableGrid.Font = AppState.GridFont8 : ApplyRowHeightsAndColumnWidths() : MainTabControl.SelectedIndex = 0
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Works like SelectSize8Font, for size 9 with GridFont9.
    ''' </summary>
    Private Sub SelectSize9Font(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Size9Radio.CheckedChanged
        If AppState.StartupStatus = "起動完了" Then

            AppState.TextSizeOption = 9
            Select Case AppState.LoadStatus
                Case "未読込み"
                Case "読込み済み"
                    If Size9Radio.Checked = True Then
                        AlignmentGrid.Font = AppState.GridFont9 : TableGrid.Font = AppState.GridFont9 : ApplyRowHeightsAndColumnWidths() : MainTabControl.SelectedIndex = 0
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Works like SelectSize8Font, for size 10 with GridFont10.
    ''' </summary>
    Private Sub SelectSize10Font(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Size10Radio.CheckedChanged
        If AppState.StartupStatus = "起動完了" Then

            AppState.TextSizeOption = 10
            Select Case AppState.LoadStatus
                Case "未読込み"
                Case "読込み済み"
                    If Size10Radio.Checked = True Then
                        AlignmentGrid.Font = AppState.GridFont10 : TableGrid.Font = AppState.GridFont10 : ApplyRowHeightsAndColumnWidths() : MainTabControl.SelectedIndex = 0
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Gives every row a height matched to the font size, then gives each column the same width in
    ''' both grids. Each grid is auto-sized to its content, the wider of the two widths plus 1 is
    ''' kept, and auto-sizing is then turned off so these fixed widths stay.
    ''' </summary>
    Private Sub ApplyRowHeightsAndColumnWidths()

        ' Sizes map to heights as 8 to 16, 9 to 18 and 10 to 20, about two pixels per point.
        Dim rowHeight As Integer : Select Case AppState.TextSizeOption
            Case 8 : rowHeight = 16 : Case 9 : rowHeight = 18 : Case 10 : rowHeight = 20
        End Select

        Dim row1 As System.Windows.Forms.DataGridViewRow : For Each row1 In AlignmentGrid.Rows : row1.Height = rowHeight : Next
        Dim row2 As System.Windows.Forms.DataGridViewRow : For Each row2 In TableGrid.Rows : row2.Height = rowHeight : Next
        ' AllCells makes each grid compute content-based column widths, which the next loop reads
        ' back.
        AlignmentGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells : TableGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells

        ' Both grids must have at least LastColumnIndex + 1 columns.
        Dim widths() As Integer : ReDim widths(AppState.LastColumnIndex) : Dim colNo As Integer : For colNo = 1 To AppState.LastColumnIndex + 1
            Dim colIndex As Integer = colNo - 1
            Dim alignmentWidth As Single = AlignmentGrid.Columns(colIndex).Width : Dim tableWidth As Single = TableGrid.Columns(colIndex).Width

            ' Example: an alignment column 45 wide and a table column 52 wide give 52, plus 1, so
            ' both are set to 53.
            Dim maxWidth As Single : maxWidth = alignmentWidth : If maxWidth < tableWidth Then
                maxWidth = tableWidth : End If
            maxWidth = maxWidth + 1

            widths(colIndex) = maxWidth : Next
        ' Auto-sizing is switched off before the widths are assigned, so the grids keep the
        ' assigned widths rather than recalculating them from content.
        AlignmentGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None : TableGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None

        Dim colNo2 As Integer : For colNo2 = 1 To AppState.LastColumnIndex + 1
            Dim colIndex As Integer = colNo2 - 1
            Dim maxWidth As Single = widths(colIndex) : AlignmentGrid.Columns(colIndex).Width = maxWidth : TableGrid.Columns(colIndex).Width = maxWidth
        Next
    End Sub

    ''' <summary>
    ''' Reads 著作権など.dat from WorkFolder with the system's default ANSI encoding. If the read fails,
    ''' the exception text is shown in a message box and the text box keeps its old contents.
    ''' </summary>
    Private Sub ShowCopyrightText()

        Dim filePath As String : filePath = AppState.WorkFolder & "\著作権など.dat"

        Try : CopyrightTextBox.Text = My.Computer.FileSystem.ReadAllText(filePath, System.Text.Encoding.Default)
        Catch ex As Exception : MessageBox.Show(ex.Message, "エラー") : End Try

    End Sub

    ''' <summary>
    ''' The two settings files are written first, so the current boxes, form position and options
    ''' are saved for the next run. The log is written next, and End then stops the application at
    ''' once, without the usual form-closing events.
    ''' </summary>
    Private Sub WriteConfirmationLogAndExit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        WriteCharacterTypeFile() : WriteConditionsFile()

        Dim logPath As String : logPath = AppState.WorkFolder & "\繰り返し確認.txt"
        ' FreeFile returns an unused file number. OpenMode.Output creates the log or truncates an
        ' existing one, so only the last run's lines remain.
        Dim f As Integer = FreeFile() : FileOpen(f, logPath, OpenMode.Output)

        ' The first log line holds the current local date and time in the culture's default
        ' format.
        AppState.OutputLine = "外部変形の終了　----→　" & Date.Now.ToString : PrintLine(f, AppState.OutputLine)
        AppState.OutputLine = "" : PrintLine(f, AppState.OutputLine)
        AppState.OutputLine = "著作権者　→　山田太郎　2013.1.17" : PrintLine(f, AppState.OutputLine)

        ' The file is closed before End so that the buffered lines reach the disk.
        FileClose(f) : End
    End Sub

    Private Sub Placeholder()
    End Sub

    ''' <summary>
    ''' Writes 文字種.dat as exactly five lines, one for each group 1 to 5 in order. Each line holds
    ''' six double-quoted fields separated by commas: width, height, gap, pen number, column margin
    ''' and line gap. The box texts are written as typed, without conversion or checking.
    ''' </summary>
    Private Sub WriteCharacterTypeFile()

        Dim f As Integer 'ファイル番号
        Dim widthText As String : widthText = ""
        Dim heightText As String : heightText = ""
        Dim gapText As String : gapText = ""
        Dim penNumberText As String : penNumberText = ""
        Dim columnMarginText As String : columnMarginText = ""
        Dim lineGapText As String : lineGapText = ""

        Dim filePath As String : filePath = AppState.WorkFolder & "\文字種.dat"

        f = FreeFile()

        FileOpen(f, filePath, OpenMode.Output)

        ' The loop index picks the group, so line n of the file always belongs to group n.
        Dim ie As Integer : For ie = 1 To 5

            Select Case ie
                Case 1
                    widthText = Width1TextBox.Text : heightText = Height1TextBox.Text : gapText = Gap1TextBox.Text
                    penNumberText = PenNumber1TextBox.Text : columnMarginText = ColumnMargin1TextBox.Text : lineGapText = LineGap1TextBox.Text
                Case 2
                    widthText = Width2TextBox.Text : heightText = Height2TextBox.Text : gapText = Gap2TextBox.Text
                    penNumberText = PenNumber2TextBox.Text : columnMarginText = ColumnMargin2TextBox.Text : lineGapText = LineGap2TextBox.Text
                Case 3
                    widthText = Width3TextBox.Text : heightText = Height3TextBox.Text : gapText = Gap3TextBox.Text
                    penNumberText = PenNumber3TextBox.Text : columnMarginText = ColumnMargin3TextBox.Text : lineGapText = LineGap3TextBox.Text
                Case 4
                    widthText = Width4TextBox.Text : heightText = Height4TextBox.Text : gapText = Gap4TextBox.Text
                    penNumberText = PenNumber4TextBox.Text : columnMarginText = ColumnMargin4TextBox.Text : lineGapText = LineGap4TextBox.Text
                Case 5
                    widthText = Width5TextBox.Text : heightText = Height5TextBox.Text : gapText = Gap5TextBox.Text
                    penNumberText = PenNumber5TextBox.Text : columnMarginText = ColumnMargin5TextBox.Text : lineGapText = LineGap5TextBox.Text
            End Select

            ' Example: width 2.5, height 3, gap 0.5, pen 1, margin 2 and line gap 4 give the line
            ' "2.5","3","0.5","1","2","4".
            AppState.OutputLine = ""
            AppState.OutputLine = AppState.OutputLine & """" & widthText & """" & "," & """" & heightText & """" & ","
            AppState.OutputLine = AppState.OutputLine & """" & gapText & """" & "," & """" & penNumberText & """" & ","
            AppState.OutputLine = AppState.OutputLine & """" & columnMarginText & """" & "," & """" & lineGapText & """"
            PrintLine(f, AppState.OutputLine)
        Next
        FileClose(f)

    End Sub

    ''' <summary>
    ''' Fills the fixed slots 1 to 9 of ConditionValues and hands the count and the path of 諸条件.dat
    ''' to ClipboardImporter.SaveLines. The ReDim without Preserve clears any earlier values first.
    ''' </summary>
    Private Sub WriteConditionsFile()

        Dim entryCount As Short : entryCount = 9 : Dim filePath As String
        ' ConditionValues runs from 0 to 9; index 0 is not written, and the entries 1 to 9 keep a
        ' fixed order in the file.
        filePath = AppState.WorkFolder & "\諸条件.dat" : ReDim AppState.ConditionValues(entryCount)

        ' Slots 1 and 2 hold the form's screen position, Top before Left.
        AppState.ConditionValues(1) = Me.Top : AppState.ConditionValues(2) = Me.Left
        ' Slots 3 to 5 hold the two alignment settings and the number of header rows shaded in
        ' TableGrid.
        AppState.ConditionValues(3) = AppState.FirstAlignmentSetting : AppState.ConditionValues(4) = AppState.SecondAlignmentSetting : AppState.ConditionValues(5) = AppState.HeaderRowCount
        ' Entry 6 is the group number SelectedOption, entry 8 the font size TextSizeOption and
        ' entry 9 the data folder WorkFolder.
        AppState.ConditionValues(6) = AppState.SelectedOption.ToString : AppState.ConditionValues(7) = AppState.FrameLineSetting : AppState.ConditionValues(8) = AppState.TextSizeOption : AppState.ConditionValues(9) = AppState.WorkFolder
        ' ConditionValues is shrunk again once the file is written.
        ClipboardImporter.SaveLines(entryCount, filePath) : ReDim AppState.ConditionValues(1)

    End Sub
#End Region


#Region "表関連"

    Private Sub OnLoadClipboardClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteButton.Click
        LoadClipboardData() : End Sub

    ''' <summary>
    ''' Imports the clipboard through ClipboardImporter and, on success, rebuilds both grids from
    ''' AppState. A failure only shows a message and leaves the current grids and LoadStatus as they
    ''' are.
    ''' </summary>
    Private Sub LoadClipboardData()

        ' LoadResult is preset to failure, so the message below shows unless the import sets
        ' success.
        AppState.LoadResult = "失敗" : ClipboardImporter.ImportClipboard() : Select Case AppState.LoadResult

            Case "失敗"
                Dim message As String : message = "" : message = message & " ｸﾘｯﾌﾟﾎﾞｰﾄﾞ適切なﾃｷｽﾄﾃﾞｰﾀが無いと思われます。" & vbCrLf & vbCrLf
                message = message & "          ﾃﾞｰﾀがあるにもかかわらず            " & vbCrLf & vbCrLf
                message = message & "このﾒｯｾｰｼﾞが発生する時は、作者に御連絡下さい。" & vbCrLf
                MsgBox(message, , "4152_ｸﾘｯﾌﾟﾎﾞｰﾄﾞに適切なﾃﾞｰﾀが無い？？")

            ' On success the importer has set LastColumnIndex, LastRowIndex, LastFieldIndex and
            ' CellTexts, which the grid builders below read.
            Case "成功"
                ' FirstAlignments and SecondAlignments are filled from index 1 to LastColumnIndex + 1;
                ' index 0 is left unset.
                ReDim AppState.FirstAlignments(AppState.LastColumnIndex + 1)
                ' Every column starts with the default FirstAlignment. Example: LastColumnIndex 4
                ' gives an array of indexes 0 to 5, and slots 1 to 5 are filled.
                Dim ia As Integer : For ia = 1 To AppState.LastColumnIndex + 1
                    AppState.FirstAlignments(ia) = AppState.FirstAlignment
                Next

                ReDim AppState.SecondAlignments(AppState.LastColumnIndex + 1)
                Dim ib As Integer : For ib = 1 To AppState.LastColumnIndex + 1
                    AppState.SecondAlignments(ib) = AppState.SecondAlignment
                Next

                ' LoadStatus is set before the grids are built, so later font-size changes reapply
                ' the layout to this table.
                AppState.LoadStatus = "読込み済み"
                ' Auto-sizing is turned off while the grids are built, so the explicit widths and
                ' heights set by the builders are not recalculated.
                AlignmentGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                TableGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                AlignmentGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                TableGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                ' The order matters: both grids must hold their columns and content before
                ' RefreshGridAlignment runs and before ApplyRowHeightsAndColumnWidths measures
                ' them.
                InitializeAlignmentGrid() : InitializeTableGrid() : RefreshGridAlignment() : ApplyRowHeightsAndColumnWidths()
                ' The modes are set again after the layout, so both grids end with fixed row and
                ' column sizes.
                AlignmentGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                TableGrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
                AlignmentGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                TableGrid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
                MainTabControl.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Builds the two-row alignment grid with one column more than LastColumnIndex, the same count
    ''' as TableGrid, so both can share column widths. It uses the font for TextSizeOption and
    ''' shades the first row.
    ''' </summary>
    Private Sub InitializeAlignmentGrid()

        AlignmentGrid.ColumnCount = AppState.LastColumnIndex + 1 : Dim ir, ic, ia As Integer : AlignmentGrid.RowCount = 2
        AlignmentGrid.ColumnHeadersVisible = False : AlignmentGrid.RowHeadersVisible = False

        Select Case AppState.TextSizeOption
            Case 8
                AlignmentGrid.Font = AppState.GridFont8
            Case 9
                AlignmentGrid.Font = AppState.GridFont9
            Case 10
                AlignmentGrid.Font = AppState.GridFont10
        End Select

        ir = 0 : ic = 0
        ' The first column is 30 wide and the next ones 60; the last column (index LastColumnIndex)
        ' keeps its default width until the widths are applied.
        Dim ix As Integer : For ix = 1 To AppState.LastColumnIndex
            ir = ix - 1 : If ix = 1 Then : ic = 30 : Else : ic = 60 : End If : AlignmentGrid.Columns(ir).Width = ic
        Next

        ' The height of 17 is temporary; ApplyRowHeightsAndColumnWidths later replaces it with the
        ' height for the chosen size.
        ia = 0 : Dim el As Integer : el = 17
        Dim iy As Integer : For iy = 1 To 2
            ia = iy - 1 : AlignmentGrid.Rows(ia).Height = el
        Next

        ' Only row 0 is shaded, in every column.
        Dim iz As Integer : For iz = 1 To AppState.LastColumnIndex + 1
            ir = iz - 1 : AlignmentGrid(ir, 0).Style.BackColor = System.Drawing.Color.MistyRose
        Next

    End Sub

    ''' <summary>
    ''' Builds TableGrid from AppState: one column more than LastColumnIndex, one row for each
    ''' record, a row number in column 0 and the imported texts after it. The header rows are
    ''' shaded.
    ''' </summary>
    Private Sub InitializeTableGrid()

        TableGrid.ColumnCount = AppState.LastColumnIndex + 1
        ' One row per record, from index 0 to LastRowIndex.
        TableGrid.RowCount = AppState.LastRowIndex + 1

        TableGrid.ColumnHeadersVisible = False
        TableGrid.RowHeadersVisible = False

        Select Case AppState.TextSizeOption
            Case 8
                TableGrid.Font = AppState.GridFont8
            Case 9
                TableGrid.Font = AppState.GridFont9
            Case 10
                TableGrid.Font = AppState.GridFont10
        End Select

        Dim ir, ic As Integer : ir = 0 : ic = 0
        Dim it As Integer : For it = 1 To AppState.LastColumnIndex
            ir = it - 1 : If it = 1 Then : ic = 30 : Else : ic = 60 : End If
            TableGrid.Columns(ir).Width = ic
        Next

        ' Like the alignment grid, the height of 17 holds only until the size-based height is
        ' applied.
        Dim ir2, el2 As Integer : ir2 = 0 : el2 = 17
        Dim iu As Integer : For iu = 1 To AppState.LastRowIndex + 1
            ir2 = iu - 1 : TableGrid.Rows(ir2).Height = el2
        Next

        Dim st As String : st = ""

        Dim bg, ib, if1 As Integer : bg = 0 : ib = 0

        ' Rows and records share the same index, ic2, so grid row n shows record n.
        Dim ic2 As Integer : For ic2 = 0 To AppState.LastRowIndex

            ' Column 0 holds a row number counting from 1; the data fill columns 1 to LastFieldIndex
            ' + 1, so LastFieldIndex must be less than LastColumnIndex.
            bg = bg + 1 : ib = ic2 : TableGrid.Item(0, ib).Value = bg

            ' CellTexts is indexed by field and then by record. Example: record 0 with fields "A"
            ' and "B" shows as 1, "A", "B" in row 0.
            Dim id As Integer : For id = 0 To AppState.LastFieldIndex
                st = AppState.CellTexts(id, ic2) : TableGrid.Item(id + 1, ib).Value = st
            Next


        Next

        Dim iv As Integer : For iv = 1 To AppState.LastColumnIndex + 1
            ' The first HeaderRowCount rows are shaded across all columns; HeaderRowCount must
            ' not exceed LastRowIndex + 1.
            ir = iv - 1 : Select Case AppState.HeaderRowCount
                Case 0
                Case Is >= 1
                    if1 = 0 : Dim it1 As Integer : For it1 = 1 To AppState.HeaderRowCount
                        if1 = it1 - 1 : TableGrid.Item(ir, if1).Style.BackColor = System.Drawing.Color.MistyRose
                    Next
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Counts the clipboard separators and checks them against the number of items expected per
    ''' line. Each tab and each line feed counts as one separator, and each line feed also adds to
    ''' lineCount, which is ByRef and starts from the caller's value. On a match, result is left as
    ''' it was; otherwise it becomes "ﾃﾞｰﾀ不適切" and the two counts are shown.
    ''' </summary>
    Private Sub ParseClipboardText(ByVal expectedCount As System.Object, ByRef lineCount As System.Object, ByRef result As System.Object)

        Dim tabs As Integer

        Dim i As UInt64

        'クリップボードの文字列を取得
        Dim displantStr As String = System.Windows.Forms.Clipboard.GetText()
        Dim StrLen As UInt64 = displantStr.Length
        tabs = 0
        Dim kariStr As String = ""
        Dim currentField As String = ""
        For i = 1 To StrLen
            kariStr = displantStr.Substring(i - 1, 1)

            Select Case kariStr

                ' Each tab ends a field, so currentField starts again.
                Case Chr(9)
                    tabs = tabs + 1
                    If tabs >= 1 Then
                        currentField = ""
                    End If

                ' A line feed ends both the last field and the line, so it counts toward tabs as
                ' well. For CRLF text the carriage return falls into Case Else.
                Case Chr(10)
                    tabs = tabs + 1 : lineCount = lineCount + 1
                    If lineCount >= 1 Then : currentField = "------------- " & lineCount.ToString & " ---" : currentField = "" : End If

                Case Else
                    currentField = currentField + kariStr

            End Select

        Next

        ' The "/" operator gives a Double, and storing it in an Integer rounds it. Example:
        ' "a<tab>b<tab>c" plus a line feed, twice, gives 6 separators over 2 lines, so 3 per line;
        ' 7 over 2 gives 3.5, which rounds to 4.
        Dim tab As Integer = tabs / lineCount
        If tab = expectedCount Then
        Else
            result = "ﾃﾞｰﾀ不適切" : Dim msg As String = ""
            msg = msg & "   読込み項目の数量   → " & expectedCount.ToString & " 件/行" & vbNewLine & vbNewLine
            msg = msg & "   読込んだﾃﾞｰﾀの数量 → " & tab.ToString & " 件/行" & vbNewLine & vbNewLine
            msg = msg & "      双方のﾃﾞｰﾀ数に矛盾があります。" & vbNewLine & vbNewLine
            msg = msg & "双方の数量が同じになるように、調整して下さい。" & vbNewLine & vbNewLine
            MsgBox(msg, , "4444_ﾃﾞｰﾀの数量に矛盾がある")

        End If

    End Sub

    Private Sub OnPlotClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawButton.Click
        PlotDrawing() : End Sub

    ''' <summary>
    ''' RecordStore.Records is recreated empty with one slot per column index. With data present,
    ''' the drawing file and both settings files are written and the application ends; with no data,
    ''' it only beeps, shows a message and stays open.
    ''' </summary>
    Private Sub PlotDrawing()

        ReDim RecordStore.Records(AppState.LastColumnIndex) : Dim answer As String : answer = ""
        ' LastRowIndex of 0 is taken to mean there is no data to draw.
        If AppState.LastRowIndex = 0 Then : Beep()
            answer = "作図するデータがありません．" & vbNewLine & vbNewLine
            answer = answer & "作図不可能です．" & vbNewLine & vbNewLine
            MsgBox(answer, , "4736_データなし、作図不可能") : Exit Sub
        Else
            ' End follows directly, so the form stops once the files are written.
            WriteDrawingFile() : WriteCharacterTypeFile() : WriteConditionsFile() : End
        End If
    End Sub

    ''' <summary>
    ''' Finishes the command file that PreprocessSourceFile and WriteLayoutLines leave open under
    ''' OutputFileNumber. It appends the closing command lines and a heading line with VersionText,
    ''' closes the file and then writes the completion log.
    ''' </summary>
    Private Sub WriteDrawingFile()

        ' The two steps before this prepare the command file under OutputFileNumber, and the
        ' closing lines here are written to it before it is closed.
        PreprocessSourceFile() : WriteLayoutLines() : AppState.OutputLine = "cn0 20 30 0 2" : PrintLine(AppState.OutputFileNumber, AppState.OutputLine)
        AppState.OutputLine = "cn " & Chr(34) & "$" & "<ＭＳ ゴシック>  " : PrintLine(AppState.OutputFileNumber, AppState.OutputLine)

        AppState.OutputLine = "h#---  ｊｗｗ作表  (" & AppState.VersionText & ")  by T.Yamada ---" : PrintLine(AppState.OutputFileNumber, AppState.OutputLine) : FileClose(AppState.OutputFileNumber)

        ' Writes the same completion log as the exit button, keeping its path in FilePath.
        AppState.FilePath = AppState.WorkFolder & "\繰り返し確認.txt" : Dim f As Integer : f = FreeFile()
        ' OpenMode.Output replaces the log from any earlier run, and its first line holds the
        ' current local date and time.
        FileOpen(f, AppState.FilePath, OpenMode.Output) : AppState.OutputLine = "外部変形の終了　----→　" & Date.Now.ToString : PrintLine(f, AppState.OutputLine)
        AppState.OutputLine = "" : PrintLine(f, AppState.OutputLine) : AppState.OutputLine = "著作権者　→　山田太郎　2013.1.15" : PrintLine(f, AppState.OutputLine) : FileClose(f)

    End Sub
#End Region

End Class
End Namespace

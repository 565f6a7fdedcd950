' Turns a pasted table into drawing commands appended to a work text file, and handles the form's
' startup and shutdown files. On load, the form reads the character-type and settings files from
' the current folder and builds two 20-column grids. For drawing, PreprocessSourceFile rebuilds
' JWC_TEMP.txt from JWC_TEMP_Copy.txt, picks up the origin and scale, and leaves JWC_TEMP.txt open
' for append. WriteLayoutLines relies on that open file number, origin and scale in AppState to
' size columns with MeasureTextWidth and write text and frame lines. On closing, FinalizeTempFiles
' restores JWC_TEMP.txt from the copy and writes a completion log, and then settings are saved and
' the process ends.
Namespace AlignmentDialog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub PreprocessSourceFile()
        '--------------------------------------------------------------------------------
        '   JWC_TEMP_Copy.txt ⇒ JWC_TEMP.txt
        '--------------------------------------------------------------------------------

        Dim 作業行数 As Integer
        ' Slot 0 stays empty because lines are stored from index 1; the buffer starts at 500 lines
        ' and grows with a longer file.
        AppState.FileLines = New String(500) {}
        AppState.FilePath = AppState.WorkFolder & "\JWC_TEMP_Copy.txt"
        Dim ファイル番号 As Integer
        ファイル番号 = FreeFile()
        FileOpen(ファイル番号, AppState.FilePath, OpenMode.Input)
        Dim 作業文字列 As String
        作業行数 = 0
        Do Until EOF(ファイル番号)
            作業文字列 = LineInput(ファイル番号)
            作業行数 = 作業行数 + 1
            If 作業行数 > UBound(AppState.FileLines) Then ReDim Preserve AppState.FileLines(作業行数 * 2)
            AppState.FileLines(作業行数) = 作業文字列
        Loop
        FileClose(ファイル番号)
        ReDim Preserve AppState.FileLines(作業行数)

        AppState.FilePath = AppState.WorkFolder & "\JWC_TEMP.txt"
        AppState.OutputFileNumber = FreeFile()
        ' OpenMode.Output truncates JWC_TEMP.txt, so the file is rebuilt from the copy held in
        ' memory.
        FileOpen(AppState.OutputFileNumber, AppState.FilePath, OpenMode.Output)

        Dim 縮尺一覧() As String
        Dim 読込文字列, 縮尺文字列 As String
        読込文字列 = ""
        縮尺文字列 = ""
        For i As Integer = 1 To 作業行数
            読込文字列 = AppState.FileLines(i)
            ' Lines starting with "hq" are dropped from the rebuilt file. Every other line,
            ' including hp, hs and lg lines, is written unchanged.
            If Mid(読込文字列, 1, 2) = "hq" Then
            Else
                PrintLine(AppState.OutputFileNumber, 読込文字列)
            End If
            ' An hp line is split on spaces, and runs of spaces give empty tokens that are
            ' skipped. Token 1 is the "hp" tag itself, token 2 becomes OriginX and token 3 becomes
            ' OriginY, and later tokens are ignored. For example, "hp  100 -50" gives OriginX 100
            ' and OriginY -50.
            If Mid(読込文字列, 1, 2) = "hp" Then
                Dim 作業列数, 文字数 As Integer
                Dim 作業文字列1, 作業文字列2 As String
                作業文字列1 = ""
                作業列数 = 1
                作業文字列2 = ""
                作業文字列 = ""
                For 文字数 = 1 To Len(読込文字列)
                    作業文字列2 = Mid(読込文字列, 文字数, 1)
                    ' The last character closes the final token even without a trailing space, so
                    ' it is appended before the token is consumed.
                    If 作業文字列2 = " " Or 文字数 = Len(読込文字列) Then
                        If 作業文字列2 <> " " Then 作業文字列 = 作業文字列 & 作業文字列2
                        Select Case 作業列数
                            Case 1
                                If 作業文字列 <> "" Then
                                    作業文字列1 = 作業文字列
                                    作業列数 = 作業列数 + 1
                                End If
                                作業文字列 = ""
                            Case 2
                                If 作業文字列 <> "" Then
                                    AppState.OriginX = Val(作業文字列)
                                    作業列数 = 作業列数 + 1
                                End If
                                作業文字列 = ""
                            Case 3
                                If 作業文字列 <> "" Then
                                    AppState.OriginY = Val(作業文字列)
                                    作業列数 = 作業列数 + 1
                                End If
                                作業文字列 = ""
                            Case Else
                        End Select
                    Else
                        作業文字列 = 作業文字列 & 作業文字列2
                    End If
                Next
            End If
            ' For an hs line, everything after the tag, with leading spaces removed, is kept as
            ' the space-separated list of scales. A later hs line replaces an earlier one.
            If Mid(読込文字列, 1, 2) = "hs" Then
                Dim ピッチベクトル As String
                ピッチベクトル = Mid(読込文字列, 3, Len(読込文字列) - 2)
                縮尺文字列 = LTrim(ピッチベクトル)
            End If
            ' The third character of an lg line, uppercased, is read as one hexadecimal digit that
            ' indexes the scale list.
            If Mid(読込文字列, 1, 2) = "lg" Then AppState.ScaleIndex = UCase(Mid(読込文字列, 3, 1))
        Next
        FileClose(AppState.OutputFileNumber)
        縮尺一覧 = Split(縮尺文字列, " ")
        Select Case AppState.ScaleIndex
            Case "0" To "9"
                AppState.ScaleFactor = 縮尺一覧(Val(AppState.ScaleIndex))
            Case "A"
                AppState.ScaleFactor = 縮尺一覧(10)
            Case "B"
                AppState.ScaleFactor = 縮尺一覧(11)
            Case "C"
                AppState.ScaleFactor = 縮尺一覧(12)
            Case "D"
                AppState.ScaleFactor = 縮尺一覧(13)
            Case "E"
                AppState.ScaleFactor = 縮尺一覧(14)
            Case "F"
                AppState.ScaleFactor = 縮尺一覧(15)
            ' Any other index, including none found, leaves ScaleFactor as it was.
            Case Else
        End Select

        AppState.FilePath = AppState.WorkFolder & "\JWC_TEMP.txt"
        AppState.OutputFileNumber = FreeFile()
        ' The file is reopened for append and left open, and WriteLayoutLines writes its commands
        ' through this file number after the copied lines.
        FileOpen(AppState.OutputFileNumber, AppState.FilePath, OpenMode.Append)

    End Sub

    ''' <summary>
    ''' Writes a header line, then one text command per cell and, when frames are wanted, horizontal
    ''' and vertical frame lines, all appended to the file that PreprocessSourceFile left open.
    ''' Columns are laid out from the widest cell of each, and rows step down one RowPitch at a time
    ''' from OriginY.
    ''' </summary>
    Private Sub WriteLayoutLines()
        '--------------------------------------------------------------------------------
        '   表の文字と枠線の書込み
        '--------------------------------------------------------------------------------

        Dim Px0, Py0, Px, Px1, Py, Dx, Dy As Single
        Dim 幅, 上端Y, Y値 As Single
        Dim 文字, 作業文字, 作業位置, 文字Y位置, 作業文字列, 書込文字列, 横線Y位置 As String
        Dim 縦線位置, 縦線上端, 縦線下端 As String
        Dim 端部線開始位置, 端部線終了位置 As String
        Dim 文字数 As Integer

        AppState.OutputLine = "cn0 " & AppState.CharWidthText & " " & AppState.CharHeightText & " " & AppState.CharGapText & " " & AppState.LineGapText '作成する内容の確認
        PrintLine(AppState.OutputFileNumber, AppState.OutputLine)

        '1文字の横幅
        AppState.CharPitchX = (AppState.CharWidth + AppState.CharGap) * AppState.ScaleFactor
        '1行の縦幅
        AppState.RowPitch = (AppState.CharHeight + AppState.LineGap) * AppState.ScaleFactor
        '余白
        Dx = AppState.ColumnMargin / 2 * AppState.ScaleFactor
        ' Dx is half the column margin on each side of the widest text, and Dy lifts the text half
        ' a line gap above the row's lower edge. Both are scaled by ScaleFactor.
        Dy = AppState.LineGap / 2 * AppState.ScaleFactor
        Px0 = AppState.OriginX
        Py0 = AppState.OriginY

        Dim X行, Y列 As Integer
        ' First pass: for each column, find its widest cell over rows 0 to LastRowIndex. Row 0
        ' seeds the record, and later rows replace it only when strictly wider, so ties keep the
        ' earlier row. CellTexts is indexed column-first from 0, while Records is indexed from 1.
        For X行 = 0 To AppState.LastRowIndex
            For Y列 = 1 To AppState.ColumnCount
                文字 = Trim(AppState.CellTexts(Y列 - 1, X行))
                ' MeasureTextWidth reads CharPitchX, so the pitch must be set above before any
                ' measuring.
                Call MeasureTextWidth(文字, 幅)
                Select Case X行
                    Case 0
                        RecordStore.Records(Y列).Text = 文字
                        RecordStore.Records(Y列).Width = 幅
                        RecordStore.Records(Y列).RowIndex = X行
                    Case Else
                        If RecordStore.Records(Y列).Width < 幅 Then
                            RecordStore.Records(Y列).Text = 文字
                            RecordStore.Records(Y列).Width = 幅
                            RecordStore.Records(Y列).RowIndex = X行
                        End If
                End Select
            Next
        Next

        作業文字 = ""
        文字数 = 0
        ' Second pass: columns sit side by side from OriginX, each spanning Dx + widest text + Dx.
        ' For example, OriginX 0, Dx 1 and widths 10 and 4 give column 1 from 0 to 12 with centre
        ' 6, and column 2 from 12 to 18 with centre 15.
        For i As Integer = 1 To AppState.ColumnCount
            作業文字 = RecordStore.Records(i).Text
            幅 = RecordStore.Records(i).Width
            If i = 1 Then
                RecordStore.Records(i).StartX = AppState.OriginX
            Else
                RecordStore.Records(i).StartX = RecordStore.Records(i - 1).EndX
            End If
            Px1 = RecordStore.Records(i).StartX
            Px = Px1 + Dx + 幅 + Dx
            RecordStore.Records(i).EndX = Px
            RecordStore.Records(i).LeftX = Px1
            RecordStore.Records(i).RightX = Px
            RecordStore.Records(i).CenterX = Px1 + (Px - Px1) / 2
        Next

        作業文字列 = ""
        縦線上端 = ""
        縦線下端 = ""
        端部線開始位置 = ""
        端部線終了位置 = ""
        文字数 = 0
        文字 = ""

        ' Third pass: each row first moves Py0 down one RowPitch to its lower edge, so row 0 spans
        ' from OriginY - RowPitch up to OriginY. 文字数 counts rows from 1, so with HeaderRowCount 2,
        ' rows 0 and 1 use FirstAlignments and the rest use SecondAlignments. With 0, every row
        ' uses SecondAlignments.
        For X行 = 0 To AppState.LastRowIndex
            Py0 = Py0 - AppState.RowPitch '行の下端
            文字Y位置 = Str(Py0 + Dy) '文字の高さ位置
            文字数 = 文字数 + 1
            For Y列 = 1 To AppState.ColumnCount
                作業文字 = Trim(AppState.CellTexts(Y列 - 1, X行))
                Call MeasureTextWidth(作業文字, 幅)
                Select Case 文字数
                    Case Is <= AppState.HeaderRowCount
                        文字 = AppState.FirstAlignments(Y列)
                    Case Else
                        文字 = AppState.SecondAlignments(Y列)
                End Select
                ' Each cell is placed within its column by its own width. Left alignment starts Dx
                ' in from LeftX, centre puts the text's midpoint on CenterX, and right ends Dx
                ' short of RightX. For example, a column from 0 to 12 with Dx 1 and a text width
                ' of 4 starts the text at 1, 4 or 7.
                Select Case 文字
                    Case "左寄"
                        Px0 = RecordStore.Records(Y列).LeftX + Dx
                    Case "中央"
                        Px0 = RecordStore.Records(Y列).CenterX
                        Px0 = Px0 - 幅 / 2
                    Case "右寄"
                        Px0 = RecordStore.Records(Y列).RightX
                        Px0 = Px0 - 幅 - Dx
                    ' Any other alignment value beeps twice, shows the value in a message box and
                    ' halts at Stop.
                    Case Else
                        Beep()
                        Beep()
                        Dim メッセージ As String = ""
                        メッセージ = メッセージ & "   現在の文字位置 『 " & 文字 & " 』" & vbCrLf & vbCrLf
                        MsgBox(メッセージ, , "5223_予測外の配置位置です。")
                        Stop
                End Select
                作業位置 = Str(Px0) & " " ' 書込位置の文字列化

                作業文字列 = "ch " & 作業位置 & 文字Y位置 & " 0 0 "
                書込文字列 = 作業文字列 & Chr(34) & 作業文字        '文字列の前に「"」の追加

                ' Str puts a leading space before non-negative numbers, and that space separates
                ' the fields. A cell at x 4, y 10 writes "ch  4  10 0 0 " followed by a double
                ' quote and the text.
                PrintLine(AppState.OutputFileNumber, 書込文字列)
            Next
            ' With frames on, a horizontal line is drawn along each row's top edge (Py0 +
            ' RowPitch) across all columns, written as x1 y x2 y with no command prefix.
            Select Case AppState.FrameLineSetting
                Case "必要"
                    Px1 = RecordStore.Records(1).StartX
                    Px = RecordStore.Records(AppState.ColumnCount).EndX
                    Y値 = Py0 + AppState.RowPitch
                    端部線開始位置 = Str(Px1) & " "
                    端部線終了位置 = Str(Px) & " "
                    横線Y位置 = Str(Y値)
                    書込文字列 = 端部線開始位置 & 横線Y位置 & 端部線終了位置 & 横線Y位置
                    PrintLine(AppState.OutputFileNumber, 書込文字列)
                Case "不要"
            End Select
            'X行=0の値を保存(印刷枠を作成用)
            If X行 = 0 Then
                ' 上端Y keeps the first row's top edge. It becomes the upper end of every vertical
                ' line.
                上端Y = Y値
            End If
        Next

        ' The closing horizontal line reuses the x extent strings of the last row. After Py0 steps
        ' down once more, Y値 equals the bottom edge of the last row.
        Select Case AppState.FrameLineSetting
            Case "必要"
                Py0 = Py0 - AppState.RowPitch
                Y値 = Py0 + AppState.RowPitch
                横線Y位置 = Str(Y値)
                書込文字列 = 端部線開始位置 & 横線Y位置 & 端部線終了位置 & 横線Y位置
                PrintLine(AppState.OutputFileNumber, 書込文字列)
                Py = Y値
                ' This draws column 1's left edge once, then each column's right edge, all from 上端Y
                ' down to the bottom line.
                For Y列 = 1 To AppState.ColumnCount
                    If Y列 = 1 Then
                        縦線位置 = Str(RecordStore.Records(Y列).StartX) & " "
                        縦線上端 = Str(上端Y) ' X行=0の値を呼び出す
                        縦線下端 = Str(Py)
                        書込文字列 = 縦線位置 & 縦線上端 & 縦線位置 & 縦線下端
                        PrintLine(AppState.OutputFileNumber, 書込文字列)
                    End If
                    縦線位置 = Str(RecordStore.Records(Y列).EndX) & " "
                    書込文字列 = 縦線位置 & 縦線上端 & 縦線位置 & 縦線下端
                    PrintLine(AppState.OutputFileNumber, 書込文字列)
                Next
            Case "不要"
        End Select

    End Sub

    ''' <summary>
    ''' Estimates a text's drawn width from character counts, not font metrics, and returns it
    ''' through ByRef 幅. Each character whose Asc code is 0–255 counts half of CharPitchX, and every
    ''' other character counts a full CharPitchX. The trailing gap is then taken off once: half a
    ''' scaled CharGap if the last character was half-width, a whole one if full-width. For example,
    ''' with pitch 2.5, gap 0.5 and scale 1, "AB" gives 2.5 - 0.25 = 2.25. An empty string leaves
    ''' the kind unset, so no gap is taken and the width is 0.
    ''' </summary>
    Private Sub MeasureTextWidth(ByVal 文字 As Object, ByRef 幅 As Object)
        '-----------------------------------------------------------------
        '　各文字の幅測定を行う
        '-----------------------------------------------------------------
        Dim 作業幅, Dl0 As Single
        Dim 作業文字列, 全半角 As String
        Dim 文字長さ, 文字数 As Integer
        文字長さ = Len(文字)
        作業文字列 = ""
        全半角 = ""
        作業幅 = 0
        幅 = 0
        For 文字数 = 1 To 文字長さ
            作業文字列 = Mid(文字, 文字数, 1)
            If 0 <= Asc(作業文字列) And Asc(作業文字列) <= 255 Then
                作業幅 = 作業幅 + (AppState.CharPitchX / 2)
                全半角 = "半角"
            Else
                作業幅 = 作業幅 + AppState.CharPitchX
                全半角 = "全角"
            End If
        Next
        Select Case 全半角
            Case "半角"
                Dl0 = (AppState.CharGap / 2) * AppState.ScaleFactor
            Case "全角"
                Dl0 = AppState.CharGap * AppState.ScaleFactor
            Case Else
        End Select
        幅 = 作業幅 - Dl0
    End Sub

    ''' <summary>
    ''' PlotDrawing runs only on "成功". On "失敗", focus moves to PasteButton, and any other result
    ''' does nothing.
    ''' </summary>
    Private Sub OnPasteAndDrawClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteAndDrawButton.Click

        ' The outcome is read from AppState.LoadResult right after the load, so that field must
        ' hold the result of this call.
        LoadClipboardData()
        Select Case AppState.LoadResult
            Case "失敗"
                PasteButton.Focus()
            Case "成功"
                PlotDrawing()
        End Select
    End Sub

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Closing the window runs the full exit path only while ExitMode is "終了No", as OnFormLoad
        ' sets it.
        If AppState.ExitMode = "終了No" Then ExitApplication()

    End Sub

    ''' <summary>
    ''' Saves the work files and settings, then terminates the process instead of letting the close
    ''' continue. FinalizeTempFiles must run first, because ReleaseResources itself ends the
    ''' process.
    ''' </summary>
    Private Sub ExitApplication()
        '--------------------------------------------------------------------------------
        '   終了check
        '--------------------------------------------------------------------------------

        FinalizeTempFiles()

        ReleaseResources()

        End
    End Sub

    ''' <summary>
    ''' Overwrites JWC_TEMP.txt line by line with the content of JWC_TEMP_Copy.txt, which replaces
    ''' anything appended while drawing. It then writes 繰り返し確認.txt with a completion line stamped
    ''' with the current time, a blank line and an attribution line.
    ''' </summary>
    Private Sub FinalizeTempFiles()
        '--------------------------------------------------------------------------------
        '   JWC_TEMP_Copy.txt ⇒ JWC_TEMP.txt
        '   繰り返し確認.txt の書込み
        '--------------------------------------------------------------------------------

        Dim 作業ファイル番号1, 作業ファイル番号2, 作業ファイル番号3 As Integer
        Dim 作業文字列1, 作業文字列2 As String

        作業ファイル番号1 = FreeFile()
        作業文字列1 = AppState.WorkFolder & "\JWC_TEMP_Copy.txt"
        FileOpen(作業ファイル番号1, 作業文字列1, OpenMode.Input)

        Dim 作業ファイルパス名 As String
        作業ファイル番号2 = FreeFile()
        作業ファイルパス名 = AppState.WorkFolder & "\JWC_TEMP.txt" '作業ファイル名
        FileOpen(作業ファイル番号2, 作業ファイルパス名, OpenMode.Output)

        作業文字列2 = ""
        Do Until EOF(作業ファイル番号1)
            作業文字列2 = LineInput(作業ファイル番号1)
            PrintLine(作業ファイル番号2, 作業文字列2)
        Loop
        FileClose(作業ファイル番号1, 作業ファイル番号2)

        AppState.FilePath = AppState.WorkFolder & "\繰り返し確認.txt"
        作業ファイル番号3 = FreeFile()
        FileOpen(作業ファイル番号3, AppState.FilePath, OpenMode.Output)


        AppState.OutputLine = "外部変形の終了　----→　" & Date.Now.ToString()
        PrintLine(作業ファイル番号3, AppState.OutputLine)
        AppState.OutputLine = ""
        PrintLine(作業ファイル番号3, AppState.OutputLine)
        AppState.OutputLine = "著作権者　→　山田太郎　2013.1.15"
        PrintLine(作業ファイル番号3, AppState.OutputLine)
        FileClose(作業ファイル番号3)
    End Sub

    ''' <summary>
    ''' Saves the character types and settings, disposes the form, and ends the process with End, so
    ''' nothing placed after a call to it runs.
    ''' </summary>
    Private Sub ReleaseResources()
        '--------------------------------------------------------------------------------
        '   終了処理 
        '--------------------------------------------------------------------------------

        WriteCharacterTypeFile()
        WriteConditionsFile()

        Dispose()
        ' このフォームを閉じる
        End

    End Sub

    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AppState.ExitMode = "終了No"
        ' WorkFolder must be set before the loaders run, because each one builds its file path
        ' from it, and LoadSettings compares it with the saved previous folder.
        AppState.WorkFolder = My.Computer.FileSystem.CurrentDirectory
        AppState.VersionText = "Ver 1.30　(H17.8.17版)"
        AppState.StartupStatus = "起動未完了"

        '基本条件設定
        MainTabControl.SelectedIndex = 0
        ' Character types load before settings. LoadSettings may reset and save defaults, and it
        ' also sets the form's position.
        LoadCharacterTypes()
        LoadSettings()
        ShowCopyrightText()

        AppState.LoadStatus = "未読込み"
        AppState.FirstColumnIndex = 0
        ConfigureGrids()

        ' The header-row choice offers 0 to 9, and its text is set again here after LoadSettings.
        For 番号 As Integer = 0 To 9
            HeaderRowCountComboBox.Items.Add(番号)
        Next
        HeaderRowCountComboBox.Text = AppState.HeaderRowCount

        AppState.StartupStatus = "起動完了"

        ' SelectedOption 1–5 selects a radio button. Any other value halts at Stop.
        Select Case AppState.SelectedOption
            Case 1 : Option1Radio.Checked = True
            Case 2 : Option2Radio.Checked = True
            Case 3 : Option3Radio.Checked = True
            Case 4 : Option4Radio.Checked = True
            Case 5 : Option5Radio.Checked = True
            Case Else : Stop

        End Select

    End Sub

    Private Sub ConfigureGrids()
        '--------------------------------------------------------------------------------
        '   表のセル設定
        '--------------------------------------------------------------------------------

        Const D行数 As Integer = 2
        Const D表行数 As Integer = 10

        ' The grids always have 20 columns. AlignmentGrid has 2 rows and TableGrid has 10, and the
        ' first row of each shows the column numbers 1–20.
        AppState.ColumnCount = 20
        Dim WC, WL, WR As Integer

        WC = AppState.ColumnCount
        AlignmentGrid.ColumnCount = WC
        TableGrid.ColumnCount = WC

        WL = D行数
        AlignmentGrid.RowCount = WL

        WR = D表行数
        TableGrid.RowCount = WR

        AlignmentGrid.ColumnHeadersVisible = False
        AlignmentGrid.RowHeadersVisible = False


        TableGrid.ColumnHeadersVisible = False
        TableGrid.RowHeadersVisible = False

        AlignmentGrid.Font = AppState.GridFont
        TableGrid.Font = AppState.GridFont

        Dim 列数, Y々, 行数, X々 As Integer
        Dim 列幅, 行高さ As Integer
        列数 = 0
        列幅 = 0
        ' Each column is 60 wide, and row 0 of both grids holds the 1-based column number on a
        ' MistyRose background. All rows are 20 high.
        For Y々 = 1 To WC
            列数 = Y々 - 1
            列幅 = 60
            AlignmentGrid.Columns(列数).Width = 列幅
            AlignmentGrid(Y々 - 1, 0).Value = Y々
            AlignmentGrid(列数, 0).Style.BackColor = Color.MistyRose
            TableGrid.Columns(列数).Width = 列幅
            TableGrid(Y々 - 1, 0).Value = Y々
            TableGrid(列数, 0).Style.BackColor = Color.MistyRose
        Next
        行数 = 0
        行高さ = 20
        For X々 = 1 To WL
            行数 = X々 - 1
            AlignmentGrid.Rows(行数).Height = 行高さ
        Next
        For X々 = 1 To WR
            行数 = X々 - 1
            TableGrid.Rows(行数).Height = 行高さ
        Next
        ' The grid is scrolled to the last column, and the first displayed index it then reports
        ' is kept as LastColumnIndex. Both grids are then returned to FirstColumnIndex, which
        ' OnFormLoad sets to 0.
        AlignmentGrid.FirstDisplayedScrollingColumnIndex = AppState.ColumnCount - 1
        AppState.LastColumnIndex = AlignmentGrid.FirstDisplayedScrollingColumnIndex
        AppState.ScrollState = "移動可能"
        AlignmentGrid.FirstDisplayedScrollingColumnIndex = AppState.FirstColumnIndex
        TableGrid.FirstDisplayedScrollingColumnIndex = AppState.FirstColumnIndex

    End Sub

    Private Sub LoadSettings()
        '--------------------------------------------------------------------------------
        '   諸条件.datの読込み 
        '--------------------------------------------------------------------------------

        Dim 作業読込文字列, 作業文字列, 作業書込文字列 As String
        Dim 文字数, 等号位置 As Integer

        Dim 読込記録 As Integer
        読込記録 = 0

        Dim ファイル番号 As Integer
        ファイル番号 = FreeFile() 'フリーディスクリプタ番号の取得
        AppState.FilePath = AppState.WorkFolder & "\諸条件.dat" '作業フォルダのパス
        FileOpen(ファイル番号, AppState.FilePath, OpenMode.Input)

        作業文字列 = ""
        Do Until EOF(ファイル番号)
            作業読込文字列 = LineInput(ファイル番号)
            作業書込文字列 = 作業読込文字列.Replace("""", "")
            ' Quotes are stripped, and lines starting with ";" are skipped. Every other line
            ' supplies the text after its first "=", or the whole line if there is none. Values
            ' are assigned by position, from the window top on the first such line to the previous
            ' work folder on the ninth, and extra lines are ignored. For example, top="120" yields
            ' 120.
            If Mid(作業書込文字列, 1, 1) <> ";" Then
                文字数 = Len(作業書込文字列)
                等号位置 = InStr(作業書込文字列, "=")
                作業文字列 = Mid(作業書込文字列, 等号位置 + 1, 文字数 - 等号位置 + 1)
                読込記録 = 読込記録 + 1
                Select Case 読込記録
                    Case 1
                        AppState.WindowTop = 作業文字列 'フォームの上端位置
                    Case 2
                        AppState.WindowLeft = 作業文字列 'フォームの左端位置
                    Case 3
                        AppState.FirstAlignmentSetting = 作業文字列
                    Case 4
                        AppState.SecondAlignmentSetting = 作業文字列
                    Case 5
                        AppState.HeaderRowCount = 作業文字列
                    Case 6
                        AppState.SelectedOption = 作業文字列
                    Case 7
                        AppState.FrameLineSetting = 作業文字列 '枠線 必要,不要
                    Case 8
                        AppState.TextSizeOption = 作業文字列
                    Case 9
                        AppState.PreviousWorkFolder = 作業文字列 '前回の作業フォルダ
                    Case Else
                End Select
            End If
        Loop
        FileClose(ファイル番号)

        ' When the saved folder differs from the current one, every loaded setting except the
        ' previous folder is replaced by defaults and saved, including the window position.
        If AppState.PreviousWorkFolder = AppState.WorkFolder Then
        Else
            ResetToDefaultSettings() '諸条件を初期化し、保存
        End If

        Location = New System.Drawing.Point(AppState.WindowLeft, AppState.WindowTop)

        HeaderRowCountComboBox.Text = AppState.HeaderRowCount
        ' Each stored alignment word checks its radio button and is reduced to the short form 左寄,
        ' 中央 or 右寄, the same strings WriteLayoutLines tests per cell. Any other word halts at
        ' Stop.
        Select Case AppState.FirstAlignmentSetting
            Case "左寄せ"
                FirstLeftRadio.Checked = True
                AppState.FirstAlignment = "左寄"
            Case "中央寄"
                FirstCenterRadio.Checked = True
                AppState.FirstAlignment = "中央"
            Case "右寄せ"
                FirstRightRadio.Checked = True
                AppState.FirstAlignment = "右寄"
            Case Else
                Stop
        End Select

        Select Case AppState.SecondAlignmentSetting
            Case "左寄せ"
                SecondLeftRadio.Checked = True
                AppState.SecondAlignment = "左寄"
            Case "中央寄"
                SecondCenterRadio.Checked = True
                AppState.SecondAlignment = "中央"
            Case "右寄せ"
                SecondRightRadio.Checked = True
                AppState.SecondAlignment = "右寄"
            Case Else
                Stop
        End Select

        Select Case AppState.FrameLineSetting
            Case "必要"
                FrameRequiredRadio.Checked = True
            Case "不要"
                FrameNotRequiredRadio.Checked = True
            Case Else
                Stop
        End Select

        ' TextSizeOption is compared numerically with 8, 9 and 10, and other values halt at Stop.
        Select Case AppState.TextSizeOption
            Case 8
                Size8Radio.Checked = True
            Case 9
                Size9Radio.Checked = True
            Case 10
                Size10Radio.Checked = True
            Case Else
                Stop
        End Select
    End Sub

    Private Sub ResetToDefaultSettings()
        '--------------------------------------------------------------------------------
        '   諸条件の初期化と保存
        '--------------------------------------------------------------------------------

        CenterToScreen()
        ' The centred position becomes the saved window position, so the form must be centred
        ' first.
        AppState.WindowTop = Me.Top
        AppState.WindowLeft = Me.Left
        AppState.HeaderRowCount = 0
        AppState.FirstAlignmentSetting = "左寄せ"
        AppState.SecondAlignmentSetting = "右寄せ"
        AppState.FrameLineSetting = "必要"
        AppState.SelectedOption = 3
        AppState.TextSizeOption = 9
        ' The defaults are written to the conditions file at once, so the next start reads them.
        WriteConditionsFile()

    End Sub

    Private Sub LoadCharacterTypes()
        '--------------------------------------------------------------------------------
        '   文字種.datの読込み     
        '--------------------------------------------------------------------------------

        Dim 読込記録 As Integer
        Dim ファイル番号 As Integer

        Dim 作業文字列, 作業書込文字列 As String
        Dim 文字列1 As String = ""
        Dim 文字列2 As String = ""
        Dim 文字列3 As String = ""
        Dim 文字列4 As String = ""
        Dim 文字列5 As String = ""
        Dim 文字列6 As String = ""

        読込記録 = 0

        ファイル番号 = FreeFile() 'フリーディスクリプタ番号の取得
        AppState.FilePath = AppState.WorkFolder & "\文字種.dat" '作業フォルダのパス
        FileOpen(ファイル番号, AppState.FilePath, OpenMode.Input)

        Dim X(10) As String
        作業文字列 = ""
        Do Until EOF(ファイル番号)
            作業文字列 = LineInput(ファイル番号)
            作業書込文字列 = 作業文字列.Replace("""", "")
            ' Each line, with quotes removed, must split into at least six comma-separated fields:
            ' width, height, gap, pen number, column margin and line gap. The first line fills
            ' text-box set 1 and so on up to set 5 for the fifth line, and later lines are read
            ' but ignored. Split replaces the declared array, so its size does not limit the field
            ' count.
            X = Split(作業書込文字列, ",")
            文字列1 = X(0)
            文字列2 = X(1)
            文字列3 = X(2)
            文字列4 = X(3)
            文字列5 = X(4)
            文字列6 = X(5)
            読込記録 = 読込記録 + 1
            Select Case 読込記録
                Case 1
                    Width1TextBox.Text = 文字列1
                    Height1TextBox.Text = 文字列2
                    Gap1TextBox.Text = 文字列3
                    PenNumber1TextBox.Text = 文字列4
                    ColumnMargin1TextBox.Text = 文字列5
                    LineGap1TextBox.Text = 文字列6
                Case 2
                    Width2TextBox.Text = 文字列1
                    Height2TextBox.Text = 文字列2
                    Gap2TextBox.Text = 文字列3
                    PenNumber2TextBox.Text = 文字列4
                    ColumnMargin2TextBox.Text = 文字列5
                    LineGap2TextBox.Text = 文字列6
                Case 3
                    Width3TextBox.Text = 文字列1
                    Height3TextBox.Text = 文字列2
                    Gap3TextBox.Text = 文字列3
                    PenNumber3TextBox.Text = 文字列4
                    ColumnMargin3TextBox.Text = 文字列5
                    LineGap3TextBox.Text = 文字列6
                Case 4
                    Width4TextBox.Text = 文字列1
                    Height4TextBox.Text = 文字列2
                    Gap4TextBox.Text = 文字列3
                    PenNumber4TextBox.Text = 文字列4
                    ColumnMargin4TextBox.Text = 文字列5
                    LineGap4TextBox.Text = 文字列6
                Case 5
                    Width5TextBox.Text = 文字列1
                    Height5TextBox.Text = 文字列2
                    Gap5TextBox.Text = 文字列3
                    PenNumber5TextBox.Text = 文字列4
                    ColumnMargin5TextBox.Text = 文字列5
                    LineGap5TextBox.Text = 文字列6
                Case Else
            End Select
        Loop
        FileClose(ファイル番号)
    End Sub

End Class
End Namespace

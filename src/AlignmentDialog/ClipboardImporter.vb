' Reads tab-separated clipboard text into a grid of cleaned cell strings in AppState, rewrites a
' quoted key=value settings file with values from AppState.ConditionValues, and pads text to a
' Shift_JIS byte width. ImportClipboard splits the text on CRLF, drops the final line, and sizes
' CellTexts from the first row's field count. It then passes each field through CleanField before
' storing it. LoadResult is set to the failure text when there are too few lines, or to the
' success text after every row is stored. SaveLines reads the whole file into memory before
' reopening the same path for output.
Namespace AlignmentDialog
Module ClipboardImporter
    Public Sub ImportClipboard()
        MainForm.PasteButton.TabIndex = 0
        Dim STR_ As String
        Dim MS As String = ""
        If System.Windows.Forms.Clipboard.ContainsText = False Then
            MS &= "   ｸﾘｯﾌﾟﾎﾞｰﾄﾞにﾃｷｽﾄﾃﾞｰﾀが無いと思われます。   " & vbCrLf & vbCrLf
            MS &= "          ﾃﾞｰﾀがあるにもかかわらず            " & vbCrLf & vbCrLf
            MS &= "このﾒｯｾｰｼﾞが発生する時は、作者に御連絡下さい。" & vbCrLf
            MsgBox(MS, MsgBoxStyle.OkOnly, "7845_ｸﾘｯﾌﾟﾎﾞｰﾄﾞにﾃﾞｰﾀが無い？？")
            Exit Sub
        End If
        Dim STR() As String
        Dim MOJI_1gyou As String
        Dim DataMOJI As String = System.Windows.Forms.Clipboard.GetText
        Dim MOJI As String
        AppState.LastRowIndex = 0
        MOJI = ""
        AppState.ClipboardLines = Split(DataMOJI, vbCrLf)
        MOJI_1gyou = AppState.ClipboardLines(0)
        Dim GyouKazu As Integer = UBound(AppState.ClipboardLines)
        ' The last split element is dropped, so text ending in CRLF loses its empty tail:
        ' "a\tb\r\nc\td\r\n" splits into three elements, UBound 2, GyouKazu 1, and rows 0 and 1
        ' are kept.
        GyouKazu -= 1
        Try
            ' With one line, or text that has no CRLF, GyouKazu is -1 and this index throws, so
            ' the load is marked failed and returns before CellTexts is rebuilt.
            Dim lastLine As String = AppState.ClipboardLines(GyouKazu)
        Catch ex As Exception
            AppState.LoadResult = "失敗"
            Exit Sub
        End Try
        AppState.LastRowIndex = GyouKazu
        ReDim Preserve AppState.ClipboardLines(AppState.LastRowIndex)
        STR = Split(MOJI_1gyou, vbTab)
        AppState.LastFieldIndex = UBound(STR)
        ' The first row's field count sizes the grid, so a later row may hold at most ColumnCount+1
        ' fields.
        AppState.ColumnCount = AppState.LastFieldIndex + 1
        ReDim AppState.CellTexts(AppState.ColumnCount, AppState.LastRowIndex)
        STR_ = ""
        '=========　　通常ｼｽﾃﾑ
        For L As Integer = 0 To AppState.LastRowIndex
            MOJI = AppState.ClipboardLines(L)
            STR = Split(MOJI, vbTab)
            AppState.LastFieldIndex = UBound(STR)
            For K As Integer = 0 To AppState.LastFieldIndex
                ' CleanField hands back the cleaned field through its ByRef second argument, which
                ' is then stored at column K, row L.
                Call CleanField(STR(K), STR_, K)
                AppState.CellTexts(K, L) = STR_
            Next
        Next
        AppState.LoadResult = "成功"
    End Sub

    ''' <summary>
    ''' Trims outer spaces, then removes every Chr(22), CR, LF and tab character. For example, "
    ''' a\tb " becomes "ab".
    ''' </summary>
    Private Sub CleanField(ByVal STR As Object, ByRef STR_ As Object, ByVal columnIndex As Object)
        STR_ = Trim(CStr(STR))
        Dim N_LEN As Integer = Len(STR_)
        Dim RTN_MOJI As String
        Dim DD_STR_ As String = ""
        RTN_MOJI = ""
        Dim TST_MOJI As String = ""
        For K As Integer = 1 To N_LEN
            RTN_MOJI = Mid$(STR_, K, 1)
            TST_MOJI = "有効"
            Select Case RTN_MOJI
                Case Chr(22)
                    TST_MOJI = "無効"
                Case vbCr
                    TST_MOJI = "無効"
                Case vbLf
                    TST_MOJI = "無効"
                Case vbTab
                    TST_MOJI = "無効"
            End Select

            If TST_MOJI = "有効" Then
                DD_STR_ = DD_STR_ & (RTN_MOJI)
            End If
        Next

        STR_ = DD_STR_
    End Sub

    Public Sub SaveLines(ByVal entryCount As Object, ByVal filePath As String)
        Dim GY As Integer
        Dim iRetu As Integer
        Dim SENTO As String
        Dim LEN_COMMENT, KENSU As Integer
        SENTO = ""
        Dim VALUE_, LINE_, MOJI As String
        Dim STR2 As String = ""
        Dim Tst() As String
        ' This holds 51 lines of the settings file at first and grows with a longer file.
        ReDim Tst(50)
        KENSU = FreeFile()
        FileOpen(KENSU, filePath, OpenMode.Input)

        GY = 0
        Do While Not EOF(KENSU)
            MOJI = LineInput(KENSU)
            ' Every double quote is stripped on input, so quoting each line again on output does
            ' not double the quotes.
            STR2 = MOJI.Replace(Chr(34), "")
            ' When the array is full, it grows to twice the current line index.
            If GY > UBound(Tst) Then ReDim Preserve Tst(GY * 2)
            Tst(GY) = STR2
            GY += 1
        Loop
        ' GY becomes the last filled index. An empty file gives -1, so the file is reopened for
        ' output and left empty.
        GY -= 1
        FileClose(KENSU)
        KENSU = FreeFile()
        FileOpen(KENSU, filePath, OpenMode.Output)
        iRetu = 0
        For i As Integer = 0 To GY
            MOJI = Tst(i)              '1rowｽﾄﾘﾝｸﾞを取得
            SENTO = Mid$(MOJI, 1, 1)

            If SENTO = ";" Then
                PrintLine(KENSU, Chr(34) & MOJI & Chr(34))
            Else
                LEN_COMMENT = InStr(MOJI, "=")
                ' This keeps the text through the "=". A line without "=" keeps nothing and
                ' becomes only the value.
                MOJI = Mid$(MOJI, 1, LEN_COMMENT)

                iRetu += 1
                ' Values are taken from index 1, one per non-comment line, in file order.
                VALUE_ = AppState.ConditionValues(iRetu)
                LINE_ = Chr(34) & MOJI & VALUE_ & Chr(34)
                PrintLine(KENSU, LINE_)
            End If
        Next
        FileClose(KENSU)
    End Sub

    ''' <summary>
    ''' Pads with spaces until the text takes Keta bytes in Shift_JIS. For example, Keta 6 and "ab"
    ''' (2 bytes) add four spaces. Text that is already longer is left as it is.
    ''' </summary>
    Public Sub PadShiftJis(ByVal Keta As Object, ByRef MOJI As Object)
        Dim SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        Dim ByteSu As Integer
        ByteSu = SJIS.GetByteCount(MOJI)
        Dim Yohaku As Integer = CInt(Keta - ByteSu)
        If Yohaku < 0 Then Yohaku = 0
        MOJI = MOJI & New String(" "c, Yohaku)
    End Sub

    Public Sub ShiftJisByteCount(ByVal Keta As Object, ByRef MOJI As Object)
        Dim SJIS As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        Dim ByteSu As Integer
        ByteSu = SJIS.GetByteCount(MOJI)
    End Sub
End Module
End Namespace

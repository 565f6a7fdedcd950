Imports System.IO
Imports AlignmentDialog

''' <summary>The rules the jobs rest on.</summary>
Public Class RuleTests

    <Fact>
    Public Sub MeasureTextWidth_CountsHalfAndFullWidthCharacters()
        Using work As New Work()
            work.Start()
            ' These are set after Start, which would otherwise load them from the settings files.
            AppState.CharPitchX = 350 : AppState.CharGap = 0.5 : AppState.ScaleFactor = 100
            Dim width = Function(text As String)
                            Dim args As Object() = {text, Nothing}
                            ' MeasureTextWidth returns its width through its second parameter, so
                            ' args(1) carries the result back.
                            work.Invoke("MeasureTextWidth", args)
                            Return CSng(args(1))
                        End Function
            ' A half-width (one-byte) character counts half the pitch and a full-width one the
            ' whole pitch; then a gap of CharGap × ScaleFactor, or half of it if the last
            ' character is half-width, is taken off.
            Assert.Equal(325.0!, width("A1"))          ' 175 + 175 - 25
            Assert.Equal(325.0!, width("ｶﾅ"))          ' half-width kana is one byte too
            Assert.Equal(650.0!, width("品名"))        ' 350 + 350 - 50
            Assert.Equal(475.0!, width("A品"))         ' the last character sizes the gap
            Assert.Equal(0.0!, width(""))
        End Using
    End Sub

    <Fact>
    Public Sub PreprocessSourceFile_DropsHqAndReadsOriginAndScale()
        Using work As New Work()
            work.Start()
            work.Paste(JobTests.Table)
            File.WriteAllLines(work.FilePath("JWC_TEMP_Copy.txt"), {"hq", "hp  12.5   -30 7", "hs 1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16", "lgb"})
            ' Draw returns the drawn lines; the hq line is dropped and the others head the output
            ' in their order.
            Assert.Equal({"hp  12.5   -30 7", "hs 1 2 3 4 5 6 7 8 9 10 11 12 13 14 15 16", "lgb"}, work.Draw().Take(3))
            ' The origin comes from the two numbers after hp, however many spaces separate them.
            Assert.Equal(12.5!, AppState.OriginX)
            Assert.Equal(-30.0!, AppState.OriginY)
            Assert.Equal(12.0!, AppState.ScaleFactor)                                    ' entry B = 11
        End Using
    End Sub

    <Fact>
    Public Sub SaveLines_RewritesTheValuesAfterEachName()
        Using work As New Work()
            Dim path As String = work.FilePath("lines.dat")
            ' Covers a comment line, a quoted and an unquoted name=value line, and a line with no
            ' equals sign.
            File.WriteAllLines(path, {";comment", """a=1""", "b=2", "no equals"})
            ' Index i of ConditionValues belongs to line i of the file, so index 0, the comment's
            ' slot, goes unused.
            AppState.ConditionValues = {"", "x", "y", "z"}
            ClipboardImporter.SaveLines(9, path)
            ' Every line comes back quoted: the comment line keeps its text, name=value lines keep
            ' the name and take the new value, and the line with no equals sign is replaced whole.
            Assert.Equal({""";comment""", """a=x""", """b=y""", """z"""}, File.ReadAllLines(path))
        End Using
    End Sub

    <Fact>
    Public Sub ImportClipboard_SucceedsOnCrLfLinesAndFailsWithout()
        Using work As New Work()
            work.Start()
            ' Two CrLf-ended rows of two tab-separated cells, padded with spaces.
            Clipboard.SetText(" a " & vbTab & "b" & vbCrLf & "c" & vbTab & " d" & vbCrLf)
            ClipboardImporter.ImportClipboard()
            Assert.Equal("成功", AppState.LoadResult)
            ' Row indexes start at 0, so two rows give LastRowIndex 1.
            Assert.Equal(1, AppState.LastRowIndex)
            Assert.Equal(2, AppState.ColumnCount)
            ' Spaces around each cell's text are trimmed.
            Assert.Equal({"a", "d"}, {AppState.CellTexts(0, 0), AppState.CellTexts(1, 1)})
            Clipboard.SetText("a" & vbTab & "b")
            ClipboardImporter.ImportClipboard()
            Assert.Equal("失敗", AppState.LoadResult)
        End Using
    End Sub

    <Fact>
    Public Sub TitleRows_AreShadedAndTakeTheTitleAlignment()
        Using work As New Work()
            Dim form As MainForm = work.Start()
            ' Index 2 means two title rows, as TitleRows_ChoiceBecomesHeaderRowCount shows.
            form.HeaderRowCountComboBox.SelectedIndex = 2
            work.Paste(JobTests.Table)
            ' Rows 0 and 1 are now title rows and are shaded, and row 2 is the first detail row.
            Assert.Equal(Drawing.Color.MistyRose, form.TableGrid(2, 1).Style.BackColor)
            Assert.Equal(Drawing.Color.Empty, form.TableGrid(2, 2).Style.BackColor)
            For column As Integer = 0 To 3
                Assert.Equal(DataGridViewContentAlignment.MiddleCenter, form.TableGrid(column, 0).InheritedStyle.Alignment)
                Assert.Equal(DataGridViewContentAlignment.MiddleCenter, form.TableGrid(column, 1).InheritedStyle.Alignment)
                Assert.Equal(DataGridViewContentAlignment.MiddleRight, form.TableGrid(column, 2).InheritedStyle.Alignment)
                ' The alignment grid keeps one title row and one detail row whatever the title row
                ' count is.
                Assert.Equal(DataGridViewContentAlignment.MiddleCenter, form.AlignmentGrid(column, 0).InheritedStyle.Alignment)
                Assert.Equal(DataGridViewContentAlignment.MiddleRight, form.AlignmentGrid(column, 1).InheritedStyle.Alignment)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LoadInputValues_TakesTheChosenGroupsBoxes()
        Using work As New Work()
            Dim form As MainForm = work.Start()
            form.Height4TextBox.Text = "4.2"
            ' Checking the group's radio loads that group's boxes, including the height just typed
            ' in.
            form.Option4Radio.Checked = True                                          ' 文字条件【4】
            Assert.Equal({"3.5", "4.2", "0.5", "2"}, {AppState.CharWidthText, AppState.CharHeightText, AppState.CharGapText, AppState.LineGapText})
            ' The text values come back as numbers, and the margin and line gap come from the same
            ' group.
            Assert.Equal({3.5!, 4.2!, 0.5!, 3.0!, 2.0!}, {AppState.CharWidth, AppState.CharHeight, AppState.CharGap, AppState.ColumnMargin, AppState.LineGap})
            ' A group outside 1-5 leaves every value as it was.
            form.Height4TextBox.Text = "7"
            ' Only groups 1 to 5 are read, so group 6 keeps the height of 4.2 even though the box
            ' now says 7.
            AppState.SelectedOption = 6
            work.Invoke("LoadInputValues")
            Assert.Equal(4.2!, AppState.CharHeight)
        End Using
    End Sub

    <Fact>
    Public Sub LoadSettings_ResetsToDefaultsWhenEntry9NamesAnotherFolder()
        Using work As New Work()
            ' Entry 9 is the work folder, and here it names a different folder from the one the
            ' program runs in.
            work.SetCondition(9, "/another/folder")
            Dim form As MainForm = work.Start()
            Assert.True(form.FirstLeftRadio.Checked And form.SecondRightRadio.Checked And form.FrameRequiredRadio.Checked)
            Assert.True(form.Option3Radio.Checked And form.Size9Radio.Checked)
            Assert.Equal("0", form.HeaderRowCountComboBox.Text)
            ' The defaults are also written back to the file, along with the current folder.
            Dim saved As String() = work.Lines("諸条件.dat")
            Assert.Contains("""3 ﾀｲﾄﾙ行文字位置=左寄せ""", saved)
            Assert.Contains("""9 作業フォルダ=" & work.Folder & """", saved)
        End Using
    End Sub

End Class

Imports System.Drawing
Imports System.IO
Imports AlignmentDialog

''' <summary>The jobs of shared/jobs.md, one test each, through MainForm as the program starts it.</summary>
Public Class JobTests

    ' The settings files give: title rows 中央寄, detail rows 右寄せ, 1 title row, group 3 (3, 3, 0.5,
    ' 1, 3, 1.5), frame lines, 9 points. The stand-in's JWC_TEMP gives origin (100, -50), scale 100.
    Friend Const Table As String = "品名" & vbTab & "数量" & vbTab & "単価" & vbCrLf & "りんご" & vbTab & "3" & vbTab & "120" & vbCrLf &
                                   "みかん" & vbTab & "10" & vbTab & "45" & vbCrLf & "バナナ" & vbTab & "2" & vbTab & "210" & vbCrLf

    <Fact>
    Public Sub Start_FillsTheTabsFromTheDatFiles()
        Using work As New Work()
            ' Start reads the settings files in the work folder, so every check below compares
            ' against the values that the files and the JWC_TEMP set up in Work give.
            Dim form As MainForm = work.Start()
            Assert.Equal({"2", "2.5", "1.5", "2", "2"}, {form.Width1TextBox.Text, form.Height2TextBox.Text, form.LineGap3TextBox.Text, form.LineGap4TextBox.Text, form.LineGap5TextBox.Text})
            Assert.True(form.FirstCenterRadio.Checked And form.SecondRightRadio.Checked And form.FrameRequiredRadio.Checked And form.Size9Radio.Checked)
            Assert.Equal("1", form.HeaderRowCountComboBox.Text)
            ' The form's position comes from the conditions file, whose entry 1 is saved as 100 in
            ' the exit test below.
            Assert.Equal(New Point(100, 100), form.Location)
            Assert.StartsWith("jww作表", form.CopyrightTextBox.Text)
            ' Before any paste, both grids already hold the number 20 in row 0 of column index 19.
            Assert.Equal(20, form.AlignmentGrid(19, 0).Value)
            Assert.Equal(20, form.TableGrid(19, 0).Value)
            ' The saved group's radio is checked, and its boxes are what the drawing uses.
            Assert.True(form.Option3Radio.Checked)
            Assert.Equal("3", AppState.CharWidthText)
            Assert.Equal(1.5!, AppState.LineGap)
        End Using
    End Sub

    <Fact>
    Public Sub Paste_FillsBothGrids()
        Using work As New Work()
            Dim form As MainForm = work.Start()
            ' Paste returns the titles of the messages it showed, so an empty list means the
            ' import succeeded.
            Assert.Empty(work.Paste(Table))
            Assert.Equal(4, form.TableGrid.RowCount)
            ' Column 0 numbers the rows from 1, so the pasted cells start at column 1.
            For row As Integer = 0 To 3
                Assert.Equal(row + 1, form.TableGrid(0, row).Value)
            Next
            Assert.Equal("りんご", form.TableGrid(1, 1).Value)
            Assert.Equal("210", form.TableGrid(3, 3).Value)
            ' With one title row, only row 0 is shaded and row 1 keeps the default colour.
            Assert.Equal(Color.MistyRose, form.TableGrid(2, 0).Style.BackColor)
            Assert.Equal(Color.Empty, form.TableGrid(2, 1).Style.BackColor)
            ' The alignment grid shows the first two characters of each setting: 中央寄 gives 中央 for
            ' the title row and 右寄せ gives 右寄 for the detail row.
            Assert.Equal("中央", form.AlignmentGrid(0, 0).Value)
            Assert.Equal("右寄", form.AlignmentGrid(0, 1).Value)
            AssertSharedWidths(form)
        End Using
    End Sub

    ''' <summary>Both grids' columns have one width each.</summary>
    Friend Shared Sub AssertSharedWidths(ByVal form As MainForm)
        ' Runs up to AppState.LastColumnIndex, so it checks every column the table can use,
        ' including empty ones.
        For column As Integer = 0 To AppState.LastColumnIndex
            Assert.Equal(form.AlignmentGrid.Columns(column).Width, form.TableGrid.Columns(column).Width)
        Next
    End Sub

    <Fact>
    Public Sub Paste_WithoutCrLf_ShowsMessage4152AndChangesNothing()
        Using work As New Work()
            Dim form As MainForm = work.Start()
            ' One line with no CrLf makes the import fail.
            Dim titles As List(Of String) = work.Paste("品名" & vbTab & "数量")
            Assert.StartsWith("4152_", Assert.Single(titles))
            ' The load status and the grid's ten starting rows stay as they were, and cell (1, 0)
            ' keeps its old value.
            Assert.Equal("未読込み", AppState.LoadStatus)
            Assert.Equal(10, form.TableGrid.RowCount)
            Assert.Equal(2, form.TableGrid(1, 0).Value)
        End Using
    End Sub

    <Fact>
    Public Sub Draw_WritesTheTableIntoJwcTempAndEnds()
        Using work As New Work()
            ' A drawing selection longer than the 500-line buffer is copied whole.
            File.AppendAllLines(work.FilePath("JWC_TEMP_Copy.txt"), Enumerable.Range(1, 600).Select(Function(x) " " & x & " -50 " & x & " -100"))
            ' Pastes Table and then draws, with the program running apart and ending on its own.
            work.RunChild(Table, "Button2", "Button3")
            Dim drawn As String() = work.Lines("JWC_TEMP.txt")
            ' The hq lines are dropped while the copy is read back, so the rest of the copy must
            ' open the drawn file unchanged and in order.
            Dim copy As String() = work.Lines("JWC_TEMP_Copy.txt").Where(Function(line) Not line.StartsWith("hq")).ToArray()
            Assert.Equal(copy, drawn.Take(copy.Length))
            ' Group 3's width, height, gap and line gap head the table part.
            Assert.Equal("cn0 3 3 0.5 1.5", drawn(copy.Length))
            ' Four rows of three cells give twelve text lines.
            Assert.Equal(12, drawn.Count(Function(line) line.StartsWith("ch ")))
            ' Pitch (3 + 0.5) × 100 = 350, so 品名 is 700 - 50 = 650 wide; centred on 750 it starts
            ' at 425, and the baseline sits half the 150 line gap above row 1's bottom at -500.
            Assert.Contains("ch  425 -425 0 0 ""品名", drawn)      ' title row, centred in 100-1400
            ' The column is 数量's 650 plus the 300 margin; "3" is 175 - 25 = 150 wide and ends 150
            ' in from 2350; rows are 300 + 150 = 450 high, so row 2's baseline is -950 + 75.
            Assert.Contains("ch  2050 -875 0 0 ""3", drawn)        ' detail row, right in 1400-2350
            ' The top frame line runs along origin y -50 from origin x 100 to the last column's
            ' right edge, 100 + 1300 + 950 + 950.
            Assert.Contains(" 100 -50 3300 -50", drawn)
            ' Four rows of 450 take the right-hand frame line down to -50 - 1800 = -1850.
            Assert.Contains(" 3300 -50 3300 -1850", drawn)
            ' A second cn0 line with its own values comes third from the end, after the table, and
            ' an h# line comes last.
            Assert.Equal("cn0 20 30 0 2", drawn(drawn.Length - 3))
            Assert.StartsWith("h#", drawn.Last())
            ' The first line of the log records that the run ended.
            Assert.StartsWith("外部変形の終了", work.Lines("繰り返し確認.txt")(0))
            ' Entry 9 of the conditions file is written with the work folder.
            Assert.Contains("""9 作業フォルダ=" & work.Folder & """", work.Lines("諸条件.dat"))
        End Using
    End Sub

    <Fact>
    Public Sub Draw_WithOneRow_ShowsMessage4736()
        Using work As New Work()
            ' A header row alone leaves no detail rows to draw.
            Dim output As String = work.RunChild("品名" & vbTab & "数量" & vbCrLf, "Button2", "Button3")
            Assert.Contains("4736_データなし、作図不可能", output)
            ' The message stops the drawing before any text line is written.
            Assert.DoesNotContain(work.Lines("JWC_TEMP.txt"), Function(line) line.StartsWith("ch "))
        End Using
    End Sub

    <Fact>
    Public Sub PasteThenDraw_DrawsInOneClick()
        Using work As New Work()
            ' Button4 pastes and draws in one click, with no separate Button3.
            work.RunChild(Table, "Button4")
            Assert.Contains("ch  425 -425 0 0 ""品名", work.Lines("JWC_TEMP.txt"))
        End Using
    End Sub

    <Fact>
    Public Sub PasteThenDraw_AfterAFailedPaste_ReturnsTheFocusToPaste()
        Using work As New Work()
            ' Button4 stops after the failed paste and does not draw.
            Dim output As String = work.RunChild("品名", "Button4")
            Assert.Contains("4152_", output)
            ' The program reports that focus was handed back to Button2.
            Assert.Contains("focus Button2", output)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_SavesTheSettingsAndLogAndTheNextStartShowsThem()
        Using work As New Work()
            ' Group 2's line loses its quotes; the saved file has them again.
            File.WriteAllText(work.FilePath("文字種.dat"), File.ReadAllText(work.FilePath("文字種.dat")).Replace("""2.5""", "2.5"))
            ' A settings file longer than 51 lines (more comment lines) is saved whole.
            File.WriteAllLines(work.FilePath("諸条件.dat"), Enumerable.Repeat(""";  メモ""", 50).Concat(work.Lines("諸条件.dat")))
            ' The existing comment on this line gives the two buttons' meanings.
            Dim output As String = work.RunChild(Nothing, "RadioButton7", "Button1")      ' 枠線 不要, 終了
            ' Exiting ends without handing focus to any control.
            Assert.DoesNotContain("focus", output)
            Assert.Contains("""7 枠線=不要""", work.Lines("諸条件.dat"))
            Assert.Contains("""1 フォームの上端位置=100""", work.Lines("諸条件.dat"))
            ' Fifty added lines plus the eleven the work folder's file holds: the saved file keeps
            ' every line, not just the first 51.
            Assert.Equal(61, work.Lines("諸条件.dat").Length)
            ' The saved line for group 2 has each value quoted again, including the 2.5 whose
            ' quotes were removed above.
            Assert.Equal("""2.5"",""2.5"",""0"",""1"",""2"",""1""", work.Lines("文字種.dat")(1))
            ' The exit path writes a different third log line from the close path tested below.
            Assert.Equal("著作権者　→　山田太郎　2013.1.17", work.Lines("繰り返し確認.txt")(2))
            ' A fresh start reads the saved frame setting.
            Assert.True(work.Start().FrameNotRequiredRadio.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Closing_RestoresJwcTempLogsAndSaves()
        Using work As New Work()
            ' A stray text line is added to the drawing file, so the check below shows that the
            ' file is put back and is not just left alone.
            File.AppendAllText(work.FilePath("JWC_TEMP.txt"), "ch 0 0 0 0 ""left over" & vbLf)
            work.RunChild(Table, "Button2", "RadioButton12", "Close")                     ' 8 ﾎﾟｲﾝﾄ, close
            ' After closing, the drawing file matches the copy line for line.
            Assert.Equal(work.Lines("JWC_TEMP_Copy.txt"), work.Lines("JWC_TEMP.txt"))
            Assert.Equal("著作権者　→　山田太郎　2013.1.15", work.Lines("繰り返し確認.txt")(2))
            ' The grid font chosen by RadioButton12 is saved as entry 8.
            Assert.Contains("""8 表の文字ｻｲｽﾞ=8""", work.Lines("諸条件.dat"))
        End Using
    End Sub

    <Fact>
    Public Sub CopyrightTab_ShowsTheDatFile()
        Using work As New Work()
            File.WriteAllText(work.FilePath("著作権など.dat"), "著作権者　山田太郎" & vbLf & "2013")
            Assert.Equal("著作権者　山田太郎" & vbLf & "2013", work.Start().CopyrightTextBox.Text)
        End Using
    End Sub

End Class

Imports AlignmentDialog

''' <summary>The settings (jobs 7-12): each one's effect on the grids or the drawing, and their saving.</summary>
Public Class SettingTests

    ''' <summary>
    ''' Starts the form and pastes the shared table, as the tests below use it.
    ''' </summary>
    Private Shared Function Pasted(ByVal work As Work) As MainForm
        Dim form As MainForm = work.Start()
        work.Paste(JobTests.Table)
        Return form
    End Function

    <Fact>
    Public Sub TitleRowAlignment_RecodesTheColumnsAndTheDrawing()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            form.FirstRightRadio.Checked = True                                          ' 右寄せ
            Assert.Equal("右寄せ", AppState.FirstAlignmentSetting)
            ' The title row's alignment code for the column is rewritten at once.
            Assert.Equal("右寄", form.AlignmentGrid(2, 0).Value)
            Assert.Equal(DataGridViewContentAlignment.MiddleRight, form.TableGrid(1, 0).Style.Alignment)
            ' Right alignment ends the text 150, half the margin, inside the column's 1400 edge.
            Assert.Contains("ch  600 -425 0 0 ""品名", work.Draw())                      ' 1400 - 650 - 150
        End Using
    End Sub

    <Fact>
    Public Sub DetailRowAlignment_RecodesTheColumnsAndTheDrawing()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            form.SecondLeftRadio.Checked = True
            Assert.Equal("左寄せ", AppState.SecondAlignmentSetting)
            Assert.Equal("左寄", form.AlignmentGrid(2, 1).Value)
            ' The detail row's alignment comes through the row's inherited style.
            Assert.Equal(DataGridViewContentAlignment.MiddleLeft, form.TableGrid(2, 1).InheritedStyle.Alignment)
            Assert.Contains("ch  1550 -875 0 0 ""3", work.Draw())                        ' 1400 + 150
        End Using
    End Sub

    <Fact>
    Public Sub FrameLines_AreDrawnOnlyWhenRequired()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            ' Frame segments are the drawn lines that begin with a space.
            Dim frameLines = Function(drawn As String()) drawn.Count(Function(line) line.StartsWith(" "))
            Assert.Equal(5 + 4, frameLines(work.Draw()))                                 ' rows + 1, columns + 1
            form.FrameNotRequiredRadio.Checked = True                                         ' 不要
            ' Choosing 不要 leaves out every frame line but keeps the text.
            Assert.Equal(0, frameLines(work.Draw()))
        End Using
    End Sub

    <Fact>
    Public Sub GridFont_SetsTheFontRowHeightAndSharedWidths()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            form.Size8Radio.Checked = True                                            ' 8 ﾎﾟｲﾝﾄ
            Assert.Equal(8.0!, form.TableGrid.Font.Size)
            Assert.Equal(8.0!, form.AlignmentGrid.Font.Size)
            ' An 8-point font gives each table row a height of 16.
            Assert.All(form.TableGrid.Rows.Cast(Of DataGridViewRow), Sub(row) Assert.Equal(16, row.Height))
            ' Changing the font resizes the columns, and both grids still share widths.
            JobTests.AssertSharedWidths(form)
        End Using
    End Sub

    <Fact>
    Public Sub ConditionGroup_SetsTheDrawnTextAndMargins()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            form.Option2Radio.Checked = True                                         ' 文字条件【2】
            Dim drawn As String() = work.Draw()
            ' The cn0 line carries group 2's width, height, gap and line gap.
            Assert.Contains("cn0 2.5 2.5 0 1", drawn)
            ' pitch 250, margins 100 and 50: りんご is 750 wide, column 1 is 100-1050, 品名 centred on 575, row 1 is -50 to -400.
            Assert.Contains("ch  325 -350 0 0 ""品名", drawn)
        End Using
    End Sub

    <Fact>
    Public Sub TitleRows_ChoiceBecomesHeaderRowCount()
        Using work As New Work()
            Dim form As MainForm = Pasted(work)
            form.HeaderRowCountComboBox.SelectedIndex = 2
            Assert.Equal(2, AppState.HeaderRowCount)
            ' With two title rows, row 1 is centred as well: "3" is 150 wide and is centred on
            ' column 2's middle.
            Assert.Contains("ch  1800 -875 0 0 ""3", work.Draw())                        ' second row centred on 1875
            ' Writes the conditions file at once, without exiting.
            work.Invoke("WriteConditionsFile")
            Assert.Contains("""5 ﾀｲﾄﾙ行数=2""", work.Lines("諸条件.dat"))
        End Using
    End Sub

    <Fact>
    Public Sub Settings_AreSavedAndTheNextStartShowsThem()
        Using work As New Work()
            Dim form As MainForm = work.Start()
            ' Every setting is changed from what the settings files give.
            form.FirstLeftRadio.Checked = True : form.SecondCenterRadio.Checked = True : form.FrameNotRequiredRadio.Checked = True
            form.Size8Radio.Checked = True : form.Option5Radio.Checked = True : form.HeaderRowCountComboBox.SelectedIndex = 3
            ' A value typed into group 5's box must survive saving as well as the radio choices.
            form.LineGap5TextBox.Text = "9"
            work.Invoke("WriteCharacterTypeFile") : work.Invoke("WriteConditionsFile")     ' 終了's steps before End
            ' Start reads back the files just written.
            form = work.Start()
            Assert.True(form.FirstLeftRadio.Checked And form.SecondCenterRadio.Checked And form.FrameNotRequiredRadio.Checked)
            Assert.True(form.Size8Radio.Checked And form.Option5Radio.Checked)
            Assert.Equal("3", form.HeaderRowCountComboBox.Text)
            ' Group 5 is chosen again, so the line gap comes from its saved box.
            Assert.Equal(9.0!, AppState.LineGap)
        End Using
    End Sub

End Class

' Handles the main form's alignment, frame-line, header-row-count and option controls, writing
' each choice into the shared AppState only once AppState.StartupStatus equals "起動完了", so events
' raised while the form is built are ignored. Alignment radios store a setting string and a short
' code for the first or second group. When AppState.LoadStatus is "読込み済み", they copy that code
' into every column slot of the group's array and call RefreshGridAlignment. RefreshGridAlignment
' turns the per-column codes into DataGridView alignments: AlignmentGrid rows 0 and 1 show the
' first and second codes, while TableGrid uses the second code for its columns and the first for
' its header rows. Option radios record a number and call LoadInputValues.
Option Strict Off
Option Explicit On

Namespace AlignmentDialog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents LineGap4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents CopyrightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlignmentColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlignmentColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlignmentColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AlignmentColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FontSizeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Size8Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Size9Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Size10Radio As System.Windows.Forms.RadioButton
    Friend WithEvents HeaderRowUnitLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderRowCountLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Its selected item becomes AppState.HeaderRowCount, which sets how many leading TableGrid
    ''' rows RefreshGridAlignment gives the first-group alignment.
    ''' </summary>
    Friend WithEvents HeaderRowCountComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondAlignGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SecondLeftRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondCenterRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondRightRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ImageButton5 As System.Windows.Forms.Button
    Friend WithEvents ImageButton1 As System.Windows.Forms.Button
    ''' <summary>
    ''' RefreshGridAlignment sets each column's default alignment from the second group and
    ''' overrides the header rows cell by cell with the first group.
    ''' </summary>
    Friend WithEvents TableGrid As System.Windows.Forms.DataGridView
    Friend WithEvents TableColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageButton2 As System.Windows.Forms.Button
    Friend WithEvents ImageButton4 As System.Windows.Forms.Button
    Friend WithEvents ImageButton3 As System.Windows.Forms.Button
    Friend WithEvents Width5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Height5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Gap5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents PenNumber5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents ColumnMargin5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents LineGap5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Option5Radio As System.Windows.Forms.RadioButton
    Friend WithEvents GuideLabel As System.Windows.Forms.Label
    Friend WithEvents ResetDrawingConditionsButton As System.Windows.Forms.Button

    ''' <summary>
    ''' CheckedChanged fires both for the radio being checked and for the one being unchecked, so
    ''' the Checked test keeps only the newly selected button writing state.
    ''' </summary>
    Private Sub OnFirstLeftAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstLeftRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If FirstLeftRadio.Checked Then
                ' Two strings are stored: a setting label and a short code. Only the short code
                ' ("左寄", "中央" or "右寄") is matched when the grids are restyled.
                AppState.FirstAlignmentSetting = "左寄せ" : AppState.FirstAlignment = "左寄"
                ' Before data is loaded the choice is only recorded in AppState and neither grid
                ' is touched.
                If AppState.LoadStatus = "読込み済み" Then Call ApplyFirstGroupAlignment()
            End If
        End If

    End Sub
    Private Sub OnFirstCenterAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstCenterRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If FirstCenterRadio.Checked Then
                ' The setting label "中央寄" and the code "中央" differ in form. Only the code is
                ' matched in RefreshGridAlignment, so the two must not be swapped.
                AppState.FirstAlignmentSetting = "中央寄" : AppState.FirstAlignment = "中央"
                If AppState.LoadStatus = "読込み済み" Then Call ApplyFirstGroupAlignment()
            End If
        End If

    End Sub
    Private Sub OnFirstRightAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstRightRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If FirstRightRadio.Checked Then
                AppState.FirstAlignmentSetting = "右寄せ" : AppState.FirstAlignment = "右寄"
                If AppState.LoadStatus = "読込み済み" Then Call ApplyFirstGroupAlignment()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Overwrites every column's first-group code with the one selected code, discarding any
    ''' per-column differences, then redraws both grids.
    ''' </summary>
    Private Sub ApplyFirstGroupAlignment()

        ' The alignment arrays are 1-based while grid columns are 0-based. With LastColumnIndex =
        ' 3, f runs 1 to 4, so the array needs index 4 and the grids need columns 0 to 3.
        For f As Integer = 1 To AppState.LastColumnIndex + 1
            AppState.FirstAlignments(f) = AppState.FirstAlignment
        Next
        Call RefreshGridAlignment()

    End Sub
    Private Sub OnSecondLeftAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondLeftRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If SecondLeftRadio.Checked Then
                AppState.SecondAlignmentSetting = "左寄せ" : AppState.SecondAlignment = "左寄"
                If AppState.LoadStatus = "読込み済み" Then Call ApplySecondGroupAlignment()
            End If
        End If

    End Sub
    Private Sub OnSecondCenterAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondCenterRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If SecondCenterRadio.Checked Then
                AppState.SecondAlignmentSetting = "中央寄" : AppState.SecondAlignment = "中央"
                If AppState.LoadStatus = "読込み済み" Then Call ApplySecondGroupAlignment()
            End If
        End If

    End Sub
    Private Sub OnSecondRightAlignChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondRightRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then
            If SecondRightRadio.Checked Then
                AppState.SecondAlignmentSetting = "右寄せ" : AppState.SecondAlignment = "右寄"
                If AppState.LoadStatus = "読込み済み" Then Call ApplySecondGroupAlignment()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same as ApplyFirstGroupAlignment but for the second group's array. Both end in the same full
    ''' redraw, so changing one group also reapplies the other.
    ''' </summary>
    Private Sub ApplySecondGroupAlignment()

        For f As Integer = 1 To AppState.LastColumnIndex + 1
            AppState.SecondAlignments(f) = AppState.SecondAlignment
        Next
        Call RefreshGridAlignment()

    End Sub
    ''' <summary>
    ''' Rebuilds all alignment styling from AppState.FirstAlignments and AppState.SecondAlignments.
    ''' As a side effect it leaves AppState.FirstAlignment and AppState.SecondAlignment holding the
    ''' last column's codes.
    ''' </summary>
    Private Sub RefreshGridAlignment()

        Dim alignment As DataGridViewContentAlignment, rowAlignment As DataGridViewContentAlignment
        Dim columnIndex As Integer, rowIndex As Integer

        'ﾃﾞｰﾀｸﾘｱ時
        If AppState.LoadStatus = "未読込み" Then
            'ﾃﾞｰﾀ読込時
        ElseIf AppState.LoadStatus = "読込み済み" Then

            For f As Integer = 1 To AppState.LastColumnIndex + 1
                columnIndex = f - 1 : AppState.FirstAlignment = AppState.FirstAlignments(f)
                ' A code matching no Case leaves alignment at its value from the previous column,
                ' or at the enum's default on the first pass.
                Select Case AppState.FirstAlignment
                    Case "左寄" : alignment = DataGridViewContentAlignment.MiddleLeft
                    Case "中央" : alignment = DataGridViewContentAlignment.MiddleCenter
                    Case "右寄" : alignment = DataGridViewContentAlignment.MiddleRight
                End Select
                AlignmentGrid.Columns(columnIndex).DefaultCellStyle.Alignment = alignment
                ' Row 0 of AlignmentGrid shows the first group's code and row 1 shows the second's,
                ' so the grid needs at least two rows.
                AlignmentGrid.Item(columnIndex, 0).Value = AppState.FirstAlignment
            Next
            For f As Integer = 1 To AppState.LastColumnIndex + 1
                columnIndex = f - 1 : AppState.SecondAlignment = AppState.SecondAlignments(f)
                Select Case AppState.SecondAlignment
                    Case "左寄" : alignment = DataGridViewContentAlignment.MiddleLeft
                    Case "中央" : alignment = DataGridViewContentAlignment.MiddleCenter
                    Case "右寄" : alignment = DataGridViewContentAlignment.MiddleRight
                End Select
                ' A cell Style set here takes precedence over the column DefaultCellStyle set in
                ' the first loop, so row 1 shows the second group while other rows keep the first.
                AlignmentGrid.Rows(1).Cells(f - 1).Style.Alignment = alignment
                AlignmentGrid.Item(columnIndex, 1).Value = AppState.SecondAlignment
            Next
            ' The column defaults must be set before the header-row overrides below. Otherwise the
            ' per-cell styles would still win, but rows past the header count would miss their
            ' default.
            For f As Integer = 1 To AppState.LastColumnIndex + 1
                columnIndex = f - 1 : AppState.SecondAlignment = AppState.SecondAlignments(f)
                Select Case AppState.SecondAlignment
                    Case "左寄" : alignment = DataGridViewContentAlignment.MiddleLeft
                    Case "中央" : alignment = DataGridViewContentAlignment.MiddleCenter
                    Case "右寄" : alignment = DataGridViewContentAlignment.MiddleRight
                End Select
                ' In TableGrid the column default is the second alignment. The loop below
                ' overrides rows 0 to HeaderRowCount - 1 with the first alignment, so only rows past
                ' that count keep the second.
                TableGrid.Columns(columnIndex).DefaultCellStyle.Alignment = alignment
            Next
            For f As Integer = 1 To AppState.LastColumnIndex + 1
                columnIndex = f - 1 : AppState.FirstAlignment = AppState.FirstAlignments(f)
                '文字列位置
                Select Case AppState.FirstAlignment
                    Case "左寄" : rowAlignment = DataGridViewContentAlignment.MiddleLeft
                    Case "中央" : rowAlignment = DataGridViewContentAlignment.MiddleCenter
                    Case "右寄" : rowAlignment = DataGridViewContentAlignment.MiddleRight
                End Select
                ' With no data rows nothing is overridden. Otherwise TableGrid must hold at least
                ' HeaderRowCount rows.
                Select Case AppState.HeaderRowCount
                    Case 0
                    Case Is >= 1
                        ' With HeaderRowCount = 2, rows 0 and 1 get the first alignment in each
                        ' column, and row 2 onward keeps the second-group column default.
                        For rowIndex = 0 To AppState.HeaderRowCount - 1
                            TableGrid.Rows(rowIndex).Cells(f - 1).Style.Alignment = rowAlignment
                        Next
                End Select
            Next
            ' After restyling, the view returns to the first tab.
            MainTabControl.SelectedIndex = 0

        End If

    End Sub
    ''' <summary>
    ''' Records the frame-line setting only. It does not redraw anything.
    ''' </summary>
    Private Sub OnRequiredChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameRequiredRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then AppState.FrameLineSetting = "必要"

    End Sub
    Private Sub OnNotRequiredChecked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrameNotRequiredRadio.CheckedChanged

        If AppState.StartupStatus = "起動完了" Then AppState.FrameLineSetting = "不要"

    End Sub
    ''' <summary>
    ''' With Option Strict Off, the Object from SelectedItem is converted implicitly to
    ''' HeaderRowCount's type. The new count takes effect only at the next RefreshGridAlignment
    ''' call.
    ''' </summary>
    Private Sub OnHeaderRowCountSelected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeaderRowCountComboBox.SelectedIndexChanged

        If AppState.StartupStatus = "起動完了" Then AppState.HeaderRowCount = HeaderRowCountComboBox.SelectedItem

    End Sub
    Private Sub OnOption1Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1Radio.CheckedChanged

        ' In a single-line If, both statements after Then are conditional, so LoadInputValues runs
        ' only for the button being checked. Each handler sets the number in its radio's name.
        If AppState.StartupStatus = "起動完了" And Option1Radio.Checked Then AppState.SelectedOption = 1 : Call LoadInputValues()

    End Sub
    Private Sub OnOption2Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2Radio.CheckedChanged

        ' As in OnOption1Checked, AppState.SelectedOption is set before LoadInputValues runs, so
        ' LoadInputValues sees the new number.
        If AppState.StartupStatus = "起動完了" And Option2Radio.Checked Then AppState.SelectedOption = 2 : Call LoadInputValues()

    End Sub
    Private Sub OnOption3Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3Radio.CheckedChanged

        If AppState.StartupStatus = "起動完了" And Option3Radio.Checked Then AppState.SelectedOption = 3 : Call LoadInputValues()

    End Sub
    Private Sub OnOption4Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option4Radio.CheckedChanged

        If AppState.StartupStatus = "起動完了" And Option4Radio.Checked Then AppState.SelectedOption = 4 : Call LoadInputValues()

    End Sub
    Private Sub OnOption5Checked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option5Radio.CheckedChanged

        ' The "And" evaluates both operands, not short-circuiting, but both are plain reads, so
        ' the result matches AndAlso.
        If AppState.StartupStatus = "起動完了" And Option5Radio.Checked Then AppState.SelectedOption = 5 : Call LoadInputValues()

    End Sub

End Class
End Namespace

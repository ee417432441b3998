Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Pictureboxタブコントロール作成関連 "

    '***********************************************************
    '*機能　: タブごとの工程及び色の変更を行う
    '***********************************************************

    ''' <summary>
    ''' タブの行に指定した工程をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboText()
        'エラー処理
        On Error GoTo ErrorHandler

        ' Cleared before any control is touched. It becomes True again only at the end of a full
        ' load, or when no Case matches.
        blnAfterCmbSetted = False

        'リセット
        Call ClearCombos()

        'タブ番号に応じた工程をロード
        Select Case intTabNumber
            ' Each tab owns five consecutive slots. Names, images and colours share one index; for
            ' example, tab 3 uses 5 to 9. Tabs 3 to 7 use (tab - 2) * 5 as the first slot for all
            ' four arrays, so tab 7 starts at 25.
            Case 1
                ' The list contents are set up before any Text is assigned to the rows.
                Call SetWeekNameToCmb()
                ' FromOle reads the value as 0x00BBGGRR, so 0 gives black. The label colour marks
                ' the rule group: black for weekly, blue for nth weekday, green for even/odd days
                ' and alternate weeks, dark red for monthly.
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                LabelRule.Text = "毎週○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(0)
                cmbText_1.Text = strCmbText(1)
                cmbText_2.Text = strCmbText(2)
                cmbText_3.Text = strCmbText(3)
                cmbText_4.Text = strCmbText(4)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(0)
                cmbImage_1.Text = strCmbImage(1)
                cmbImage_2.Text = strCmbImage(2)
                cmbImage_3.Text = strCmbImage(3)
                cmbImage_4.Text = strCmbImage(4)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(0)
                cmbWeekName_1.Text = strCmbWeekName(1)
                cmbWeekName_2.Text = strCmbWeekName(2)
                cmbWeekName_3.Text = strCmbWeekName(3)
                cmbWeekName_4.Text = strCmbWeekName(4)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(0)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(1)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(2)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(3)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(4)))
            ' Tab 2 shows the same rule text as tab 1 but keeps separate slots, 35 to 39.
            Case 2
                ' Every weekday tab rebuilds the list, because the previous tab may have been tab
                ' 12, which leaves day numbers in these same controls. Rebuilding happens while
                ' blnAfterCmbSetted is False, so any selection events it raises do not write back.
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(0)
                LabelRule.Text = "毎週○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(35)
                cmbText_1.Text = strCmbText(36)
                cmbText_2.Text = strCmbText(37)
                cmbText_3.Text = strCmbText(38)
                cmbText_4.Text = strCmbText(39)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(35)
                cmbImage_1.Text = strCmbImage(36)
                cmbImage_2.Text = strCmbImage(37)
                cmbImage_3.Text = strCmbImage(38)
                cmbImage_4.Text = strCmbImage(39)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(30)
                cmbWeekName_1.Text = strCmbWeekName(31)
                cmbWeekName_2.Text = strCmbWeekName(32)
                cmbWeekName_3.Text = strCmbWeekName(33)
                cmbWeekName_4.Text = strCmbWeekName(34)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(35)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(36)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(37)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(38)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(39)))
            Case 3
                Call SetWeekNameToCmb()
                ' &HFF0000 in OLE (BGR) order is pure blue (R=0, G=0, B=255). All five nth-weekday
                ' tabs use it.
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                LabelRule.Text = "第１○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(5)
                cmbText_1.Text = strCmbText(6)
                cmbText_2.Text = strCmbText(7)
                cmbText_3.Text = strCmbText(8)
                cmbText_4.Text = strCmbText(9)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(5)
                cmbImage_1.Text = strCmbImage(6)
                cmbImage_2.Text = strCmbImage(7)
                cmbImage_3.Text = strCmbImage(8)
                cmbImage_4.Text = strCmbImage(9)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(5)
                cmbWeekName_1.Text = strCmbWeekName(6)
                cmbWeekName_2.Text = strCmbWeekName(7)
                cmbWeekName_3.Text = strCmbWeekName(8)
                cmbWeekName_4.Text = strCmbWeekName(9)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(5)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(6)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(7)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(8)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(9)))
            Case 4
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                LabelRule.Text = "第２○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(10)
                cmbText_1.Text = strCmbText(11)
                cmbText_2.Text = strCmbText(12)
                cmbText_3.Text = strCmbText(13)
                cmbText_4.Text = strCmbText(14)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(10)
                cmbImage_1.Text = strCmbImage(11)
                cmbImage_2.Text = strCmbImage(12)
                cmbImage_3.Text = strCmbImage(13)
                cmbImage_4.Text = strCmbImage(14)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(10)
                cmbWeekName_1.Text = strCmbWeekName(11)
                cmbWeekName_2.Text = strCmbWeekName(12)
                cmbWeekName_3.Text = strCmbWeekName(13)
                cmbWeekName_4.Text = strCmbWeekName(14)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(10)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(11)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(12)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(13)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(14)))
            Case 5
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                LabelRule.Text = "第３○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(15)
                cmbText_1.Text = strCmbText(16)
                cmbText_2.Text = strCmbText(17)
                cmbText_3.Text = strCmbText(18)
                cmbText_4.Text = strCmbText(19)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(15)
                cmbImage_1.Text = strCmbImage(16)
                cmbImage_2.Text = strCmbImage(17)
                cmbImage_3.Text = strCmbImage(18)
                cmbImage_4.Text = strCmbImage(19)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(15)
                cmbWeekName_1.Text = strCmbWeekName(16)
                cmbWeekName_2.Text = strCmbWeekName(17)
                cmbWeekName_3.Text = strCmbWeekName(18)
                cmbWeekName_4.Text = strCmbWeekName(19)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(15)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(16)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(17)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(18)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(19)))
            Case 6
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                LabelRule.Text = "第４○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(20)
                cmbText_1.Text = strCmbText(21)
                cmbText_2.Text = strCmbText(22)
                cmbText_3.Text = strCmbText(23)
                cmbText_4.Text = strCmbText(24)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(20)
                cmbImage_1.Text = strCmbImage(21)
                cmbImage_2.Text = strCmbImage(22)
                cmbImage_3.Text = strCmbImage(23)
                cmbImage_4.Text = strCmbImage(24)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(20)
                cmbWeekName_1.Text = strCmbWeekName(21)
                cmbWeekName_2.Text = strCmbWeekName(22)
                cmbWeekName_3.Text = strCmbWeekName(23)
                cmbWeekName_4.Text = strCmbWeekName(24)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(20)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(21)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(22)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(23)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(24)))
            Case 7
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
                LabelRule.Text = "第５○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(25)
                cmbText_1.Text = strCmbText(26)
                cmbText_2.Text = strCmbText(27)
                cmbText_3.Text = strCmbText(28)
                cmbText_4.Text = strCmbText(29)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(25)
                cmbImage_1.Text = strCmbImage(26)
                cmbImage_2.Text = strCmbImage(27)
                cmbImage_3.Text = strCmbImage(28)
                cmbImage_4.Text = strCmbImage(29)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(25)
                cmbWeekName_1.Text = strCmbWeekName(26)
                cmbWeekName_2.Text = strCmbWeekName(27)
                cmbWeekName_3.Text = strCmbWeekName(28)
                cmbWeekName_4.Text = strCmbWeekName(29)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(25)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(26)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(27)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(28)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(29)))
            ' Tabs 8 to 11 follow the tab 2 pattern. Names, images and colours start at tab * 5,
            ' and weekdays start five lower. For tab 8 that is 40 and 35.
            Case 8
                Call SetWeekNameToCmb()
                ' &H8000 in OLE order is green 128 with no red or blue. The even/odd and
                ' alternate-week tabs share it.
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
                LabelRule.Text = "○曜日の偶数日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(40)
                cmbText_1.Text = strCmbText(41)
                cmbText_2.Text = strCmbText(42)
                cmbText_3.Text = strCmbText(43)
                cmbText_4.Text = strCmbText(44)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(40)
                cmbImage_1.Text = strCmbImage(41)
                cmbImage_2.Text = strCmbImage(42)
                cmbImage_3.Text = strCmbImage(43)
                cmbImage_4.Text = strCmbImage(44)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(35)
                cmbWeekName_1.Text = strCmbWeekName(36)
                cmbWeekName_2.Text = strCmbWeekName(37)
                cmbWeekName_3.Text = strCmbWeekName(38)
                cmbWeekName_4.Text = strCmbWeekName(39)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(40)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(41)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(42)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(43)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(44)))
            Case 9
                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
                LabelRule.Text = "○曜日の奇数日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(45)
                cmbText_1.Text = strCmbText(46)
                cmbText_2.Text = strCmbText(47)
                cmbText_3.Text = strCmbText(48)
                cmbText_4.Text = strCmbText(49)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(45)
                cmbImage_1.Text = strCmbImage(46)
                cmbImage_2.Text = strCmbImage(47)
                cmbImage_3.Text = strCmbImage(48)
                cmbImage_4.Text = strCmbImage(49)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(40)
                cmbWeekName_1.Text = strCmbWeekName(41)
                cmbWeekName_2.Text = strCmbWeekName(42)
                cmbWeekName_3.Text = strCmbWeekName(43)
                cmbWeekName_4.Text = strCmbWeekName(44)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(45)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(46)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(47)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(48)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(49)))
            Case 10
                ' IsDate is False for an empty or unparseable string. This is only a notice; the
                ' tab still loads its rows below. Tabs 10 and 11 check the same strEveryOther
                ' reference date.
                If IsDate(strEveryOther) = False Then
                    ' MsgBox is modal, so the rows below are loaded only after the user closes the
                    ' notice. blnAfterCmbSetted is still False at that point, so nothing is saved
                    ' meanwhile.
                    MsgBox("隔週の基準日が設定されていません.", MsgBoxStyle.Information, "隔週の設定")
                End If

                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
                LabelRule.Text = "隔週(表)の○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(50)
                cmbText_1.Text = strCmbText(51)
                cmbText_2.Text = strCmbText(52)
                cmbText_3.Text = strCmbText(53)
                cmbText_4.Text = strCmbText(54)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(50)
                cmbImage_1.Text = strCmbImage(51)
                cmbImage_2.Text = strCmbImage(52)
                cmbImage_3.Text = strCmbImage(53)
                cmbImage_4.Text = strCmbImage(54)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(45)
                cmbWeekName_1.Text = strCmbWeekName(46)
                cmbWeekName_2.Text = strCmbWeekName(47)
                cmbWeekName_3.Text = strCmbWeekName(48)
                cmbWeekName_4.Text = strCmbWeekName(49)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(50)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(51)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(52)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(53)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(54)))
            Case 11
                ' Same reference-date check as tab 10, because both halves of the alternate-week
                ' rule depend on one reference date.
                If IsDate(strEveryOther) = False Then
                    MsgBox("隔週の基準日が設定されていません.", MsgBoxStyle.Information, "隔週の設定")
                End If

                Call SetWeekNameToCmb()
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&H8000)
                LabelRule.Text = "隔週(裏)の○曜日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(55)
                cmbText_1.Text = strCmbText(56)
                cmbText_2.Text = strCmbText(57)
                cmbText_3.Text = strCmbText(58)
                cmbText_4.Text = strCmbText(59)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(55)
                cmbImage_1.Text = strCmbImage(56)
                cmbImage_2.Text = strCmbImage(57)
                cmbImage_3.Text = strCmbImage(58)
                cmbImage_4.Text = strCmbImage(59)
                '曜日をロード
                cmbWeekName_0.Text = strCmbWeekName(50)
                cmbWeekName_1.Text = strCmbWeekName(51)
                cmbWeekName_2.Text = strCmbWeekName(52)
                cmbWeekName_3.Text = strCmbWeekName(53)
                cmbWeekName_4.Text = strCmbWeekName(54)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(55)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(56)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(57)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(58)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(59)))
            Case 12
                ' The monthly tab fills the cmbWeekName controls with day entries instead of
                ' weekday names. Their values come from strCmbSpecial(0 to 4), not strCmbWeekName.
                Call SetDaysToCmb()
                ' &HC0 in OLE order is red 192 with no green or blue. It is used only by the
                ' monthly tab.
                LabelRule.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                LabelRule.Text = "毎月○日"
                '工程名称をロード
                cmbText_0.Text = strCmbText(30)
                cmbText_1.Text = strCmbText(31)
                cmbText_2.Text = strCmbText(32)
                cmbText_3.Text = strCmbText(33)
                cmbText_4.Text = strCmbText(34)
                '画像ファイルをロード
                cmbImage_0.Text = strCmbImage(30)
                cmbImage_1.Text = strCmbImage(31)
                cmbImage_2.Text = strCmbImage(32)
                cmbImage_3.Text = strCmbImage(33)
                cmbImage_4.Text = strCmbImage(34)
                '日付をロード
                cmbWeekName_0.Text = strCmbSpecial(0)
                cmbWeekName_1.Text = strCmbSpecial(1)
                cmbWeekName_2.Text = strCmbSpecial(2)
                cmbWeekName_3.Text = strCmbSpecial(3)
                cmbWeekName_4.Text = strCmbSpecial(4)
                '色を設定
                picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(30)))
                picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(31)))
                picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(32)))
                picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(33)))
                picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strPicColor(34)))
        End Select

        ' Also reached when intTabNumber is outside 1 to 12. In that case only ClearCombos has
        ' run, and the flag still turns True.
        blnAfterCmbSetted = True

        ' Without this the normal path would fall through into the handler and show an error box
        ' after every load.
        Exit Sub
        '[エラー処理]****************************************************
ErrorHandler:
        ' Any failing line ends the load here. Rows after it keep whatever ClearCombos left, and
        ' blnAfterCmbSetted stays False.
        If dlgSplash.Visible = True Then
            ' The splash is closed before the modal error box is shown, so an error during the
            ' start-up load does not leave it open over the box.
            dlgSplash.Close()
        End If
        ' Str puts a leading space before non-negative numbers, so the error number follows the
        ' label with an extra space.
        MsgBox("エラーが発生しました(SetComboText)" & vbCrLf & "エラー番号: " & _
            Str(Err.Number) & vbCrLf & "内容: " & Err.Description, _
            MsgBoxStyle.Critical + MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        'エラーをクリア
        Err.Clear()
    End Sub

    ''' <summary>
    ''' One handler serves both the twelve toolbar buttons and the twelve menu items. The tab number
    ''' is the sender's position in either list plus one. Because both lists use the same order,
    ''' button N and menu item N open the same tab.
    ''' </summary>
    Private Sub PanelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            ToolStripButton1.Click, ToolStripButton2.Click, ToolStripButton3.Click, ToolStripButton4.Click, _
            ToolStripButton5.Click, ToolStripButton6.Click, ToolStripButton7.Click, ToolStripButton8.Click, _
            ToolStripButton9.Click, ToolStripButton10.Click, ToolStripButton11.Click, ToolStripButton12.Click, _
            mnuEveryWeek1.Click, mnuEveryWeek2.Click, mnuDai1.Click, mnuDai2.Click, mnuDai3.Click, mnuDai4.Click, _
            mnuDai5.Click, mnuGusu.Click, mnuKisu.Click, mnuKakusyu_Omote.Click, mnuKakusyu_Ura.Click, mnuTokutei.Click
        ' Array.IndexOf gives -1 when the sender is not a toolbar button, so intNew becomes 0 and
        ' the menu list is tried next. For example, ToolStripButton3 is at index 2 and gives tab
        ' 3. mnuDai1 is not a button, so it gives 0 here, then index 2 in the menu list, also tab
        ' 3.
        Dim intNew As Integer = Array.IndexOf(PanelButtons(), sender) + 1
        If intNew = 0 Then intNew = Array.IndexOf(PanelMenus(), sender) + 1

        '表示中のパネルの内容を保存してから切り替える
        SetValues()
        ' The field is set before ChangePanel, because SetComboText picks its Case from
        ' intTabNumber, not from the argument. If the sender is in neither list, 0 is stored. Then
        ' no button or menu item is checked, and the rows are only cleared.
        intTabNumber = intNew
        ChangePanel(intNew)
    End Sub

    ''' <summary>
    ''' A new array is built on each call. Position plus one is the tab number, so this order must
    ''' match the Case numbers in SetComboText and the order in PanelMenus.
    ''' </summary>
    Private Function PanelButtons() As ToolStripButton()
        Return New ToolStripButton() {ToolStripButton1, ToolStripButton2, ToolStripButton3, ToolStripButton4, _
            ToolStripButton5, ToolStripButton6, ToolStripButton7, ToolStripButton8, ToolStripButton9, _
            ToolStripButton10, ToolStripButton11, ToolStripButton12}
    End Function

    ''' <summary>
    ''' Same order as PanelButtons: the two weekly items are tabs 1 and 2, mnuDai1 to mnuDai5 are
    ''' tabs 3 to 7, then tabs 8 to 11 follow, and mnuTokutei is tab 12, the monthly tab.
    ''' </summary>
    Private Function PanelMenus() As ToolStripMenuItem()
        Return New ToolStripMenuItem() {mnuEveryWeek1, mnuEveryWeek2, mnuDai1, mnuDai2, mnuDai3, mnuDai4, _
            mnuDai5, mnuGusu, mnuKisu, mnuKakusyu_Omote, mnuKakusyu_Ura, mnuTokutei}
    End Function

    ''' <summary>
    ''' パネルを表示する
    ''' </summary>
    Private Sub ChangePanel(ByVal intPanel As Integer)
        ' The highlight and menu check use the argument, while SetComboText reads intTabNumber.
        ' Callers must store the same number in that field first, as PanelButton_Click does.
        SetTabColor(intPanel)
        CheckPanelMenu(intPanel)
        SetComboText()
    End Sub

    ''' <summary>
    ''' 選択中のパネルのボタンを強調する
    ''' </summary>
    Private Sub SetTabColor(ByVal intPanel As Integer)
        ' Exactly one button ends up checked when intPanel is 1 to 12, and none for any other
        ' value. For example, intPanel 4 checks only buttons(3). Every other button is reset to
        ' the system control colour, so a stale highlight from the previous tab never remains.
        Dim buttons() As ToolStripButton = PanelButtons()
        For i As Integer = 0 To buttons.Length - 1
            buttons(i).Checked = (i + 1 = intPanel)
            If buttons(i).Checked Then
                buttons(i).BackColor = System.Drawing.Color.LightSkyBlue
            Else
                buttons(i).BackColor = System.Drawing.SystemColors.Control
            End If
        Next
    End Sub

    ''' <summary>
    ''' パネルの切り替えメニューにチェックを付ける
    ''' </summary>
    Private Sub CheckPanelMenu(ByVal intPanel As Integer)
        ' Same rule as SetTabColor: the item at position intPanel - 1 is checked, and all others
        ' are unchecked. Any number outside 1 to 12 leaves every item unchecked.
        Dim menus() As ToolStripMenuItem = PanelMenus()
        For i As Integer = 0 To menus.Length - 1
            menus(i).Checked = (i + 1 = intPanel)
        Next
    End Sub
#End Region

#Region " ラベルコントロール作成関連 "
#End Region

#Region " ComboBoxコントロール作成関連 "

    ''' <summary>
    ''' Rows 0 to 4 in order. Tab 12 reuses these same controls for day entries.
    ''' </summary>
    Private Function WeekCombos() As ComboBox()
        Return New ComboBox() {cmbWeekName_0, cmbWeekName_1, cmbWeekName_2, cmbWeekName_3, cmbWeekName_4}
    End Function

    ''' <summary>
    ''' The five name combos in row order. CheckExistStrCategory adds new names to each of them.
    ''' </summary>
    Private Function TextCombos() As ComboBox()
        Return New ComboBox() {cmbText_0, cmbText_1, cmbText_2, cmbText_3, cmbText_4}
    End Function

    ''' <summary>
    ''' 曜日のリストをセットする
    ''' </summary>
    Private Sub SetWeekNameToCmb()
        ' Items are cleared before the weekday list is added, so switching away from tab 12 does
        ' not leave its 32 day entries under the weekday names.
        For Each cmb As ComboBox In WeekCombos()
            cmb.Items.Clear()
            cmb.Items.AddRange(strWeekList)
        Next
    End Sub

    ''' <summary>
    ''' 日付(1～31)のリストをセットする
    ''' </summary>
    Private Sub SetDaysToCmb()
        ' Each combo gets 32 items: "(なし)" at index 0, then "1" to "31". An item's index therefore
        ' equals its day number; for example, item 5 is "5".
        For Each cmb As ComboBox In WeekCombos()
            cmb.Items.Clear()
            cmb.Items.Add("(なし)")
            For i As Integer = 1 To 31
                cmb.Items.Add(CStr(i))
            Next
        Next
    End Sub

    ''' <summary>
    ''' 行の選択を解除する
    ''' </summary>
    Private Sub ClearCombos()
        ' Covers all fifteen row combos, five each for weekday or day, name and image. Run from
        ' SetComboText while blnAfterCmbSetted is False, so selection events raised here do not
        ' reach SetValues.
        For Each cmb As ComboBox In WeekCombos().Concat(TextCombos()).Concat({cmbImage_0, cmbImage_1, cmbImage_2, cmbImage_3, cmbImage_4})
            cmb.SelectedIndex = -1
        Next
    End Sub

    ''' <summary>
    ''' The flag keeps the programmatic loading in SetComboText from saving half-filled rows or
    ''' marking the document changed. If a load failed, the flag stays False, so later edits on that
    ''' tab are not saved until another load completes.
    ''' </summary>
    Private Sub RowCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            cmbWeekName_0.SelectedIndexChanged, cmbWeekName_1.SelectedIndexChanged, cmbWeekName_2.SelectedIndexChanged, _
            cmbWeekName_3.SelectedIndexChanged, cmbWeekName_4.SelectedIndexChanged, _
            cmbText_0.SelectedIndexChanged, cmbText_1.SelectedIndexChanged, cmbText_2.SelectedIndexChanged, _
            cmbText_3.SelectedIndexChanged, cmbText_4.SelectedIndexChanged, _
            cmbImage_0.SelectedIndexChanged, cmbImage_1.SelectedIndexChanged, cmbImage_2.SelectedIndexChanged, _
            cmbImage_3.SelectedIndexChanged, cmbImage_4.SelectedIndexChanged
        ' Only user changes after a completed load get here. The whole visible panel is saved
        ' first, then the document is marked changed.
        If blnAfterCmbSetted Then
            SetValues()
            SetChanged()
        End If
    End Sub

    ''' <summary>
    ''' 開いたファイルの分別の種類が一覧に無ければ追加する
    ''' </summary>
    Private Sub CheckExistStrCategory()
        ' Scans all 60 name slots, covering twelve tabs of five rows. A non-empty name missing
        ' from strCategory goes into the first empty entry and is added to all five name combos.
        ' Once added, IndexOf finds it, so a name repeated in several slots is added only once.
        ' VB's "=" on strings treats Nothing as "", so Nothing entries count as free and Nothing
        ' names are skipped.
        For i As Integer = 0 To 59
            If strCmbText(i) <> "" And Array.IndexOf(strCategory, strCmbText(i)) < 0 Then
                Dim intFree As Integer = Array.FindIndex(strCategory, Function(c) c = "")
                ' When strCategory has no free entry, the scan stops completely. Names in later
                ' slots are then not added, even if they are new.
                If intFree < 0 Then Exit For
                strCategory(intFree) = strCmbText(i)
                For Each cmb As ComboBox In TextCombos()
                    cmb.Items.Add(strCmbText(i))
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' 開いたファイルのアイコンがimgフォルダに無ければ知らせて外す
    ''' </summary>
    Private Sub CheckExistImage()
        ' Names are joined directly to strTargetFolder, so that folder string must already end
        ' with a path separator for File.Exists to find files. Every slot whose file is missing is
        ' cleared to "", even when the same name was already reported.
        Dim strMissing As String = ""
        For i As Integer = 0 To 59
            If strCmbImage(i) <> "" AndAlso Not System.IO.File.Exists(strTargetFolder & strCmbImage(i)) Then
                ' The name plus a line break is searched for in the list so far. For example,
                ' "a.png" used in slots 3 and 7 is listed once, and both slots are cleared.
                If InStr(strMissing, strCmbImage(i) & vbCrLf) = 0 Then strMissing &= strCmbImage(i) & vbCrLf
                strCmbImage(i) = ""
            End If
        Next
        ' One box lists every missing name, instead of one box per slot. Nothing is shown when all
        ' icons exist.
        If strMissing <> "" Then
            MsgBox("次のアイコンが見つかりませんでした." & vbCrLf & strMissing & "アイコンの指定を解除します.", MsgBoxStyle.Exclamation, "ファイルを開く")
        End If
    End Sub

    ''' <summary>
    ''' 初回起動時に実行ファイルと同じフォルダのデータをデータフォルダへコピーする
    ''' </summary>
    Private Sub AppDataFilesCopy()
        ' Files come from the folder that holds the executable. Files already in the data folder
        ' are never overwritten, so copies the user has edited survive later runs.
        Dim strSource As String = My.Application.Info.DirectoryPath
        Dim strFile As String

        ' CreateDirectory also creates strAppDataPath itself if needed, and does nothing when the
        ' folder already exists.
        Try
            System.IO.Directory.CreateDirectory(strAppDataPath & "\img")
            ' FileAttribute.Normal makes Dir return files without special attributes, so hidden
            ' and system files are not copied. Calling Dir() with no argument continues the same
            ' search, and "" ends the loop.
            strFile = Dir(strSource & "\img\", FileAttribute.Normal)
            While strFile <> ""
                If Not System.IO.File.Exists(strAppDataPath & "\img\" & strFile) Then
                    System.IO.File.Copy(strSource & "\img\" & strFile, strAppDataPath & "\img\" & strFile)
                End If
                strFile = Dir()
            End While
            ' holiday.csv is copied only when the source has it and the data folder does not.
            ' "And" evaluates both File.Exists calls.
            If System.IO.File.Exists(strSource & "\holiday.csv") And Not System.IO.File.Exists(strAppDataPath & "\holiday.csv") Then
                System.IO.File.Copy(strSource & "\holiday.csv", strAppDataPath & "\holiday.csv")
            End If
        Catch ex As Exception
            If dlgSplash.Visible Then dlgSplash.Close()
            MsgBox("エラーが発生しました(AppDataFilesCopy)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    ''' <summary>
    ''' 作成したカレンダーを選択したブラウザで表示する
    ''' </summary>
    Private Sub ShowHtml()
        ' Only browser setting 1 opens the file with strBrowserPath here. Every other value goes
        ' to ShowOrgBrowser.
        If bytUsedBrowser <> 1 Then
            ShowOrgBrowser()
            Exit Sub
        End If
        ' Dir returns "" when the generated file does not exist, so nothing is launched before a
        ' calendar has been made.
        If Dir(tempFileName) = "" Then
            MsgBox("表示すべきデータがありません", MsgBoxStyle.Information, "ブラウザで表示")
            Exit Sub
        End If
        Try
            ' The path becomes a file URI. AbsoluteUri percent-escapes characters such as spaces,
            ' and the surrounding quotes pass it as one argument. A missing or invalid browser
            ' path ends up in the Catch with the path shown.
            Process.Start(strBrowserPath, """" & New Uri("file://" & tempFileName).AbsoluteUri & """")
        Catch ex As Exception
            MsgBox("ブラウザを起動できませんでした." & vbCrLf & strBrowserPath & vbCrLf & "内容: " & ex.Message, MsgBoxStyle.Critical, "ブラウザで表示")
        End Try
    End Sub

    Private Sub MenuItemGetHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemGetHoliday.Click
        Dim ret As Boolean
        ret = f_OpenUrl("http://download.example/index.html#gom", Me)
    End Sub

    ''' <summary>
    ''' 変更ありとし、ファイルを開いていれば上書き保存を可能にする
    ''' </summary>
    Private Sub SetChanged()
        ' The changed flag is set every time. Save is enabled only when a file is open. VB's "<>"
        ' against Nothing treats an empty string as Nothing too, so "" also leaves Save disabled.
        ' Nothing here disables Save again.
        blnChanged = True
        If strGcmFile <> Nothing Then
            Me.mnuSave.Enabled = True
        End If
    End Sub
#End Region

#Region " PictureBoxコントロール作成関連 "

    ''' <summary>
    ''' The clicked box's row index plus 10 tells the palette where to write. For example,
    ''' picColor_3 gives 13.
    ''' </summary>
    Private Sub picColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
            picColor_0.Click, picColor_1.Click, picColor_2.Click, picColor_3.Click, picColor_4.Click
        'dlgPaletteは10～14でpicColor_0～4に色を書き戻す
        intWhoCallPalette = 10 + Array.IndexOf(New PictureBox() {picColor_0, picColor_1, picColor_2, picColor_3, picColor_4}, sender)
        ' ShowDialog is modal, so SetValues reads the row colours only after the palette closes.
        ' SetChanged runs however the dialog was closed.
        dlgPalette.ShowDialog()
        SetValues()
        SetChanged()
    End Sub
#End Region

#Region " ComboBox コントロール作成関連 "

    ''' <summary>
    ''' The document is marked changed only when both conditions hold. "And" evaluates both, and a
    ''' year set before blnAfterComboYearSetted is True does not count as a change.
    ''' </summary>
    Private Sub ComboYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboYear.SelectedIndexChanged
        'カレンダーの年を選択した時のイベント
        If blnAfterComboYearSetted And bytSelectSetDate = 1 Then
            SetChanged()
        End If
    End Sub
#End Region

End Class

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
#End Region

#Region " ラベルコントロール作成関連 "
#End Region

#Region " ComboBoxコントロール作成関連 "

#End Region

#Region " PictureBoxコントロール作成関連 "
#End Region

#Region " ComboBox コントロール作成関連 "
#End Region

End Class

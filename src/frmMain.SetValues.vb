Imports System.Media

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the five rows of the tab currently shown into the shared setting arrays. Which array
    ''' slots receive them depends only on intTabNumber. The same five sets of controls serve every
    ''' tab, so intTabNumber must still name the tab whose entries are in the controls when this
    ''' runs. If it is switched to the next tab first, the old tab's entries are written into the
    ''' new tab's slots. Values other than 1 to 12 match no Case, and nothing is written.
    ''' </summary>
    Private Sub SetValues()
        ' Any exception ends the copy at the failing row and shows a message. Rows already copied
        ' stay written and nothing is restored. The Sub then returns normally, so the caller
        ' cannot tell that the tab was only partly applied.
        Try
            ' Slot map, row n = 0 to 4. Tab 1 writes slot n in all four arrays. Tabs 3 to 7 write
            ' slot (tab - 2) * 5 + n in all four; for example, tab 5 row 2 goes to 17. Tab 2
            ' writes weekday 30 + n and the other three at 35 + n. Tabs 8 to 11 write weekday (tab
            ' - 1) * 5 + n and the other three at tab * 5 + n; for example, tab 9 row 0 writes
            ' weekday 40 and label 45. Tab 12 writes strCmbSpecial(n) and the other three at 30 +
            ' n. Every slot belongs to exactly one tab, so changing an offset must keep the ranges
            ' from overlapping. strCmbWeekName is indexed up to 54, and strCmbText, strCmbImage
            ' and strPicColor up to 59. The same index in strCmbWeekName and strCmbText is the
            ' same row only on tabs 1 and 3 to 7.
            Select Case intTabNumber
                ' Tab 1 is the only tab whose slots start at 0: row n goes to index n in every
                ' array.
                Case 1
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        ' "(なし)" is the combo's "none" entry and is stored as an empty string. A
                        ' stored empty string therefore means either "none" or nothing typed. Only
                        ' the exact text matches; a padded or otherwise altered entry is stored as
                        ' typed.
                        strCmbWeekName(0) = ""
                    Else
                        ' Stored verbatim, without trimming, so any text typed into the combo is
                        ' kept as the rule.
                        strCmbWeekName(0) = cmbWeekName_0.Text
                    End If
                    ' The label decides further down whether the row keeps a colour, so this check
                    ' must run before the colour step.
                    If cmbText_0.Text = "(なし)" Then
                        ' Storing "" here instead of the combo text keeps the literal "(なし)" out
                        ' of strCmbText. The colour step further down then only has to compare
                        ' against "" to catch both a chosen "none" and a combo left empty.
                        strCmbText(0) = ""
                    Else
                        ' A combo whose Text is empty also takes this branch and stores "". VB
                        ' string comparison treats Nothing as equal to "", so even a Nothing label
                        ' fails the colour test below and clears strPicColor(0).
                        strCmbText(0) = cmbText_0.Text
                    End If
                    ' Only the image combo's text is stored; nothing is loaded or checked for
                    ' existence here.
                    If cmbImage_0.Text = "(なし)" Then
                        ' Clearing the image leaves this row's label and colour to their own
                        ' steps. A row can therefore end with a label and a colour but an empty
                        ' strCmbImage(0), and later readers must accept that combination.
                        strCmbImage(0) = ""
                    Else
                        ' The image is kept even when the label was cleared just above, because
                        ' the label and image branches never look at each other. Only the colour
                        ' step depends on another field of the row, and that field is the label.
                        strCmbImage(0) = cmbImage_0.Text
                    End If
                    ' A colour is kept only for rows that have a label. This test reads the slot
                    ' written just above. If the label step were moved below it, the test would
                    ' see the label from the previous apply.
                    If strCmbText(0) <> "" Then
                        ' ColorTranslator.ToOle packs red + green * 256 + blue * 65536. RGB(255,
                        ' 128, 0) gives 255 + 32768 + 0 = 33023, hex 0080FF. A picture box left at
                        ' a system colour such as Control yields an OLE system-colour code with
                        ' the high bit set, which is negative as an Integer, not an RGB value.
                        strPicColor(0) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        ' An empty label clears the colour even when the picture box is coloured
                        ' or the weekday and image are set. The rule is that strPicColor(i) is
                        ' non-empty only when strCmbText(i) is.
                        strPicColor(0) = ""
                    End If

                    ' Row 1 of tab 1: slot 1 in all four arrays.
                    If cmbWeekName_1.Text = "(なし)" Then
                        ' For rows 1 to 4 of this Case, the control suffix and the slot are the
                        ' same number, with no offset. cmbWeekName_1 feeds index 1 and
                        ' cmbWeekName_4 feeds index 4.
                        strCmbWeekName(1) = ""
                    Else
                        strCmbWeekName(1) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(1) = ""
                    Else
                        strCmbText(1) = cmbText_1.Text
                    End If
                    ' Each row's four writes run in the order weekday, label, image, colour. If
                    ' one of them throws, that row is left mixed: the fields before it hold the
                    ' new text, and the ones after it keep what the previous apply stored.
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(1) = ""
                    Else
                        strCmbImage(1) = cmbImage_1.Text
                    End If
                    ' Each row tests its own label slot; row 1 uses slot 1, not slot 0.
                    If strCmbText(1) <> "" Then
                        ' Pure red, RGB(255, 0, 0), packs to 255 (hex FF) because red sits in the
                        ' lowest byte. In the number handed to HexColor, blue is the highest byte
                        ' and red the lowest.
                        strPicColor(1) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        ' Only this slot changes; picColor_1.BackColor itself is not reset here.
                        ' If a label is entered later and the tab applied again, whatever colour
                        ' the box still shows at that moment is what gets stored.
                        strPicColor(1) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(2) = ""
                    Else
                        strCmbWeekName(2) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(2) = ""
                    Else
                        strCmbText(2) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(2) = ""
                    Else
                        strCmbImage(2) = cmbImage_2.Text
                    End If
                    If strCmbText(2) <> "" Then
                        ' White, RGB(255, 255, 255), packs to 255 + 65280 + 16711680 = 16777215,
                        ' hex FFFFFF. That is the largest value a plain RGB colour can give ToOle,
                        ' so any larger or negative number reaching HexColor is not a plain RGB
                        ' colour.
                        strPicColor(2) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(2) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(3) = ""
                    Else
                        strCmbWeekName(3) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(3) = ""
                    Else
                        strCmbText(3) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(3) = ""
                    Else
                        strCmbImage(3) = cmbImage_3.Text
                    End If
                    If strCmbText(3) <> "" Then
                        ' Black, RGB(0, 0, 0), packs to 0. It is still stored as a colour, because
                        ' the choice rests on the label being non-empty and not on the colour
                        ' value. A zero colour value does not mean the row has no colour.
                        strPicColor(3) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(3) = ""
                    End If

                    ' Row 4 is the last row this Case writes, so slot 4 closes tab 1's range in
                    ' all four arrays. Tab 3's slot 5 follows with no gap, and a sixth row here
                    ' would collide with it.
                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(4) = ""
                    Else
                        strCmbWeekName(4) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(4) = ""
                    Else
                        ' Text that only contains "(なし)" together with other characters is not
                        ' that entry. It is stored whole, and because the slot is then non-empty,
                        ' the row also keeps a colour from picColor_4.
                        strCmbText(4) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(4) = ""
                    Else
                        strCmbImage(4) = cmbImage_4.Text
                    End If
                    If strCmbText(4) <> "" Then
                        strPicColor(4) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(4) = ""
                    End If

                ' Tab 2 uses two different offsets. The weekday goes to 30 + n, and label, image
                ' and colour go to 35 + n. Slots 30 to 34 of the label, image and colour arrays
                ' belong to tab 12.
                Case 2
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        ' strCmbWeekName(30) is the first of this tab's weekday slots.
                        ' strCmbText(30) is a different array and is written only by tab 12.
                        strCmbWeekName(30) = ""
                    Else
                        ' The same cmbWeekName_0 feeds slot 0 on tab 1 and slot 30 here. Which one
                        ' it reaches depends only on intTabNumber at the moment of the call, not
                        ' on the control or its contents.
                        strCmbWeekName(30) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        ' The label for row 0 of this tab is slot 35, five above its weekday slot.
                        strCmbText(35) = ""
                    Else
                        ' The label index is 30 + 5 = 35. Writing it at 30, beside its weekday,
                        ' would overwrite the row 0 label of tab 12, which owns strCmbText(30).
                        strCmbText(35) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(35) = ""
                    Else
                        strCmbImage(35) = cmbImage_0.Text
                    End If
                    ' Tests slot 35, the label just stored, not the weekday index 30.
                    If strCmbText(35) <> "" Then
                        ' Green RGB(0, 128, 0) packs to 128 * 256 = 32768, hex 8000. picColor_0
                        ' supplies slot 35 on this tab, slot 0 on tab 1 and slot 30 on tab 12, all
                        ' from the same control.
                        strPicColor(35) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(35) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        ' Row 1 of tab 2: weekday 31, label, image and colour 36.
                        strCmbWeekName(31) = ""
                    Else
                        strCmbWeekName(31) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(36) = ""
                    Else
                        strCmbText(36) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(36) = ""
                    Else
                        strCmbImage(36) = cmbImage_1.Text
                    End If
                    If strCmbText(36) <> "" Then
                        strPicColor(36) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        ' Clearing slot 36 leaves strPicColor(31), tab 12's row 1 colour, as it
                        ' was. Each tab clears only its own range, so applying tab 2 never erases
                        ' another tab's colours, even at nearby indices.
                        strPicColor(36) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        ' Row 2 of tab 2: weekday 32, label, image and colour 37.
                        strCmbWeekName(32) = ""
                    Else
                        strCmbWeekName(32) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(37) = ""
                    Else
                        strCmbText(37) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(37) = ""
                    Else
                        strCmbImage(37) = cmbImage_2.Text
                    End If
                    If strCmbText(37) <> "" Then
                        ' Pure blue RGB(0, 0, 255) packs to 255 * 65536 = 16711680, hex FF0000. In
                        ' the value passed to HexColor, blue therefore comes first, the reverse of
                        ' the usual red-green-blue reading.
                        strPicColor(37) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(37) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        ' Row 3 of tab 2: weekday 33, label, image and colour 38.
                        strCmbWeekName(33) = ""
                    Else
                        strCmbWeekName(33) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(38) = ""
                    Else
                        strCmbText(38) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(38) = ""
                    Else
                        strCmbImage(38) = cmbImage_3.Text
                    End If
                    If strCmbText(38) <> "" Then
                        strPicColor(38) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(38) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        ' Row 4 of tab 2: weekday 34, the last of tab 2's weekday range; label,
                        ' image and colour 39.
                        strCmbWeekName(34) = ""
                    Else
                        strCmbWeekName(34) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(39) = ""
                    Else
                        strCmbText(39) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(39) = ""
                    Else
                        strCmbImage(39) = cmbImage_4.Text
                    End If
                    If strCmbText(39) <> "" Then
                        ' Slot 39 ends tab 2's label range. Across strCmbText, strCmbImage and
                        ' strPicColor, slots 30 to 44 are filled by tabs 12, 2 and 8 in that index
                        ' order, five slots each.
                        strPicColor(39) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(39) = ""
                    End If

                ' Tab 3 fills slots 5 to 9 in all four arrays, straight after tab 1. The offset is
                ' (3 - 2) * 5 = 5, so tab 2 does not sit between them in the index order.
                Case 3
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(5) = ""
                    Else
                        ' In strCmbWeekName, slots 0 to 29 are filled five at a time by tabs 1, 3,
                        ' 4, 5, 6 and 7 in that order. Tab 2 then takes 30 to 34, and tabs 8 to 11
                        ' take 35 to 54.
                        strCmbWeekName(5) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(5) = ""
                    Else
                        strCmbText(5) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(5) = ""
                    Else
                        strCmbImage(5) = cmbImage_0.Text
                    End If
                    ' Same label-before-colour rule as tab 1, on slot 5.
                    If strCmbText(5) <> "" Then
                        ' Mid grey RGB(128, 128, 128) packs to 128 + 32768 + 8388608 = 8421504,
                        ' hex 808080. Equal channels give the same hex pair three times, so grey
                        ' values do not show which byte order is used.
                        strPicColor(5) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(5) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(6) = ""
                    Else
                        ' Row 1 of tab 3 lands at (3 - 2) * 5 + 1 = 6, and the same slot is used
                        ' in all four arrays. strCmbWeekName(6) and strCmbText(6) therefore
                        ' describe one on-screen row.
                        strCmbWeekName(6) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(6) = ""
                    Else
                        strCmbText(6) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(6) = ""
                    Else
                        strCmbImage(6) = cmbImage_1.Text
                    End If
                    If strCmbText(6) <> "" Then
                        strPicColor(6) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(6) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(7) = ""
                    Else
                        strCmbWeekName(7) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(7) = ""
                    Else
                        ' The label combo of the third row, cmbText_2, goes to slot 7 here. The
                        ' control suffix stays 0 to 4 on every tab, and only the slot it is
                        ' written to moves with intTabNumber.
                        strCmbText(7) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(7) = ""
                    Else
                        strCmbImage(7) = cmbImage_2.Text
                    End If
                    If strCmbText(7) <> "" Then
                        strPicColor(7) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(7) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(8) = ""
                    Else
                        strCmbWeekName(8) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(8) = ""
                    Else
                        strCmbText(8) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(8) = ""
                    Else
                        strCmbImage(8) = cmbImage_3.Text
                    End If
                    If strCmbText(8) <> "" Then
                        strPicColor(8) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(8) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(9) = ""
                    Else
                        ' Row 4 of tab 3 is slot 9. A sixth row would reach 10, which tab 4 owns,
                        ' so the five-row width of each tab is what keeps the ranges from
                        ' overlapping.
                        strCmbWeekName(9) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(9) = ""
                    Else
                        strCmbText(9) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(9) = ""
                    Else
                        strCmbImage(9) = cmbImage_4.Text
                    End If
                    If strCmbText(9) <> "" Then
                        strPicColor(9) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(9) = ""
                    End If

                ' Tab 4 fills slots 10 to 14 in all four arrays: (4 - 2) * 5 = 10.
                Case 4
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(10) = ""
                    Else
                        ' Tab 4 row 0 lands at (4 - 2) * 5 + 0 = 10. As on tabs 1 and 3, the
                        ' weekday at 10 and the label at 10 are the same row.
                        strCmbWeekName(10) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(10) = ""
                    Else
                        strCmbText(10) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(10) = ""
                    Else
                        strCmbImage(10) = cmbImage_0.Text
                    End If
                    If strCmbText(10) <> "" Then
                        ' Yellow RGB(255, 255, 0) packs to 255 + 65280 = 65535, hex FFFF, or
                        ' 00FFFF when written with six digits. With no blue, the top byte is zero,
                        ' so the number is small despite two full channels.
                        strPicColor(10) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(10) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(11) = ""
                    Else
                        strCmbWeekName(11) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(11) = ""
                    Else
                        strCmbText(11) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(11) = ""
                    Else
                        strCmbImage(11) = cmbImage_1.Text
                    End If
                    If strCmbText(11) <> "" Then
                        strPicColor(11) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(11) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(12) = ""
                    Else
                        strCmbWeekName(12) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(12) = ""
                    Else
                        ' Row 2 of tab 4 lands at (4 - 2) * 5 + 2 = 12 in all four arrays.
                        ' cmbText_2 feeds slot 2 on tab 1 and slot 12 here.
                        strCmbText(12) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(12) = ""
                    Else
                        strCmbImage(12) = cmbImage_2.Text
                    End If
                    If strCmbText(12) <> "" Then
                        strPicColor(12) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(12) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(13) = ""
                    Else
                        strCmbWeekName(13) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(13) = ""
                    Else
                        strCmbText(13) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(13) = ""
                    Else
                        strCmbImage(13) = cmbImage_3.Text
                    End If
                    If strCmbText(13) <> "" Then
                        strPicColor(13) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(13) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(14) = ""
                    Else
                        strCmbWeekName(14) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(14) = ""
                    Else
                        strCmbText(14) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(14) = ""
                    Else
                        strCmbImage(14) = cmbImage_4.Text
                    End If
                    If strCmbText(14) <> "" Then
                        ' Slot 14 ends tab 4's range and tab 5 begins at 15. A colour written here
                        ' survives applying any other tab, because no other Case writes index 14
                        ' of strPicColor.
                        strPicColor(14) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(14) = ""
                    End If

                ' Tab 5 fills slots 15 to 19 in all four arrays: (5 - 2) * 5 = 15.
                Case 5
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(15) = ""
                    Else
                        ' Tab 5 row 0 lands at (5 - 2) * 5 = 15. If intTabNumber were 5 while tab
                        ' 4's entries sat in the controls, they would overwrite slots 15 to 19,
                        ' and tab 4's slots 10 to 14 would keep their old values.
                        strCmbWeekName(15) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(15) = ""
                    Else
                        strCmbText(15) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(15) = ""
                    Else
                        strCmbImage(15) = cmbImage_0.Text
                    End If
                    If strCmbText(15) <> "" Then
                        ' Cyan RGB(0, 255, 255) packs to 65280 + 16711680 = 16776960, hex FFFF00.
                        ' The green and blue bytes are full and the lowest byte, red, is zero.
                        strPicColor(15) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(15) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(16) = ""
                    Else
                        strCmbWeekName(16) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(16) = ""
                    Else
                        strCmbText(16) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(16) = ""
                    Else
                        strCmbImage(16) = cmbImage_1.Text
                    End If
                    If strCmbText(16) <> "" Then
                        strPicColor(16) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(16) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(17) = ""
                    Else
                        strCmbWeekName(17) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(17) = ""
                    Else
                        strCmbText(17) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(17) = ""
                    Else
                        strCmbImage(17) = cmbImage_2.Text
                    End If
                    If strCmbText(17) <> "" Then
                        strPicColor(17) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(17) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(18) = ""
                    Else
                        strCmbWeekName(18) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(18) = ""
                    Else
                        strCmbText(18) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(18) = ""
                    Else
                        strCmbImage(18) = cmbImage_3.Text
                    End If
                    If strCmbText(18) <> "" Then
                        strPicColor(18) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(18) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(19) = ""
                    Else
                        ' Row 4 of tab 5 lands at (5 - 2) * 5 + 4 = 19, the last of this tab's
                        ' five slots before tab 6 starts at 20.
                        strCmbWeekName(19) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(19) = ""
                    Else
                        strCmbText(19) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(19) = ""
                    Else
                        strCmbImage(19) = cmbImage_4.Text
                    End If
                    If strCmbText(19) <> "" Then
                        strPicColor(19) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(19) = ""
                    End If

                ' Tab 6 fills slots 20 to 24 in all four arrays: (6 - 2) * 5 = 20.
                Case 6
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(20) = ""
                    Else
                        ' Tab 6 fills slots 20 to 24. The weekday and label of each row share the
                        ' index, so strCmbWeekName(20) and strCmbText(20) belong to the same row
                        ' of this tab.
                        strCmbWeekName(20) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(20) = ""
                    Else
                        strCmbText(20) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(20) = ""
                    Else
                        strCmbImage(20) = cmbImage_0.Text
                    End If
                    If strCmbText(20) <> "" Then
                        ' Magenta RGB(255, 0, 255) packs to 255 + 16711680 = 16711935, hex FF00FF.
                        ' Because the value is symmetric, it reads the same in either byte order,
                        ' unlike red or blue alone.
                        strPicColor(20) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(20) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(21) = ""
                    Else
                        strCmbWeekName(21) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(21) = ""
                    Else
                        strCmbText(21) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(21) = ""
                    Else
                        strCmbImage(21) = cmbImage_1.Text
                    End If
                    If strCmbText(21) <> "" Then
                        strPicColor(21) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(21) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(22) = ""
                    Else
                        strCmbWeekName(22) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(22) = ""
                    Else
                        strCmbText(22) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(22) = ""
                    Else
                        strCmbImage(22) = cmbImage_2.Text
                    End If
                    If strCmbText(22) <> "" Then
                        strPicColor(22) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(22) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(23) = ""
                    Else
                        ' Row 3 of tab 6 lands at (6 - 2) * 5 + 3 = 23 in all four arrays.
                        strCmbWeekName(23) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(23) = ""
                    Else
                        strCmbText(23) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(23) = ""
                    Else
                        strCmbImage(23) = cmbImage_3.Text
                    End If
                    If strCmbText(23) <> "" Then
                        strPicColor(23) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(23) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(24) = ""
                    Else
                        strCmbWeekName(24) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(24) = ""
                    Else
                        strCmbText(24) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(24) = ""
                    Else
                        strCmbImage(24) = cmbImage_4.Text
                    End If
                    If strCmbText(24) <> "" Then
                        strPicColor(24) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(24) = ""
                    End If

                ' Tab 7 fills slots 25 to 29 in all four arrays. It is the last tab whose weekday
                ' and label share an index; from tab 8 on, the label index is the weekday index
                ' plus five.
                Case 7
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(25) = ""
                    Else
                        ' Tab 7 row 0 lands at (7 - 2) * 5 = 25. The same formula applied to tab 8
                        ' would give 30, which is tab 2's weekday slot, so tabs 8 to 11 use
                        ' different offsets.
                        strCmbWeekName(25) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(25) = ""
                    Else
                        strCmbText(25) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(25) = ""
                    Else
                        strCmbImage(25) = cmbImage_0.Text
                    End If
                    If strCmbText(25) <> "" Then
                        ' A dark red such as RGB(128, 0, 0) packs to 128, hex 80. Any colour with
                        ' green and blue both at zero yields a value below 256.
                        strPicColor(25) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(25) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(26) = ""
                    Else
                        strCmbWeekName(26) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(26) = ""
                    Else
                        strCmbText(26) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(26) = ""
                    Else
                        strCmbImage(26) = cmbImage_1.Text
                    End If
                    If strCmbText(26) <> "" Then
                        strPicColor(26) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(26) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(27) = ""
                    Else
                        strCmbWeekName(27) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(27) = ""
                    Else
                        strCmbText(27) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(27) = ""
                    Else
                        strCmbImage(27) = cmbImage_2.Text
                    End If
                    If strCmbText(27) <> "" Then
                        strPicColor(27) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(27) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(28) = ""
                    Else
                        strCmbWeekName(28) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(28) = ""
                    Else
                        strCmbText(28) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(28) = ""
                    Else
                        strCmbImage(28) = cmbImage_3.Text
                    End If
                    If strCmbText(28) <> "" Then
                        strPicColor(28) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(28) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(29) = ""
                    Else
                        ' Slot 29 is the last index where one row's weekday and label share a
                        ' number. From strCmbText(30) on, the label slots belong to tab 12 and
                        ' then to tabs 2 and 8 to 11.
                        strCmbWeekName(29) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(29) = ""
                    Else
                        strCmbText(29) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(29) = ""
                    Else
                        strCmbImage(29) = cmbImage_4.Text
                    End If
                    If strCmbText(29) <> "" Then
                        ' An orange such as RGB(255, 165, 0) packs to 255 + 165 * 256 = 255 +
                        ' 42240 = 42495, hex A5FF.
                        strPicColor(29) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(29) = ""
                    End If

                ' Tab 8 writes weekday 35 to 39, continuing after tab 2's 30 to 34, and label,
                ' image and colour 40 to 44.
                Case 8
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        ' strCmbWeekName(35) is this tab's row 0. In the label, image and colour
                        ' arrays, slot 35 is tab 2's row 0, so the two indices refer to different
                        ' rows.
                        strCmbWeekName(35) = ""
                    Else
                        ' The weekday for tab 8 row n is (8 - 1) * 5 + n, so row 0 gives 35,
                        ' directly after tab 2's last weekday at 34.
                        strCmbWeekName(35) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(40) = ""
                    Else
                        ' The label for tab 8 row n is 8 * 5 + n, so row 0 gives 40. Tab 2's
                        ' labels end at 39, so the two label ranges adjoin with no gap.
                        strCmbText(40) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(40) = ""
                    Else
                        strCmbImage(40) = cmbImage_0.Text
                    End If
                    ' Tests the label slot 40 stored just above, not weekday slot 35.
                    If strCmbText(40) <> "" Then
                        strPicColor(40) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(40) = ""
                    End If

                    ' Row 1 of tab 8: weekday 36, label, image and colour 41.
                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(36) = ""
                    Else
                        strCmbWeekName(36) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(41) = ""
                    Else
                        strCmbText(41) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(41) = ""
                    Else
                        strCmbImage(41) = cmbImage_1.Text
                    End If
                    If strCmbText(41) <> "" Then
                        strPicColor(41) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(41) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(37) = ""
                    Else
                        ' Row 2 of tab 8: weekday (8 - 1) * 5 + 2 = 37 and label 8 * 5 + 2 = 42.
                        ' The five-slot difference holds for every row of this tab.
                        strCmbWeekName(37) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(42) = ""
                    Else
                        strCmbText(42) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(42) = ""
                    Else
                        strCmbImage(42) = cmbImage_2.Text
                    End If
                    If strCmbText(42) <> "" Then
                        strPicColor(42) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(42) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(38) = ""
                    Else
                        strCmbWeekName(38) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(43) = ""
                    Else
                        strCmbText(43) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(43) = ""
                    Else
                        strCmbImage(43) = cmbImage_3.Text
                    End If
                    If strCmbText(43) <> "" Then
                        ' A dark blue such as RGB(0, 0, 128) packs to 128 * 65536 = 8388608, hex
                        ' 800000, with blue alone in the top byte.
                        strPicColor(43) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(43) = ""
                    End If

                    ' Row 4 of tab 8: weekday 39, label, image and colour 44.
                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(39) = ""
                    Else
                        strCmbWeekName(39) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(44) = ""
                    Else
                        ' Label 44 ends tab 8's label range. Labels 40 to 59 are filled by tabs 8,
                        ' 9, 10 and 11 in that order, five slots each.
                        strCmbText(44) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(44) = ""
                    Else
                        strCmbImage(44) = cmbImage_4.Text
                    End If
                    If strCmbText(44) <> "" Then
                        strPicColor(44) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(44) = ""
                    End If

                ' Tab 9 writes weekday 40 to 44, and label, image and colour 45 to 49: weekday (9
                ' - 1) * 5 = 40, label 9 * 5 = 45.
                Case 9
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        ' Weekday slot 40 here; in the label, image and colour arrays, slot 40 is
                        ' tab 8's row 0.
                        strCmbWeekName(40) = ""
                    Else
                        strCmbWeekName(40) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(45) = ""
                    Else
                        strCmbText(45) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(45) = ""
                    Else
                        strCmbImage(45) = cmbImage_0.Text
                    End If
                    If strCmbText(45) <> "" Then
                        ' RGB(0, 64, 128) packs to 64 * 256 + 128 * 65536 = 16384 + 8388608 =
                        ' 8404992, hex 804000. Blue 80 comes first, green 40 next, and red 00
                        ' last.
                        strPicColor(45) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(45) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(41) = ""
                    Else
                        strCmbWeekName(41) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(46) = ""
                    Else
                        ' Row 1 of tab 9: label 9 * 5 + 1 = 46 and weekday (9 - 1) * 5 + 1 = 41.
                        ' strCmbText(41) at the weekday's index is tab 8's row 1 label, not this
                        ' row's.
                        strCmbText(46) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(46) = ""
                    Else
                        strCmbImage(46) = cmbImage_1.Text
                    End If
                    If strCmbText(46) <> "" Then
                        strPicColor(46) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(46) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(42) = ""
                    Else
                        strCmbWeekName(42) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(47) = ""
                    Else
                        strCmbText(47) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(47) = ""
                    Else
                        strCmbImage(47) = cmbImage_2.Text
                    End If
                    If strCmbText(47) <> "" Then
                        strPicColor(47) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(47) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(43) = ""
                    Else
                        ' Row 3 of tab 9: weekday (9 - 1) * 5 + 3 = 43 and label 9 * 5 + 3 = 48.
                        strCmbWeekName(43) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(48) = ""
                    Else
                        strCmbText(48) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(48) = ""
                    Else
                        strCmbImage(48) = cmbImage_3.Text
                    End If
                    If strCmbText(48) <> "" Then
                        strPicColor(48) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(48) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(44) = ""
                    Else
                        strCmbWeekName(44) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(49) = ""
                    Else
                        strCmbText(49) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(49) = ""
                    Else
                        strCmbImage(49) = cmbImage_4.Text
                    End If
                    ' Slot 49 is tab 9's last label and colour slot, paired with weekday 44
                    ' written just above. Tab 10 begins at label 50.
                    If strCmbText(49) <> "" Then
                        strPicColor(49) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(49) = ""
                    End If

                ' Tab 10 writes weekday 45 to 49, and label, image and colour 50 to 54.
                Case 10
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(45) = ""
                    Else
                        ' Tab 10 row 0: weekday (10 - 1) * 5 = 45 and label 10 * 5 = 50.
                        ' strCmbText(45), at the weekday's index, holds tab 9's row 0 label.
                        strCmbWeekName(45) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(50) = ""
                    Else
                        strCmbText(50) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(50) = ""
                    Else
                        strCmbImage(50) = cmbImage_0.Text
                    End If
                    If strCmbText(50) <> "" Then
                        ' RGB(200, 100, 50) packs to 200 + 25600 + 3276800 = 3302600, hex 3264C8.
                        ' Blue 32 comes first, then green 64, then red C8.
                        strPicColor(50) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(50) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(46) = ""
                    Else
                        strCmbWeekName(46) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(51) = ""
                    Else
                        strCmbText(51) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(51) = ""
                    Else
                        strCmbImage(51) = cmbImage_1.Text
                    End If
                    If strCmbText(51) <> "" Then
                        strPicColor(51) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(51) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(47) = ""
                    Else
                        strCmbWeekName(47) = cmbWeekName_2.Text
                    End If
                    ' Row 2 of tab 10 sends its label to 10 * 5 + 2 = 52, while its weekday went
                    ' to (10 - 1) * 5 + 2 = 47.
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(52) = ""
                    Else
                        strCmbText(52) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(52) = ""
                    Else
                        strCmbImage(52) = cmbImage_2.Text
                    End If
                    If strCmbText(52) <> "" Then
                        strPicColor(52) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(52) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(48) = ""
                    Else
                        ' Row 3 of tab 10: weekday 48 and label 53.
                        strCmbWeekName(48) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(53) = ""
                    Else
                        strCmbText(53) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(53) = ""
                    Else
                        strCmbImage(53) = cmbImage_3.Text
                    End If
                    If strCmbText(53) <> "" Then
                        strPicColor(53) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(53) = ""
                    End If

                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(49) = ""
                    Else
                        ' Weekday 49 is tab 10's last weekday slot. Its label goes to 54, which is
                        ' the same number as tab 11's last weekday slot but sits in a different
                        ' array.
                        strCmbWeekName(49) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(54) = ""
                    Else
                        strCmbText(54) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(54) = ""
                    Else
                        strCmbImage(54) = cmbImage_4.Text
                    End If
                    If strCmbText(54) <> "" Then
                        strPicColor(54) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(54) = ""
                    End If

                ' Tab 11 writes the highest slots: weekday 50 to 54, and label, image and colour
                ' 55 to 59. strCmbWeekName needs at least 55 entries and the other three at least
                ' 60. A smaller array fails at the first slot past its end and leaves the earlier
                ' rows of this tab written.
                Case 11
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        strCmbWeekName(50) = ""
                    Else
                        ' If strCmbText held only 55 elements, indexes 0 to 54, this weekday write
                        ' at 50 would succeed and the label write at 55 just below would throw.
                        ' Row 0 would then end with a new weekday but old label, image and colour.
                        strCmbWeekName(50) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(55) = ""
                    Else
                        strCmbText(55) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(55) = ""
                    Else
                        strCmbImage(55) = cmbImage_0.Text
                    End If
                    If strCmbText(55) <> "" Then
                        ' RGB(10, 20, 30) packs to 10 + 20 * 256 + 30 * 65536 = 10 + 5120 +
                        ' 1966080 = 1971210, hex 1E140A.
                        strPicColor(55) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(55) = ""
                    End If

                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbWeekName(51) = ""
                    Else
                        strCmbWeekName(51) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(56) = ""
                    Else
                        strCmbText(56) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(56) = ""
                    Else
                        strCmbImage(56) = cmbImage_1.Text
                    End If
                    If strCmbText(56) <> "" Then
                        strPicColor(56) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(56) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbWeekName(52) = ""
                    Else
                        ' Row 2 of tab 11: weekday (11 - 1) * 5 + 2 = 52 and label 11 * 5 + 2 =
                        ' 57.
                        strCmbWeekName(52) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(57) = ""
                    Else
                        strCmbText(57) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(57) = ""
                    Else
                        strCmbImage(57) = cmbImage_2.Text
                    End If
                    If strCmbText(57) <> "" Then
                        strPicColor(57) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(57) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbWeekName(53) = ""
                    Else
                        strCmbWeekName(53) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(58) = ""
                    Else
                        strCmbText(58) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(58) = ""
                    Else
                        strCmbImage(58) = cmbImage_3.Text
                    End If
                    If strCmbText(58) <> "" Then
                        strPicColor(58) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(58) = ""
                    End If

                    ' Row 4 of tab 11: weekday 54, the highest weekday index written anywhere;
                    ' label, image and colour 59.
                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbWeekName(54) = ""
                    Else
                        strCmbWeekName(54) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(59) = ""
                    Else
                        strCmbText(59) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(59) = ""
                    Else
                        strCmbImage(59) = cmbImage_4.Text
                    End If
                    If strCmbText(59) <> "" Then
                        ' Slot 59 is the highest index that any tab writes in strCmbText,
                        ' strCmbImage and strPicColor. A seventh offset block would need all three
                        ' arrays to grow.
                        strPicColor(59) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        strPicColor(59) = ""
                    End If

                ' Tab 12 sends its first column to strCmbSpecial(0 to 4) instead of
                ' strCmbWeekName, so no weekday slot is touched by this tab. Its label, image and
                ' colour go to 30 to 34, a range no other tab writes in those arrays.
                Case 12
                    'この画面での設定を適用する
                    If cmbWeekName_0.Text = "(なし)" Then
                        ' "(なし)" clears the strCmbSpecial slot in the same way it clears a weekday
                        ' slot on the other tabs.
                        strCmbSpecial(0) = ""
                    Else
                        ' strCmbSpecial needs at least five elements, indexes 0 to 4. It is
                        ' written only in this Case, and its index equals the row number with no
                        ' offset.
                        strCmbSpecial(0) = cmbWeekName_0.Text
                    End If
                    If cmbText_0.Text = "(なし)" Then
                        strCmbText(30) = ""
                    Else
                        ' Label slot 30 pairs with strCmbSpecial(0). strCmbWeekName(30) also
                        ' exists, but it is tab 2's row 0 weekday, so pairing these two arrays by
                        ' index mixes tabs.
                        strCmbText(30) = cmbText_0.Text
                    End If
                    If cmbImage_0.Text = "(なし)" Then
                        strCmbImage(30) = ""
                    Else
                        strCmbImage(30) = cmbImage_0.Text
                    End If
                    ' The colour still depends only on the label. An empty label clears slot 30
                    ' here whatever strCmbSpecial(0) holds.
                    If strCmbText(30) <> "" Then
                        ' Pure green RGB(0, 255, 0) packs to 255 * 256 = 65280, hex FF00, with
                        ' green in the middle byte.
                        strPicColor(30) = HexColor(ColorTranslator.ToOle(picColor_0.BackColor))
                    Else
                        strPicColor(30) = ""
                    End If

                    ' Row 1 of tab 12: strCmbSpecial(1), label, image and colour 31.
                    If cmbWeekName_1.Text = "(なし)" Then
                        strCmbSpecial(1) = ""
                    Else
                        strCmbSpecial(1) = cmbWeekName_1.Text
                    End If
                    If cmbText_1.Text = "(なし)" Then
                        strCmbText(31) = ""
                    Else
                        strCmbText(31) = cmbText_1.Text
                    End If
                    If cmbImage_1.Text = "(なし)" Then
                        strCmbImage(31) = ""
                    Else
                        strCmbImage(31) = cmbImage_1.Text
                    End If
                    If strCmbText(31) <> "" Then
                        strPicColor(31) = HexColor(ColorTranslator.ToOle(picColor_1.BackColor))
                    Else
                        strPicColor(31) = ""
                    End If

                    If cmbWeekName_2.Text = "(なし)" Then
                        strCmbSpecial(2) = ""
                    Else
                        ' Row 2 of tab 12: strCmbSpecial(2), with label, image and colour at 30 +
                        ' 2 = 32.
                        strCmbSpecial(2) = cmbWeekName_2.Text
                    End If
                    If cmbText_2.Text = "(なし)" Then
                        strCmbText(32) = ""
                    Else
                        strCmbText(32) = cmbText_2.Text
                    End If
                    If cmbImage_2.Text = "(なし)" Then
                        strCmbImage(32) = ""
                    Else
                        strCmbImage(32) = cmbImage_2.Text
                    End If
                    If strCmbText(32) <> "" Then
                        strPicColor(32) = HexColor(ColorTranslator.ToOle(picColor_2.BackColor))
                    Else
                        strPicColor(32) = ""
                    End If

                    If cmbWeekName_3.Text = "(なし)" Then
                        strCmbSpecial(3) = ""
                    Else
                        strCmbSpecial(3) = cmbWeekName_3.Text
                    End If
                    If cmbText_3.Text = "(なし)" Then
                        strCmbText(33) = ""
                    Else
                        strCmbText(33) = cmbText_3.Text
                    End If
                    If cmbImage_3.Text = "(なし)" Then
                        strCmbImage(33) = ""
                    Else
                        strCmbImage(33) = cmbImage_3.Text
                    End If
                    If strCmbText(33) <> "" Then
                        strPicColor(33) = HexColor(ColorTranslator.ToOle(picColor_3.BackColor))
                    Else
                        strPicColor(33) = ""
                    End If

                    ' Row 4 of tab 12: strCmbSpecial(4), label, image and colour 34.
                    If cmbWeekName_4.Text = "(なし)" Then
                        strCmbSpecial(4) = ""
                    Else
                        strCmbSpecial(4) = cmbWeekName_4.Text
                    End If
                    If cmbText_4.Text = "(なし)" Then
                        strCmbText(34) = ""
                    Else
                        ' Label 34 ends tab 12's range and tab 2's labels start at 35, so tab 12
                        ' fills the gap between tab 7's 29 and tab 2's 35.
                        strCmbText(34) = cmbText_4.Text
                    End If
                    If cmbImage_4.Text = "(なし)" Then
                        strCmbImage(34) = ""
                    Else
                        strCmbImage(34) = cmbImage_4.Text
                    End If
                    If strCmbText(34) <> "" Then
                        strPicColor(34) = HexColor(ColorTranslator.ToOle(picColor_4.BackColor))
                    Else
                        ' Clearing strPicColor(34) is the last write in the Select. Execution then
                        ' leaves the Try, and the Catch runs only if one of the writes above
                        ' threw.
                        strPicColor(34) = ""
                    End If

            End Select

        Catch ex As Exception
            ' Err is filled from the caught exception, so its number and description describe the
            ' failure. For example, an index outside an array reports 9. Str puts a leading space
            ' before a positive number, so the text reads " 9". MsgBoxSetForeground brings the box
            ' to the front even when the form is not active.
            MsgBox("エラーが発生しました(SetValues)" & vbNewLine & "エラー番号: " & Str(Err.Number) & vbNewLine & "内容: " & Err.Description, MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.Critical, "エラー情報")
        End Try
    End Sub

End Class

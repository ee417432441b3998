''' <summary>
''' Calendar files (.gcm): ファイル→新規作成, 開く, 上書き保存, 名前を付けて保存, the save-changes
''' question on new and open, a file that names an unknown category or a missing icon, and
''' 設定→ゴミカレンダーファイル保存オプション (keep the year and month in the file).
''' </summary>
Public Class FileTests

    ''' <summary>
    ''' The main form, fetched in each SetUp; the Files helpers reach the same form through
    ''' App.Main().
    ''' </summary>
    Private main As frmMain
    ''' <summary>
    ''' A new folder per test, so the .gcm files that tests save never meet files from another test
    ''' or run.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub StartWithANewCalendar()
        main = App.Main()
        ' Every test starts from 新規作成, with all rows empty and the first panel in front, as
        ' NewShowsTheFirstPanel checks.
        App.NewCalendar()
        folder = Files.NewFolder()
    End Sub

    <TearDown>
    Public Sub LeaveTheFileOptionOff()
        ' The file option is a shared global. Putting it back to 0 keeps it off for the next test,
        ' and TheFileOptionKeepsTheYearAndMonthInTheFile relies on that when it expects the dialog
        ' to open unchecked.
        bytSelectSetDate = 0
    End Sub

    <Test>
    Public Sub SaveAsWritesEachPanelsRowsAndOpenReadsThemBack()
        ' Rows are filled on three panels so the file must keep each panel's slots apart. Row 0 is
        ' slot 0 on 毎週(1) and slot 5 on the panel behind ToolStripButton3. On 特定日 it is Category
        ' slot 30, with its day under Special 0.
        Files.SetRow(0, "月", "燃やせるごみ")
        ' The asserts below expect this swatch to reach the file as #FF0000 and to come back as a
        ' red picture box.
        Files.PickColor(0, 15)
        Files.SetRow(1, "木", "空きかん")
        ' Switching panels reuses the same row boxes, so the next SetRow lands in the new panel's
        ' slots while the earlier rows keep their values.
        main.ToolStripButton3.PerformClick()
        Files.SetRow(0, "水", "古紙・古着類")
        main.ToolStripButton12.PerformClick()
        Files.SetRow(0, "15", "粗大ごみ")
        ' The name is not ASCII, so the title and the saved path must carry it intact.
        Dim path As String = IO.Path.Combine(folder, "うちのごみ.gcm")

        Dim seen As List(Of String) = Files.SaveAs(path)

        Assert.AreEqual(1, seen.Count, "only the save dialog")
        ' The title carries only the file name, not the folder.
        Assert.AreEqual("分別ゴミの日カレンダー作成 EX [うちのごみ.gcm]", main.Text)
        ' Right after a save there is nothing left to save, so 上書き保存 is greyed out.
        Assert.IsFalse(main.mnuSave.Enabled)
        Assert.AreEqual("月", GetIniFile(path, "WeekName", "0"))
        Assert.AreEqual("燃やせるごみ", GetIniFile(path, "Category", "0"))
        Assert.AreEqual("#FF0000", GetIniFile(path, "FColor", "0"))
        Assert.AreEqual("木", GetIniFile(path, "WeekName", "1"))
        Assert.AreEqual("空きかん", GetIniFile(path, "Category", "1"))
        Assert.AreEqual("水", GetIniFile(path, "WeekName", "5"), "第１ keeps slots 5 to 9")
        Assert.AreEqual("古紙・古着類", GetIniFile(path, "Category", "5"))
        Assert.AreEqual("15", GetIniFile(path, "Special", "0"), "特定日 keeps its days apart")
        Assert.AreEqual("粗大ごみ", GetIniFile(path, "Category", "30"))
        Assert.AreEqual("", GetIniFile(path, "Date", "Year"), "the year and month are kept only with the file option")
        ' NewCalendar returns the dialogs it met, so an empty list means no save question. The
        ' call also clears everything, so the Open below has to restore it all from the file.
        Assert.IsEmpty(App.NewCalendar(), "a saved calendar is not asked about")

        Assert.AreEqual("", strCmbText(0), "新規作成 clears the rows")
        Assert.AreEqual("分別ゴミの日カレンダー作成 EX [新規]", main.Text)
        ' The calendar is unchanged here, so the single file-name reply goes to the open dialog.
        seen = Files.Open(path)

        Assert.AreEqual(1, seen.Count, "only the open dialog")
        ' strGcmFile is the path that a later 上書き保存 writes to.
        Assert.AreEqual(path, main.strGcmFile)
        Assert.AreEqual("分別ゴミの日カレンダー作成 EX [うちのごみ.gcm]", main.Text)
        Assert.IsTrue(main.ToolStripButton1.Checked, "opening shows 毎週(1)")
        Assert.IsTrue(main.mnuEveryWeek1.Checked)
        Assert.AreEqual("月", main.cmbWeekName_0.Text)
        Assert.AreEqual("燃やせるごみ", main.cmbText_0.Text)
        Assert.AreEqual(Drawing.Color.Red.ToArgb(), main.picColor_0.BackColor.ToArgb())
        Assert.AreEqual("木", main.cmbWeekName_1.Text)
        Assert.AreEqual("空きかん", main.cmbText_1.Text)
        ' Row 2 was never set on 毎週(1), so it must load as an empty box.
        Assert.AreEqual("", main.cmbWeekName_2.Text, "an empty row")
        ' The other panels' rows show only after switching to them.
        main.ToolStripButton3.PerformClick()
        Assert.AreEqual("水", main.cmbWeekName_0.Text)
        Assert.AreEqual("古紙・古着類", main.cmbText_0.Text)
        main.ToolStripButton12.PerformClick()
        Assert.AreEqual("15", main.cmbWeekName_0.Text)
        Assert.AreEqual("粗大ごみ", main.cmbText_0.Text)
        Assert.IsEmpty(App.NewCalendar(), "opening a file is not an edit")
    End Sub

    <Test>
    Public Sub SaveWritesAChangedRowToTheOpenFile()
        ' Saving first gives the calendar a file name, so 上書き保存 has a path and needs no dialog.
        Files.SetRow(0, "月", "燃やせるごみ")
        Dim path As String = IO.Path.Combine(folder, "save.gcm")
        Files.SaveAs(path)
        Assert.IsFalse(main.mnuSave.Enabled)

        ' Row 2 is a different slot from the saved row 0, so the asserts below show that saving
        ' keeps the untouched slot too.
        Files.SetRow(2, "金", "ペットボトル")
        Assert.IsTrue(main.mnuSave.Enabled, "a changed row enables 上書き保存")
        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuSave.PerformClick())

        Assert.IsEmpty(seen, "上書き保存 asks nothing")
        Assert.AreEqual("金", GetIniFile(path, "WeekName", "2"))
        Assert.AreEqual("ペットボトル", GetIniFile(path, "Category", "2"))
        Assert.AreEqual("燃やせるごみ", GetIniFile(path, "Category", "0"))
        Assert.IsEmpty(App.NewCalendar(), "a saved calendar is not asked about")
    End Sub

    <Test>
    Public Sub NewAsksAboutChangesAndCancelKeepsThem()
        Files.SetRow(0, "月", "燃やせるごみ")

        Dim question As String = ""
        ' The handler reads the question before answering キャンセル, so the test can check both the
        ' wording and that nothing was cleared.
        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuNew.PerformClick(),
                                                   Sub(f)
                                                       question = Modal.MessageText(f)
                                                       f.DialogResult = DialogResult.Cancel
                                                   End Sub)

        Assert.AreEqual(1, seen.Count)
        StringAssert.Contains("変更を保存しますか", question)
        Assert.AreEqual("燃やせるごみ", strCmbText(0), "キャンセル keeps the rows")
        Assert.AreEqual("燃やせるごみ", main.cmbText_0.Text)
        ' A count of one means NewCalendar met the save question again, so the edit still counts
        ' as unsaved.
        Assert.AreEqual(1, App.NewCalendar().Count, "still changed")
    End Sub

    <Test>
    Public Sub NewAnsweredNoClearsWithoutSaving()
        Files.SetRow(0, "月", "燃やせるごみ")
        Dim path As String = IO.Path.Combine(folder, "no.gcm")
        ' The file is saved and then edited, so the file and the rows differ. The file after いいえ
        ' therefore shows whether anything was written.
        Files.SaveAs(path)
        Files.SetRow(0, "火", "空きびん")

        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuNew.PerformClick(), Modal.Reply(DialogResult.No))

        Assert.AreEqual(1, seen.Count)
        Assert.AreEqual("燃やせるごみ", GetIniFile(path, "Category", "0"), "いいえ writes nothing")
        Assert.AreEqual("", strCmbText(0))
        ' いいえ also forgets the file, so a later 上書き保存 has no path.
        Assert.AreEqual("", main.strGcmFile)
        Assert.AreEqual("分別ゴミの日カレンダー作成 EX [新規]", main.Text)
    End Sub

    <Test>
    Public Sub NewAnsweredYesAsksForANameForAnUnsavedCalendar()
        Files.SetRow(0, "月", "燃やせるごみ")
        Dim path As String = IO.Path.Combine(folder, "yes.gcm")

        ' With no file name yet, はい leads on to the save dialog, which the second reply fills with
        ' the path.
        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuNew.PerformClick(),
                                                   Modal.Reply(DialogResult.Yes), Modal.FileName(path))

        Assert.AreEqual(2, seen.Count, "the question, then the save dialog")
        Assert.AreEqual("月", GetIniFile(path, "WeekName", "0"))
        Assert.AreEqual("燃やせるごみ", GetIniFile(path, "Category", "0"))
        Assert.AreEqual("", strCmbText(0), "then the new calendar starts")
        Assert.AreEqual("", main.strGcmFile)
    End Sub

    <Test>
    Public Sub NewAnsweredYesButGivenNoNameKeepsTheCalendar()
        Files.SetRow(0, "月", "燃やせるごみ")

        ' The save dialog is cancelled, and with it the whole 新規作成.
        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuNew.PerformClick(),
                                                   Modal.Reply(DialogResult.Yes), Modal.Reply(DialogResult.Cancel))

        Assert.AreEqual(2, seen.Count, "the question, then the save dialog")
        Assert.AreEqual("燃やせるごみ", strCmbText(0), "nothing saved, so nothing cleared")
        Assert.AreEqual(1, App.NewCalendar().Count, "still changed")
    End Sub

    <Test>
    Public Sub NewShowsTheFirstPanel()
        ' 特定日 is brought to the front through the menu, so the switch back to the first panel
        ' shows on both the toolbar and the menu.
        main.mnuTokutei.PerformClick()
        Assert.IsTrue(main.mnuTokutei.Checked)

        App.NewCalendar()

        Assert.IsTrue(main.ToolStripButton1.Checked)
        Assert.IsFalse(main.ToolStripButton12.Checked)
        Assert.IsTrue(main.mnuEveryWeek1.Checked, "パネルの切り替え checks 毎週(1)")
        Assert.IsFalse(main.mnuTokutei.Checked)
        Assert.AreEqual("毎週○曜日", main.LabelRule.Text)
    End Sub

    <Test>
    Public Sub NewAnsweredYesSavesTheOpenFile()
        Files.SetRow(0, "月", "燃やせるごみ")
        Dim path As String = IO.Path.Combine(folder, "open.gcm")
        ' Saved first, so はい below can write to the known path without a dialog. Row 1 is edited
        ' only after this save.
        Files.SaveAs(path)
        Files.SetRow(1, "土", "乾電池")

        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuNew.PerformClick(), Modal.Reply(DialogResult.Yes))

        Assert.AreEqual(1, seen.Count, "no save dialog for a file that has a name")
        Assert.AreEqual("土", GetIniFile(path, "WeekName", "1"))
        Assert.AreEqual("乾電池", GetIniFile(path, "Category", "1"))
        Assert.AreEqual("", strCmbText(1))
    End Sub

    <Test>
    Public Sub OpenAsksAboutChangesFirst()
        Dim path As String = IO.Path.Combine(folder, "other.gcm")
        ' The file is written directly and holds only Category 0, so every other box shows what
        ' Open does with a missing key.
        SetIniFile(path, "Category", "0", "粗大ごみ")
        Files.SetRow(0, "月", "燃やせるごみ")

        ' Replies are used in order. After キャンセル no open dialog comes, so the FileName reply goes
        ' unused.
        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuOpen.PerformClick(), Modal.Reply(DialogResult.Cancel), Modal.FileName(path))

        Assert.AreEqual(1, seen.Count, "キャンセル: no open dialog")
        Assert.AreEqual("燃やせるごみ", strCmbText(0))

        ' いいえ drops the edit without saving, and the open dialog follows.
        seen = Modal.Answer(Sub() main.mnuOpen.PerformClick(), Modal.Reply(DialogResult.No), Modal.FileName(path))

        Assert.AreEqual(2, seen.Count, "いいえ: the open dialog follows")
        Assert.AreEqual("粗大ごみ", strCmbText(0))
        Assert.AreEqual("粗大ごみ", main.cmbText_0.Text)
        ' The file has no WeekName key, so the day box is empty even though the edit had set 月.
        Assert.AreEqual("", strCmbWeekName(0))
    End Sub

    <Test>
    Public Sub OpeningAFileWithAnUnknownCategoryAndAMissingIconAddsTheOneAndDropsTheOther()
        ' A random name keeps this icon unique in the shared img folder, so no file left by
        ' another run can match it.
        Dim icon As String = "present-" & Guid.NewGuid().ToString("N") & ".gif"
        Dim iconPath As String = IO.Path.Combine(App.DataFolder(), "img", icon)
        ' The icon is a copy of an existing image, so it really is in img, while nothere.gif is
        ' not.
        File.Copy(IO.Path.Combine(App.DataFolder(), "img", "gcmnone.gif"), iconPath)
        Dim path As String = IO.Path.Combine(folder, "unknown.gcm")
        SetIniFile(path, "WeekName", "0", "火")
        SetIniFile(path, "Category", "0", "謎ゴミ")
        SetIniFile(path, "Category", "1", "燃やせるごみ")
        ' The unknown category and the missing icon each sit in two slots, 0 and 5, so the asserts
        ' can show that each is handled once.
        SetIniFile(path, "Category", "5", "謎ゴミ")
        SetIniFile(path, "Image", "0", "nothere.gif")
        SetIniFile(path, "Image", "1", icon)
        SetIniFile(path, "Image", "5", "nothere.gif")
        Try
            Dim message As String = ""
            ' SetUp left the calendar unchanged, so the open dialog comes first and the second
            ' handler answers the one message.
            Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuOpen.PerformClick(), Modal.FileName(path),
                                                       Sub(f)
                                                           message = Modal.MessageText(f)
                                                           f.DialogResult = DialogResult.OK
                                                       End Sub)

            Assert.AreEqual(2, seen.Count, "the open dialog, then one message")
            StringAssert.Contains("nothere.gif", message)
            ' This counts occurrences by the length that Replace removes. Two occurrences would
            ' remove 22 characters, and 22 \ 11 gives 2; one occurrence gives 1.
            Assert.AreEqual(1, (message.Length - message.Replace("nothere.gif", "").Length) \ "nothere.gif".Length, "named once")
            StringAssert.DoesNotContain(icon, message)
            Assert.AreEqual("", strCmbImage(0), "the missing icon is cleared")
            Assert.AreEqual("", strCmbImage(5))
            Assert.AreEqual(icon, strCmbImage(1), "an icon in the img folder stays")
            ' strCategory is the shared category list, so the added name is counted there and then
            ' in each row's box below.
            Assert.AreEqual(1, strCategory.Count(Function(c) c = "謎ゴミ"), "the category is added once")
            Assert.AreEqual(1, strCategory.Count(Function(c) c = "燃やせるごみ"))
            For Each box As ComboBox In {main.cmbText_0, main.cmbText_1, main.cmbText_2, main.cmbText_3, main.cmbText_4}
                Assert.AreEqual(1, box.Items.Cast(Of Object)().Count(Function(i) CStr(i) = "謎ゴミ"), box.Name)
            Next
            Assert.AreEqual("謎ゴミ", main.cmbText_0.Text, "the row shows it")
            Assert.AreEqual("火", main.cmbWeekName_0.Text)
            Assert.AreEqual("燃やせるごみ", main.cmbText_1.Text)
        Finally
            ' This Finally undoes what the open added to shared state: the icon file, the
            ' category's slot in strCategory and its item in each of the five boxes. Later tests
            ' then see the list as it was.
            File.Delete(iconPath)
            ' IndexOf gives -1 when the name was never added, and then nothing is blanked.
            Dim slot As Integer = Array.IndexOf(strCategory, "謎ゴミ")
            If slot >= 0 Then strCategory(slot) = ""
            For Each box As ComboBox In {main.cmbText_0, main.cmbText_1, main.cmbText_2, main.cmbText_3, main.cmbText_4}
                box.Items.Remove("謎ゴミ")
            Next
        End Try
    End Sub

    <Test>
    Public Sub TheFileOptionKeepsTheYearAndMonthInTheFile()
        ' Two years ahead and the next month never equal today's values, so a year or month read
        ' from the file can be told apart from the default. In December, for example, 12 Mod 12 +
        ' 1 gives 1.
        Dim year As String = CStr(Today.Year + 2)
        Dim month As String = CStr(Today.Month Mod 12 + 1)
        ' Starting at True means the IsFalse below passes only if the handler ran and read the
        ' box.
        Dim shown As Boolean = True
        Modal.Answer(Sub() main.mnuFileOption.PerformClick(),
                     Sub(f)
                         Dim d As dlgSelectSetDate = CType(f, dlgSelectSetDate)
                         shown = d.CheckSaveYM.Checked
                         d.CheckSaveYM.Checked = True
                         d.OKButton.PerformClick()
                     End Sub)
        Assert.IsFalse(shown, "off on a first start")
        ' OK with the box checked sets the shared option to 1.
        Assert.AreEqual(1, bytSelectSetDate)

        main.ComboYear.Text = year
        main.cmb月.Text = month
        Files.SetRow(0, "月", "燃やせるごみ")
        Dim path As String = IO.Path.Combine(folder, "dated.gcm")
        Files.SaveAs(path)

        Assert.AreEqual(year, GetIniFile(path, "Date", "Year"))
        Assert.AreEqual(month, GetIniFile(path, "Date", "Month"))
        ' NewCalendar puts the year back to this year, so the Open below must bring the saved year
        ' back from the file.
        App.NewCalendar()
        Assert.AreEqual(CStr(Today.Year), main.ComboYear.Text)
        Files.Open(path)
        Assert.AreEqual(year, main.ComboYear.Text)
        Assert.AreEqual(month, main.cmb月.Text)
        ' A year and month loaded from the file are not an edit.
        Assert.IsFalse(main.mnuSave.Enabled)

        ' Today's month differs from the saved month, so this is a real change.
        main.cmb月.Text = CStr(Today.Month)
        Assert.IsTrue(main.mnuSave.Enabled, "with the option a new month is a change to save")
        main.mnuSave.PerformClick()
        Assert.AreEqual(CStr(Today.Month), GetIniFile(path, "Date", "Month"))

        Modal.Answer(Sub() main.mnuFileOption.PerformClick(),
                     Sub(f)
                         shown = CType(f, dlgSelectSetDate).CheckSaveYM.Checked
                         f.DialogResult = DialogResult.Cancel
                     End Sub)
        Assert.IsTrue(shown, "the dialog shows the option on")
        Assert.AreEqual(1, bytSelectSetDate, "キャンセル keeps it")
    End Sub

    <Test>
    Public Sub WithoutTheFileOptionTheYearAndMonthAreNeitherSavedNorRead()
        ' The option is set off through the dialog here, so the test does not depend on TearDown.
        Modal.Answer(Sub() main.mnuFileOption.PerformClick(),
                     Sub(f)
                         Dim d As dlgSelectSetDate = CType(f, dlgSelectSetDate)
                         d.CheckSaveYM.Checked = False
                         d.OKButton.PerformClick()
                     End Sub)
        Assert.AreEqual(0, bytSelectSetDate)
        Dim path As String = IO.Path.Combine(folder, "undated.gcm")
        SetIniFile(path, "Date", "Year", CStr(Today.Year + 2))
        ' The file's year and month differ from today, so an Open that read them would change the
        ' boxes.
        SetIniFile(path, "Date", "Month", CStr(Today.Month Mod 12 + 1))
        SetIniFile(path, "Category", "0", "燃やせるごみ")

        Files.Open(path)

        Assert.AreEqual("燃やせるごみ", main.cmbText_0.Text)
        Assert.AreEqual(CStr(Today.Year), main.ComboYear.Text, "the year shown is this year")
        Assert.AreEqual(CStr(Today.Month), main.cmb月.Text)
        ' The year and month move off today's values but, with the option off, do not enable
        ' saving.
        main.ComboYear.Text = CStr(Today.Year + 1)
        main.cmb月.Text = CStr(Today.Month Mod 12 + 1)
        Assert.IsFalse(main.mnuSave.Enabled, "without the option the year and month are no change")

        Dim saved As String = IO.Path.Combine(folder, "saved.gcm")
        ' The boxes now show a changed year and month, yet SaveAs must write no Date keys.
        Files.SaveAs(saved)
        Assert.AreEqual("燃やせるごみ", GetIniFile(saved, "Category", "0"))
        Assert.AreEqual("", GetIniFile(saved, "Date", "Year"))
        Assert.AreEqual("", GetIniFile(saved, "Date", "Month"))
    End Sub

End Class

''' <summary>Steps that the calendar-file and memo tests share.</summary>
Friend Module Files

    ''' <summary>A new empty folder under the temporary folder.</summary>
    Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "gomical-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Picks a weekday (or a day on 特定日) and a category on a row of the panel shown.</summary>
    Sub SetRow(ByVal row As Integer, ByVal day As String, ByVal category As String)
        Dim main As frmMain = App.Main()
        ' Find searches all child controls and takes the first match, so a row number with no box
        ' throws. The same row boxes serve whichever panel is in front.
        CType(main.Controls.Find("cmbWeekName_" & row, True)(0), ComboBox).Text = day
        CType(main.Controls.Find("cmbText_" & row, True)(0), ComboBox).Text = category
    End Sub

    ''' <summary>Clicks a row's colour and picks a swatch in dlgPalette.</summary>
    Sub PickColor(ByVal row As Integer, ByVal swatch As Short)
        Dim main As frmMain = App.Main()
        ' The colour is a picture box, so the click goes through Click. The handler then picks the
        ' swatch in the palette and confirms with OK.
        Modal.Answer(Sub() Click(main.Controls.Find("picColor_" & row, True)(0)),
                     Sub(f)
                         Dim palette As dlgPalette = CType(f, dlgPalette)
                         Click(palette.PicPalete(swatch))
                         palette.OKButton.PerformClick()
                     End Sub)
    End Sub

    ''' <summary>ファイル→名前を付けて保存 to the path; returns the dialogs shown.</summary>
    Function SaveAs(ByVal path As String) As List(Of String)
        Return Modal.Answer(Sub() App.Main().mnuSaveAs.PerformClick(), Modal.FileName(path))
    End Function

    ''' <summary>ファイル→開く on the path, the calendar not changed before; returns the dialogs shown.</summary>
    Function Open(ByVal path As String) As List(Of String)
        ' With unsaved changes a save question comes first, as OpenAsksAboutChangesFirst shows,
        ' and this single FileName reply would meet that question instead. Such callers pass a
        ' Reply first.
        Return Modal.Answer(Sub() App.Main().mnuOpen.PerformClick(), Modal.FileName(path))
    End Function

    ''' <summary>ファイル→メモファイルの関連付け with the memo file; returns the dialogs shown.</summary>
    Function RelateMemo(ByVal path As String) As List(Of String)
        Return Modal.Answer(Sub() App.Main().mnuMRelation.PerformClick(), Modal.FileName(path))
    End Function

    ''' <summary>A click on a control that has no PerformClick (a picture box).</summary>
    Sub Click(ByVal c As Control)
        ' OnClick is protected, so reflection with Instance and NonPublic is needed to reach it.
        ' Invoking it raises the control's Click event much as a user's click would, and the call
        ' runs any override in the control's own type.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

End Module

''' <summary>
''' The memo (.mmo): ファイル→メモファイルの関連付け and 関連付けの解除, 設定→メモ欄の編集 (dlgMemo:
''' new, open, save, save as), the memo's link kept in the .gcm, and the memo under the calendar
''' when the design says so.
''' </summary>
Public Class MemoTests

    ''' <summary>
    ''' MEMO is written to the .mmo file in setup and compared exactly with strMemo and the file.
    ''' Its first line, "メモ:" and a line break, is the whole of the empty memo that the tests expect
    ''' after unlinking or after 新規.
    ''' </summary>
    Private Const MEMO As String = "メモ:" & vbCrLf & "資源ごみは第２土曜日" & vbCrLf

    ''' <summary>
    ''' Set again by every setup, so each test has its own main form reference, its own folder and
    ''' its own memo file.
    ''' </summary>
    Private main As frmMain
    Private folder As String
    Private memoPath As String

    <SetUp>
    Public Sub StartWithANewCalendarAndAMemoFile()
        ' App.Main comes first because the calendar reset and every later step work through the
        ' main window.
        main = App.Main()
        App.NewCalendar()
        ' A new folder per test keeps one test's memo files, renames and saved .gcm files away
        ' from the next test.
        folder = Files.NewFolder()
        memoPath = Path.Combine(folder, "ごみメモ.mmo")
        ' The file must exist before any test links it, because linking reads it into strMemo and
        ' the tests compare that with MEMO.
        File.WriteAllText(memoPath, MEMO)
    End Sub

    <TearDown>
    Public Sub LeaveANewCalendar()
        ' Drops any memo link or unsaved change a test leaves, so the next test starts from the
        ' state this one assumed.
        App.NewCalendar()
    End Sub

    <Test>
    Public Sub RelatingAMemoFileReadsItAndCancellingTheRelationDropsIt()
        ' Precondition: a new calendar has no link, so the status bar's first item shows (関連付けなし)
        ' and 関連付けの解除 is disabled.
        Assert.AreEqual("メモファイル : (関連付けなし)", main.StatusBar1.Items(0).Text)
        Assert.IsFalse(main.mnuCancelR.Enabled)

        ' RelateMemo returns the type names of the modal forms it met. A count of one means
        ' linking asked no question beyond the open dialog.
        Dim seen As List(Of String) = Files.RelateMemo(memoPath)

        Assert.AreEqual(1, seen.Count, "only the open dialog")
        Assert.AreEqual(memoPath, strMemoFile)
        Assert.AreEqual("メモファイル : ごみメモ.mmo", main.StatusBar1.Items(0).Text)
        Assert.IsTrue(main.mnuCancelR.Enabled)
        Assert.AreEqual(MEMO, strMemo)

        ' The unlink question is answered twice. いいえ first checks the question's text and that the
        ' link survives; はい then removes it.
        Dim question As String = ""
        seen = Modal.Answer(Sub() main.mnuCancelR.PerformClick(),
                            Sub(f)
                                question = Modal.MessageText(f)
                                f.DialogResult = DialogResult.No
                            End Sub)
        Assert.AreEqual(1, seen.Count)
        StringAssert.Contains("関連付けを解除しますか", question)
        Assert.AreEqual(memoPath, strMemoFile, "いいえ keeps the memo")

        Modal.Answer(Sub() main.mnuCancelR.PerformClick(), Modal.Reply(DialogResult.Yes))

        ' After はい the path is cleared, the status bar and menu go back to their unlinked state,
        ' and strMemo is reset to the header line while the .mmo stays on disk.
        Assert.AreEqual("", strMemoFile)
        Assert.AreEqual("メモファイル : (関連付けなし)", main.StatusBar1.Items(0).Text)
        Assert.IsFalse(main.mnuCancelR.Enabled)
        Assert.AreEqual("メモ:" & vbCrLf, strMemo, "an empty memo again")
        Assert.IsTrue(File.Exists(memoPath), "the file itself stays")
    End Sub

    <Test>
    Public Sub CancellingTheRelationDialogLeavesTheCalendarAsItWas()
        ' A changed row makes the calendar unsaved, so a later NewCalendar has something to ask
        ' about.
        Files.SetRow(0, "月", "燃やせるごみ")

        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuMRelation.PerformClick(), Modal.Reply(DialogResult.Cancel))

        Assert.AreEqual(1, seen.Count)
        Assert.AreEqual("", strMemoFile)
        Assert.IsFalse(main.mnuCancelR.Enabled)
        ' NewCalendar's count of one is the question about the row changed at the start.
        ' Cancelling the open dialog therefore left the unsaved state as it was.
        Assert.AreEqual(1, App.NewCalendar().Count, "the changed row is still asked about")
    End Sub

    <Test>
    Public Sub TheMemoLinkIsKeptInTheCalendarFile()
        Dim gcm As String = Path.Combine(folder, "memo.gcm")
        ' Saved before linking, so the Memo/Path key can be checked both empty and set in the same
        ' file.
        Files.SaveAs(gcm)
        Assert.AreEqual("", GetIniFile(gcm, "Memo", "Path"))

        Files.RelateMemo(memoPath)
        ' Linking alone must enable 上書き保存, otherwise the menu click below would write nothing.
        Assert.IsTrue(main.mnuSave.Enabled, "a new memo link is a change to save")
        main.mnuSave.PerformClick()
        Assert.AreEqual(memoPath, GetIniFile(gcm, "Memo", "Path"))

        ' Resetting before each Open means the link seen afterwards can only have come from the
        ' .gcm.
        App.NewCalendar()
        Assert.AreEqual("", strMemoFile, "新規作成 drops the link")
        Assert.AreEqual("メモファイル : (関連付けなし)", main.StatusBar1.Items(0).Text)
        Files.Open(gcm)

        Assert.AreEqual(memoPath, strMemoFile)
        Assert.AreEqual("メモファイル : ごみメモ.mmo", main.StatusBar1.Items(0).Text)
        Assert.IsTrue(main.mnuCancelR.Enabled)
        Assert.AreEqual(MEMO, strMemo)

        ' With the .mmo deleted, opening the same .gcm must leave the memo unlinked and empty
        ' rather than keep a path to a missing file.
        File.Delete(memoPath)
        App.NewCalendar()
        Files.Open(gcm)

        Assert.AreEqual("", strMemoFile, "a memo file that is gone is not linked")
        Assert.AreEqual("メモファイル : (関連付けなし)", main.StatusBar1.Items(0).Text)
        Assert.IsFalse(main.mnuCancelR.Enabled)
        Assert.AreEqual("メモ:" & vbCrLf, strMemo)
    End Sub

    <Test>
    Public Sub TheMemoIsShownUnderTheCalendarWhenTheDesignSaysSo()
        Files.RelateMemo(memoPath)
        Dim page As String = App.MakeCalendar(Today.Year, Today.Month)
        ' The memo is linked but output is off by default, so neither the memo div nor the memo's
        ' text may appear.
        StringAssert.DoesNotContain("<div id=""memo"">", page, "not by default")
        StringAssert.DoesNotContain("資源ごみは第２土曜日", page)

        SetMemoOutput(True)
        page = App.MakeCalendar(Today.Year, Today.Month)

        ' Line endings are folded to LF so the fragment matches however the page ends its lines.
        ' The memo follows the table and a <br>, and each memo line ends with <br> inside the div.
        StringAssert.Contains("</table>" & vbLf & "<br>" & vbLf & "<div id=""memo"">" & vbLf & "メモ:<br>資源ごみは第２土曜日<br>" & vbLf & "</div>", page.Replace(vbCrLf, vbLf))

        Dim gcm As String = Path.Combine(folder, "output.gcm")
        Files.SaveAs(gcm)
        ' The output choice is kept in the .gcm as Memo/OP, "1" when on.
        Assert.AreEqual("1", GetIniFile(gcm, "Memo", "OP"), "the calendar file keeps the choice")
        App.NewCalendar()
        StringAssert.DoesNotContain("<div id=""memo"">", App.MakeCalendar(Today.Year, Today.Month), "a new calendar has none")
        ' Reopening restores both the link and the output choice, so the memo text shows again.
        Files.Open(gcm)
        StringAssert.Contains("資源ごみは第２土曜日", App.MakeCalendar(Today.Year, Today.Month))

        SetMemoOutput(False)
        StringAssert.DoesNotContain("<div id=""memo"">", App.MakeCalendar(Today.Year, Today.Month))
    End Sub

    <Test>
    Public Sub TheMemoDialogWritesANewMemoAndRelatesIt()
        Dim newMemo As String = Path.Combine(folder, "新しいメモ.mmo")
        ' These locals are filled inside the answers and read after Modal.Answer returns, once
        ' every form is closed.
        Dim title As String = "", text As String = "", titleSaved As String = "", question As String = ""
        Dim menuCovered As Boolean = True

        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuMemo.PerformClick(),
            Sub(f)
                Dim d As dlgMemo = CType(f, dlgMemo)
                title = d.Text
                text = d.txtMemo.Text
                ' True if any control other than MainMenu1 overlaps the menu's bounds. False means
                ' the menu row stays clear of the text box.
                menuCovered = d.Controls.Cast(Of Control)().Any(Function(c) c IsNot d.MainMenu1 AndAlso c.Bounds.IntersectsWith(d.MainMenu1.Bounds))
                d.txtMemo.Text = "メモ:" & vbCrLf & "燃やせるごみは朝8時まで"
                ' 名前を付けて保存 opens a save dialog. It runs through Later so that dialog gets the next
                ' answer, FileName(newMemo); OK then raises the relate question.
                Later(d, Sub()
                             d.mnuSaveAsMemo.PerformClick()
                             titleSaved = d.Text
                             d.OKButton.PerformClick()
                         End Sub)
            End Sub,
            Modal.FileName(newMemo),
            Sub(f)
                question = Modal.MessageText(f)
                f.DialogResult = DialogResult.Yes
            End Sub)

        ' Three forms in order: dlgMemo, the save dialog and the message asking whether to relate
        ' the new file.
        Assert.AreEqual(3, seen.Count, "the memo, the save dialog and the question")
        Assert.AreEqual("メモ欄の編集 [新規]", title)
        Assert.AreEqual("メモ:" & vbCrLf, text)
        Assert.IsFalse(menuCovered, "the menu メモファイル(M) shows above the memo")
        Assert.AreEqual("メモ欄の編集 [新しいメモ.mmo]", titleSaved)
        StringAssert.Contains("新しいメモ.mmo", question)
        ' StartsWith, not AreEqual, because the saved file may end with more than the typed text.
        StringAssert.StartsWith("メモ:" & vbCrLf & "燃やせるごみは朝8時まで", File.ReadAllText(newMemo))
        Assert.AreEqual(newMemo, strMemoFile)
        Assert.AreEqual("メモファイル : 新しいメモ.mmo", main.StatusBar1.Items(0).Text)
        Assert.IsTrue(main.mnuCancelR.Enabled)
        StringAssert.StartsWith("メモ:" & vbCrLf & "燃やせるごみは朝8時まで" & vbCrLf, strMemo)
        ' Relating from the dialog marks the calendar changed, so NewCalendar raises one save
        ' question.
        Assert.AreEqual(1, App.NewCalendar().Count, "a memo linked is a change to the calendar")
    End Sub

    <Test>
    Public Sub TheMemoDialogOpensAndSavesAnotherMemoWithoutRelatingIt()
        Dim other As String = Path.Combine(folder, "other.mmo")
        File.WriteAllText(other, "メモ:" & vbCrLf & "びんは水曜日" & vbCrLf)
        Files.RelateMemo(memoPath)
        Dim shown As String = "", title As String = "", opened As String = "", titleOpened As String = ""
        ' The three flags record 保存's Enabled before any edit, after an edit and after saving,
        ' which shows it follows unsaved edits.
        Dim saveBefore, saveAfterEdit, saveAfterSave As Boolean

        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuMemo.PerformClick(),
            Sub(f)
                Dim d As dlgMemo = CType(f, dlgMemo)
                shown = d.txtMemo.Text
                title = d.Text
                ' 開く must run after this answer returns so its open dialog takes FileName(other);
                ' the relate question raised on OK then gets Reply(No).
                Later(d, Sub()
                             d.mnuOpnMemo.PerformClick()
                             opened = d.txtMemo.Text
                             titleOpened = d.Text
                             saveBefore = d.mnuSaveMemo.Enabled
                             d.txtMemo.Text &= "缶は金曜日" & vbCrLf
                             saveAfterEdit = d.mnuSaveMemo.Enabled
                             d.mnuSaveMemo.PerformClick()
                             saveAfterSave = d.mnuSaveMemo.Enabled
                             d.OKButton.PerformClick()
                         End Sub)
            End Sub,
            Modal.FileName(other),
            Modal.Reply(DialogResult.No))

        Assert.AreEqual(3, seen.Count, "the memo, the open dialog and the question")
        Assert.AreEqual(MEMO, shown, "the dialog shows the linked memo")
        Assert.AreEqual("メモ欄の編集 [ごみメモ.mmo]", title)
        Assert.AreEqual("メモ:" & vbCrLf & "びんは水曜日" & vbCrLf, opened)
        Assert.AreEqual("メモ欄の編集 [other.mmo]", titleOpened)
        Assert.IsFalse(saveBefore, "nothing to save yet")
        Assert.IsTrue(saveAfterEdit)
        Assert.IsFalse(saveAfterSave)
        StringAssert.StartsWith("メモ:" & vbCrLf & "びんは水曜日" & vbCrLf & "缶は金曜日" & vbCrLf, File.ReadAllText(other))
        ' いいえ keeps the earlier link, and neither the linked file nor strMemo picks up the other
        ' memo's text.
        Assert.AreEqual(memoPath, strMemoFile, "いいえ keeps the linked memo")
        Assert.AreEqual(MEMO, File.ReadAllText(memoPath))
        Assert.AreEqual(MEMO, strMemo)
    End Sub

    <Test>
    Public Sub CancelOnTheMemoDialogWritesNothing()
        Files.RelateMemo(memoPath)

        Dim seen As List(Of String) = Modal.Answer(Sub() main.mnuMemo.PerformClick(),
                                                   Sub(f)
                                                       Dim d As dlgMemo = CType(f, dlgMemo)
                                                       d.txtMemo.Text = "書きかけ"
                                                       ' Cancel is clicked directly because it raises no
                                                       ' form; the text typed before it must reach neither
                                                       ' the file nor strMemo.
                                                       d.CancelButton_Renamed.PerformClick()
                                                   End Sub)

        Assert.AreEqual(1, seen.Count)
        Assert.AreEqual(MEMO, File.ReadAllText(memoPath))
        Assert.AreEqual(memoPath, strMemoFile)
        Assert.AreEqual(MEMO, strMemo)
    End Sub

    <Test>
    Public Sub NewMemoSavesTheShownMemoFirstAndStartsAnEmptyOne()
        Files.RelateMemo(memoPath)
        Dim text As String = "", title As String = ""

        Modal.Answer(Sub() main.mnuMemo.PerformClick(),
                     Sub(f)
                         Dim d As dlgMemo = CType(f, dlgMemo)
                         d.txtMemo.Text = MEMO & "粗大ごみは予約制"
                         ' 新規 is clicked in the answer itself: it writes the edited text to the
                         ' shown memo's file before emptying the box and raises no form here.
                         d.mnuNewMemo.PerformClick()
                         text = d.txtMemo.Text
                         title = d.Text
                         d.CancelButton_Renamed.PerformClick()
                     End Sub)

        StringAssert.StartsWith(MEMO & "粗大ごみは予約制", File.ReadAllText(memoPath))
        Assert.AreEqual("メモ:" & vbCrLf, text)
        Assert.AreEqual("メモ欄の編集 [新規]", title)
        ' Cancel follows, so the link is checked unchanged even though the shown memo became a new
        ' one.
        Assert.AreEqual(memoPath, strMemoFile, "the link stays until OK")
    End Sub

    <Test>
    Public Sub SaveAsksANewMemoForANameAndOpeningAnotherSavesTheEditsFirst()
        Dim newMemo As String = Path.Combine(folder, "名前なし.mmo")
        Dim other As String = Path.Combine(folder, "other.mmo")
        File.WriteAllText(other, "メモ:" & vbCrLf & "びんは水曜日" & vbCrLf)
        Dim titleSaved As String = "", opened As String = ""

        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuMemo.PerformClick(),
            Sub(f)
                Dim d As dlgMemo = CType(f, dlgMemo)
                d.txtMemo.Text = "メモ:" & vbCrLf & "缶は金曜日" & vbCrLf
                Later(d, Sub()
                             ' 保存 on a memo with no file asks for a name through a save dialog.
                             ' The later 開く then saves the new edits to that file without a form
                             ' of its own, so three forms are seen.
                             d.mnuSaveMemo.PerformClick()
                             titleSaved = d.Text
                             d.txtMemo.Text &= "ペットボトルは木曜日" & vbCrLf
                             d.mnuOpnMemo.PerformClick()
                             opened = d.txtMemo.Text
                             d.CancelButton_Renamed.PerformClick()
                         End Sub)
            End Sub,
            Modal.FileName(newMemo),
            Modal.FileName(other))

        Assert.AreEqual(3, seen.Count, "the memo, the save dialog and the open dialog")
        Assert.AreEqual("メモ欄の編集 [名前なし.mmo]", titleSaved)
        ' The file holds the text typed after the save as well, which is the save done by 開く
        ' before reading other.mmo.
        StringAssert.StartsWith("メモ:" & vbCrLf & "缶は金曜日" & vbCrLf & "ペットボトルは木曜日" & vbCrLf, File.ReadAllText(newMemo))
        Assert.AreEqual("メモ:" & vbCrLf & "びんは水曜日" & vbCrLf, opened)
    End Sub

    <Test>
    Public Sub AMemoFileThatCannotBeWrittenOrReadLosesNothing()
        Dim other As String = Path.Combine(folder, "other.mmo")
        File.WriteAllText(other, "メモ:" & vbCrLf & "びんは水曜日" & vbCrLf)
        Files.RelateMemo(memoPath)
        Dim messages As New List(Of String)
        Dim openAfterFailedWrite As Boolean

        Modal.Answer(Sub() main.mnuMemo.PerformClick(),
                     Sub(f)
                         Dim d As dlgMemo = CType(f, dlgMemo)
                         Later(d, Sub()
                                      d.txtMemo.Text &= "缶は金曜日"
                                      ' Moving the folder away makes writing the linked memo fail
                                      ' on OK. It is moved back before Cancel so nothing else in
                                      ' the test is affected.
                                      Directory.Move(folder, folder & "-moved")
                                      d.OKButton.PerformClick()
                                      Directory.Move(folder & "-moved", folder)
                                      ' Visible is still true after the failed write, so OK did
                                      ' not close the dialog and the edits were not lost.
                                      openAfterFailedWrite = d.Visible
                                      d.CancelButton_Renamed.PerformClick()
                                  End Sub)
                     End Sub,
                     Settings.Note(messages))

        ' The messages list is shared by both Modal.Answer calls, so index 0 is the write error
        ' and index 1 the read error.
        StringAssert.Contains("dlgMemo.WriteMemo", messages(0))
        Assert.IsTrue(openAfterFailedWrite, "the edits stay in the dialog")

        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuMemo.PerformClick(),
            Sub(f)
                Dim d As dlgMemo = CType(f, dlgMemo)
                Later(d, Sub()
                             ' FileShare.None keeps the file from being opened again while the
                             ' lock is held, so 開く fails to read other.mmo. The lock is released
                             ' before OK.
                             Using lock As New FileStream(other, FileMode.Open, FileAccess.Read, FileShare.None)
                                 d.mnuOpnMemo.PerformClick()
                             End Using
                             d.OKButton.PerformClick()
                             d.CancelButton_Renamed.PerformClick()
                         End Sub)
            End Sub,
            Modal.FileName(other),
            Settings.Note(messages))

        StringAssert.Contains("dlgMemo.Readmemo", messages(1))
        ' There are four forms but only three answers. The save dialog that OK raises gets none
        ' and is cancelled, so neither file is written.
        Assert.AreEqual(4, seen.Count, "the memo, the open dialog, the error, then a name asked for on OK")
        Assert.AreEqual("メモ:" & vbCrLf & "びんは水曜日" & vbCrLf, File.ReadAllText(other))
        Assert.AreEqual(MEMO, File.ReadAllText(memoPath))
    End Sub

    ''' <summary>設定→デザイン: メモ欄を出力する on or off, then OK.</summary>
    Private Sub SetMemoOutput(ByVal output As Boolean)
        Modal.Answer(Sub() main.mnuDesign.PerformClick(),
                     Sub(f)
                         Dim d As frmDesign = CType(f, frmDesign)
                         d.CheckOutput.Checked = output
                         d.cmdOK.PerformClick()
                     End Sub)
        ' bytMOutput is 1 when the design says to output the memo and 0 when not, which checks
        ' that OK stored the choice.
        Assert.AreEqual(If(output, 1, 0), bytMOutput)
    End Sub

    ''' <summary>Runs an action after the current dialog answer returns, so its own dialogs get the next answers.</summary>
    Private Sub Later(ByVal f As Form, ByVal action As Action)
        ' BeginInvoke queues the action on the form's message loop, so it runs after the current
        ' answer has returned to Modal.Answer.
        f.BeginInvoke(action)
    End Sub

End Class

Imports System.Text.RegularExpressions

''' <summary>
''' The 設定 menu's dialogs that feed the rows and the made calendar: the category list (dlgSet),
''' the icons (dlgImageSet) and the 特定日 option (dlgDateOption).
''' </summary>
Public Class SettingsTests

    Private savedCategories() As String
    Private savedOption As Byte

    <SetUp>
    Public Sub KeepSettings()
        App.Main()
        ' Cloned because SaveCategories copies into strCategory in place. A plain reference would
        ' change with it, and teardown would compare the list with itself.
        savedCategories = CType(strCategory.Clone(), String())
        savedOption = bytDateOption
    End Sub

    <TearDown>
    Public Sub PutSettingsBack()
        ' The list is saved again only when it changed, since saving goes through dlgSet.
        ' bytDateOption needs no dialog and is simply assigned.
        If Not strCategory.SequenceEqual(savedCategories) Then Settings.SaveCategories(savedCategories)
        bytDateOption = savedOption
    End Sub

    '--- 分別の種類設定 (dlgSet) ---

    <Test>
    Public Sub CategoryAddedInTheDialogReachesEveryRowListAndKeepsTheRowsChoice()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        ' A row is set first so the test can check that refilling the row lists after 保存 keeps the
        ' row's choice.
        Settings.Rule(main.ToolStripButton1, "月", "空きかん")
        Dim raised As List(Of String) = Nothing
        Settings.Dialog(Of dlgSet)(main.mnuCategory,
                                   Sub(d)
                                       d.txtCategory.Text = "小型家電"
                                       d.cmd登録.PerformClick()
                                       ' Press returns the forms raised by OK; an empty list means
                                       ' saving showed no error.
                                       raised = Settings.Press(d.OKButton)
                                   End Sub)

        CollectionAssert.IsEmpty(raised, "保存 raises no error")
        ' Empty slots are left out of both sides. The new entry must come last, after the entries
        ' kept in setup.
        CollectionAssert.AreEqual(savedCategories.Where(Function(c) c <> "").Concat({"小型家電"}), strCategory.Where(Function(c) c <> ""))
        CollectionAssert.Contains(main.cmbText_4.Items, "小型家電")
        Assert.AreEqual("空きかん", main.cmbText_0.Text)
    End Sub

    <Test>
    Public Sub OverwriteDeleteAndDefaultsChangeOnlyTheDialogsListUntilSaved()
        Dim main As frmMain = App.Main()
        Dim afterOverwrite, afterDelete, afterDefaults As List(Of String)
        Settings.Dialog(Of dlgSet)(main.mnuCategory,
                                   Sub(d)
                                       ' Index 3 is overwritten after the question is answered はい,
                                       ' so the count stays the same. Deleting index 0 then shifts
                                       ' every other entry up by one.
                                       d.List1.SelectedIndex = 3
                                       d.txtCategory.Text = "びん"
                                       Settings.Press(d.cmd登録, Modal.Reply(DialogResult.Yes))
                                       afterOverwrite = d.List1.Items.Cast(Of String)().ToList()
                                       d.List1.SelectedIndex = 0
                                       Settings.Press(d.cmd削除, Modal.Reply(DialogResult.Yes))
                                       afterDelete = d.List1.Items.Cast(Of String)().ToList()
                                       Settings.Press(d.cmdDefault, Modal.Reply(DialogResult.Yes))
                                       afterDefaults = d.List1.Items.Cast(Of String)().ToList()
                                       d.CancelButton_Renamed.PerformClick()
                                   End Sub)

        Assert.AreEqual("びん", afterOverwrite(3), "overwritten in place")
        Assert.AreEqual(savedCategories.Count(Function(c) c <> ""), afterOverwrite.Count)
        CollectionAssert.AreEqual(afterOverwrite.Skip(1), afterDelete)
        ' デフォルト replaces the dialog's list with 12 entries starting with 燃やせるごみ.
        Assert.AreEqual(12, afterDefaults.Count)
        Assert.AreEqual("燃やせるごみ", afterDefaults(0))
        ' All three changes stay in the dialog's list, and キャンセル leaves strCategory as it was.
        CollectionAssert.AreEqual(savedCategories, strCategory, "キャンセル keeps the list")
    End Sub

    <Test>
    Public Sub RegisterRefusesACommaAndTheListStopsAtFortyEntries()
        Dim main As frmMain = App.Main()
        Dim messages As New List(Of String)
        Dim count As Integer
        Dim registerAt41 As Boolean = True
        Settings.Dialog(Of dlgSet)(main.mnuCategory,
                                   Sub(d)
                                       d.txtCategory.Text = "かん,びん"
                                       ' A comma is refused with one message and nothing is added,
                                       ' so count equals the number of entries kept in setup.
                                       Settings.Press(d.cmd登録, Settings.Note(messages))
                                       count = d.List1.Items.Count
                                       Do While d.List1.Items.Count < 40
                                           ' Each name carries the current count, so no two names
                                           ' repeat while the list is filled to 40.
                                           d.txtCategory.Text = "種類" & d.List1.Items.Count
                                           d.cmd登録.PerformClick()
                                       Loop
                                       d.txtCategory.Text = "種類40"
                                       ' Text is in the box, yet 登録 must be disabled once the list
                                       ' holds 40 entries.
                                       registerAt41 = d.cmd登録.Enabled
                                       d.CancelButton_Renamed.PerformClick()
                                   End Sub)

        CollectionAssert.AreEqual({"カンマは使用できません."}, messages)
        Assert.AreEqual(savedCategories.Count(Function(c) c <> ""), count)
        Assert.IsFalse(registerAt41, "a 41st entry has no slot in strCategory")
    End Sub

    <Test>
    Public Sub AnItemChosenAfterNewIsShownEvenWhenNewFoundNoneChosen()
        Dim main As frmMain = App.Main()
        Dim expected As String = Nothing, shown As String = Nothing
        Dim deletable As Boolean
        Settings.Dialog(Of dlgSet)(main.mnuCategory,
                                   Sub(d)
                                       d.List1.SelectedIndex = 2
                                       ' 新規 is pressed twice so the second press finds nothing
                                       ' chosen. A row chosen afterwards must still fill the text
                                       ' box and enable 削除.
                                       d.cmd新規.PerformClick()
                                       d.cmd新規.PerformClick()
                                       d.List1.SelectedIndex = 1
                                       expected = CStr(d.List1.Items(1))
                                       shown = d.txtCategory.Text
                                       deletable = d.cmd削除.Enabled
                                       d.CancelButton_Renamed.PerformClick()
                                   End Sub)

        Assert.AreEqual(expected, shown)
        Assert.IsTrue(deletable)
    End Sub

    '--- アイコンの設定 (dlgImageSet) ---

    <Test>
    Public Sub AFileThatIsNotAPictureIsSaidSoAndCanStillBeDeleted()
        Dim main As frmMain = App.Main()
        Dim broken As String = Path.Combine(App.DataFolder(), "img", "hb-broken.gif")
        File.WriteAllText(broken, "not a picture")
        Dim messages As New List(Of String)
        Dim named As String = Nothing
        Try
            Settings.Dialog(Of dlgImageSet)(main.mnuImage,
                                            Sub(d)
                                                ' Choosing the row is not a button press, so Within
                                                ' runs it and answers the message box it raises.
                                                Settings.Within(Sub() d.List1.SelectedIndex = d.List1.Items.IndexOf("hb-broken.gif"), Settings.Note(messages))
                                                named = d.txtImageName.Text
                                                Settings.Press(d.cmdDelete, Modal.Reply(DialogResult.Yes))
                                            End Sub)

            CollectionAssert.AreEqual({"画像ファイルではないか、もしくは壊れています."}, messages)
            Assert.AreEqual("hb-broken.gif", named)
            Assert.IsFalse(File.Exists(broken), "画像の削除 is enabled")
        Finally
            ' Deleted in Finally as well, in case a failed assert stops before 削除. File.Delete
            ' does not throw for a file already gone.
            File.Delete(broken)
        End Try
    End Sub

    <Test>
    Public Sub IconsAreAddedRenamedAndDeletedInTheImgFolderAndTheRowLists()
        Dim main As frmMain = App.Main()
        Dim img As String = Path.Combine(App.DataFolder(), "img")
        Dim picture As String = Settings.NewPicture("hb-add.png")
        Dim listed As New List(Of String)
        Try
            Settings.Dialog(Of dlgImageSet)(main.mnuImage,
                                            Sub(d)
                                                ' 追加 opens a file dialog. The picture is copied into
                                                ' img and appears in the dialog's list and in the
                                                ' row icon lists.
                                                Settings.Press(d.cmd追加, Modal.FileName(picture))
                                                listed.AddRange(d.List1.Items.Cast(Of String)())
                                            End Sub)
            Assert.IsTrue(File.Exists(Path.Combine(img, "hb-add.png")))
            CollectionAssert.Contains(listed, "hb-add.png")
            CollectionAssert.Contains(main.cmbImage_4.Items, "hb-add.png")

            listed.Clear()
            Settings.Dialog(Of dlgImageSet)(main.mnuImage,
                                            Sub(d)
                                                Settings.SelectIcon(d, "hb-add.png")
                                                d.txtImageName.Text = "hb-renamed.png"
                                                ' Renaming asks first. After はい only the new name
                                                ' remains on disk and in the row lists.
                                                Settings.Press(d.cmdNameChange, Modal.Reply(DialogResult.Yes))
                                                listed.AddRange(d.List1.Items.Cast(Of String)())
                                            End Sub)
            Assert.IsTrue(File.Exists(Path.Combine(img, "hb-renamed.png")))
            Assert.IsFalse(File.Exists(Path.Combine(img, "hb-add.png")))
            CollectionAssert.Contains(listed, "hb-renamed.png")
            CollectionAssert.DoesNotContain(main.cmbImage_0.Items, "hb-add.png")
            CollectionAssert.Contains(main.cmbImage_0.Items, "hb-renamed.png")

            listed.Clear()
            Settings.Dialog(Of dlgImageSet)(main.mnuImage,
                                            Sub(d)
                                                Settings.SelectIcon(d, "hb-renamed.png")
                                                Settings.Press(d.cmdDelete, Modal.Reply(DialogResult.Yes))
                                                listed.AddRange(d.List1.Items.Cast(Of String)())
                                            End Sub)
            Assert.IsFalse(File.Exists(Path.Combine(img, "hb-renamed.png")))
            CollectionAssert.DoesNotContain(listed, "hb-renamed.png")
            CollectionAssert.DoesNotContain(main.cmbImage_0.Items, "hb-renamed.png")
        Finally
            ' Both names are cleaned up, whichever step a failing assert stopped at.
            File.Delete(Path.Combine(img, "hb-add.png"))
            File.Delete(Path.Combine(img, "hb-renamed.png"))
        End Try
    End Sub

    <Test>
    Public Sub AddRefusesTheReservedNameAndAsksBeforeReplacingAFile()
        Dim main As frmMain = App.Main()
        Dim img As String = Path.Combine(App.DataFolder(), "img")
        ' gcmnone.gif's bytes are read first, so the test can show that the reserved name was
        ' refused without replacing the file.
        Dim none As Byte() = File.ReadAllBytes(Path.Combine(img, "gcmnone.gif"))
        Dim messages As New List(Of String)
        Dim reserved As String = Settings.NewPicture("gcmnone.gif")
        Dim same As String = Settings.NewPicture("hb-same.png")
        File.WriteAllText(Path.Combine(img, "hb-same.png"), "old")
        Try
            Settings.Dialog(Of dlgImageSet)(main.mnuImage, Sub(d) Settings.Press(d.cmd追加, Modal.FileName(reserved), Settings.Note(messages)))
            ' A name that already exists in img asks whether to overwrite. いいえ leaves the old
            ' file's text in place.
            Settings.Dialog(Of dlgImageSet)(main.mnuImage, Sub(d) Settings.Press(d.cmd追加, Modal.FileName(same), Settings.Note(messages, DialogResult.No)))

            StringAssert.Contains("予約されています", messages(0))
            CollectionAssert.AreEqual(none, File.ReadAllBytes(Path.Combine(img, "gcmnone.gif")))
            StringAssert.Contains("上書きしますか", messages(1))
            Assert.AreEqual("old", File.ReadAllText(Path.Combine(img, "hb-same.png")))
        Finally
            File.Delete(Path.Combine(img, "hb-same.png"))
        End Try
    End Sub

    '--- 特定日オプション (dlgDateOption) ---

    <Test>
    Public Sub SpecialDayOnASundayMovesToMondayWhenTheOptionSaysSo()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Rule(main.ToolStripButton12, "13", "粗大ごみ")
        ' Option 1 moves a special day that falls on a Sunday to the next day. Day 13 is a Sunday
        ' in this month, so 粗大ごみ shows on 14.
        Settings.DateOption(1)

        Dim page As String = App.MakeCalendar(2026, 12)
        StringAssert.DoesNotContain("粗大ごみ", Settings.Cell(page, 13))
        StringAssert.Contains("粗大ごみ", Settings.Cell(page, 14))
    End Sub

    <Test>
    Public Sub SpecialDayOnASundayStaysOrIsDroppedAndOtherDaysStay()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Rule(main.ToolStripButton12, "13", "粗大ごみ")
        main.cmbWeekName_1.Text = "10"
        main.cmbText_1.Text = "空きかん"

        ' Option 0 leaves the Sunday entry on 13. Day 10 is not a Sunday, so its entry shows under
        ' every option.
        Settings.DateOption(0)
        Dim page As String = App.MakeCalendar(2026, 12)
        StringAssert.Contains("粗大ごみ", Settings.Cell(page, 13), "何もしない")
        StringAssert.Contains("空きかん", Settings.Cell(page, 10))

        Settings.DateOption(2)
        page = App.MakeCalendar(2026, 12)
        ' Option 2 drops the Sunday entry, so 粗大ごみ appears nowhere on the page.
        StringAssert.DoesNotContain("粗大ごみ", page, "その日は指定を中止する")
        StringAssert.Contains("空きかん", Settings.Cell(page, 10))
    End Sub

End Class

''' <summary>Steps and answers that the settings tests (jobs 8 to 13) share.</summary>
Friend Module Settings

    ''' <summary>
    ''' Opens a dialog from its menu and works it once its Load has run (a form raised before it
    ''' is cancelled); the dialog is closed if the steps leave it open, so that a step that fails
    ''' does not keep the run waiting. Modal.Answer is not used for this: a dialog shows as visible
    ''' while its Load runs, and a Load that pumps messages (DoEvents while dlgSet or dlgImageSet
    ''' fills its list) lets Modal.Answer's timer answer the half-filled dialog.
    ''' </summary>
    Sub Dialog(Of T As Form)(ByVal menu As ToolStripMenuItem, ByVal steps As Action(Of T))
        ' The timer keeps ticking while steps run, because their own forms pump messages. The flag
        ' makes sure the dialog is worked only once.
        Dim done As Boolean = False
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    If done Then Return
                    ' A snapshot, because cancelling or closing forms changes
                    ' Application.OpenForms during the loop.
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible).ToList()
                        If Not TypeOf f Is T Then
                            f.DialogResult = DialogResult.Cancel
                        ElseIf Not New StackTrace().GetFrames().Any(Function(frame) frame.GetMethod().Name = "OnLoad") Then
                            done = True
                            Try
                                steps(CType(f, T))
                            Finally
                                ' Closed in Finally so an assert failing inside steps does not
                                ' leave the modal dialog blocking PerformClick.
                                If f.Visible Then f.Close()
                            End Try
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            ' PerformClick returns only once the modal dialog has closed, so the Using disposes
            ' the timer after all the steps.
            menu.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Does a step in an open dialog and answers the modal forms it raises (a form with no answer
    ''' left is cancelled); returns their type names. Modal.Answer answers every modal form that it
    ''' finds open, so its first answer here leaves alone the dialog that the step is done in.
    ''' </summary>
    Function Within(ByVal action As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        ' The answer that does nothing is used for the dialog already open, which Modal.Answer
        ' finds first.
        Dim leave As Action(Of Form) = Sub(f)
                                       End Sub
        ' Skip(1) drops that dialog's own type name. A press raising one message box returns that
        ' box's type name alone.
        Return Modal.Answer(action, {leave}.Concat(answers).ToArray()).Skip(1).ToList()
    End Function

    ''' <summary>Clicks a button of an open dialog, answering what the click raises.</summary>
    Function Press(ByVal button As Button, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Return Within(Sub() button.PerformClick(), answers)
    End Function

    ''' <summary>Shows a panel (closing any notice it raises) and sets its first row.</summary>
    Sub Rule(ByVal panel As ToolStripButton, ByVal day As String, ByVal category As String)
        ' No answers are given, so any notice the panel switch raises is cancelled.
        Modal.Answer(Sub() panel.PerformClick())
        Files.SetRow(0, day, category)
    End Sub

    ''' <summary>The calendar cell (its table cell's html) of a day of the month.</summary>
    Function Cell(ByVal page As String, ByVal day As Integer) As String
        ' Splitting on the cal cell's opening tag gives one chunk per cell; Skip(1) drops the text
        ' before the first cell.
        For Each chunk As String In page.Split({"<td class=""cal"""}, StringSplitOptions.None).Skip(1)
            ' The day number may be wrapped in a red font tag. A day with no cell throws, so a
            ' wrong month fails loudly.
            Dim m As Match = Regex.Match(chunk, "<td class=""day"" valign=top>(?:<font color=""red"">)?(\d+)<")
            If m.Success AndAlso CInt(m.Groups(1).Value) = day Then Return chunk
        Next
        Throw New ArgumentException("no cell for day " & day)
    End Function

    ''' <summary>Answers a message box, keeping its text.</summary>
    Function Note(ByVal texts As List(Of String), Optional ByVal result As DialogResult = DialogResult.OK) As Action(Of Form)
        Return Sub(f)
                   texts.Add(Modal.MessageText(f))
                   f.DialogResult = result
               End Sub
    End Function

    ''' <summary>Picks a day in dlgCalendar and accepts it.</summary>
    Function Pick(ByVal day As Date) As Action(Of Form)
        Return Sub(f)
                   Dim c As dlgCalendar = CType(f, dlgCalendar)
                   ' Setting SelectionStart picks the day, and Button1 accepts it and closes the
                   ' calendar.
                   c.MonthCalendar1.SelectionStart = day
                   c.Button1.PerformClick()
               End Sub
    End Function

    ''' <summary>Chooses a row of a list view as a click on it does: selected, focused, clicked.</summary>
    Sub ClickRow(ByVal list As ListView, ByVal index As Integer)
        ' Selected and Focused are set before the click, so a handler reading either one finds the
        ' row.
        list.Items(index).Selected = True
        list.Items(index).Focused = True
        Files.Click(list)
    End Sub

    ''' <summary>Sets 特定日オプション through its dialog: 0 何もしない, 1 翌日に繰り越す, 2 中止.</summary>
    Sub DateOption(ByVal index As Integer)
        Dialog(Of dlgDateOption)(App.Main().mnuDateOption,
                                 Sub(d)
                                     ' The index picks one of the option buttons in the order
                                     ' given above.
                                     d.Option日付変更(CShort(index)).Checked = True
                                     d.OKButton.PerformClick()
                                 End Sub)
    End Sub

    ''' <summary>Puts a category list back through dlgSet's 保存, which also refills the row lists.</summary>
    Sub SaveCategories(ByVal list() As String)
        ' Copied into the existing strCategory array, so list must not be longer than it. dlgSet's
        ' OK then saves the list and refills the row lists.
        Array.Copy(list, strCategory, list.Length)
        Dialog(Of dlgSet)(App.Main().mnuCategory, Sub(d) Press(d.OKButton))
    End Sub

    ''' <summary>A small picture outside the img folder, to be added.</summary>
    Function NewPicture(ByVal name As String) As String
        ' A fresh folder lets the picture have a name already used in img, such as gcmnone.gif,
        ' without touching that file.
        Dim file As String = Path.Combine(Files.NewFolder(), name)
        Using bitmap As New System.Drawing.Bitmap(42, 40)
            ' Saved as PNG so the icon dialog can load it as a real picture.
            bitmap.Save(file, System.Drawing.Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Selects an icon in dlgImageSet's list: the handler shows it with no message box and fills
    ''' the name box and enables 画像の削除 and the rename button.
    ''' </summary>
    Sub SelectIcon(ByVal d As dlgImageSet, ByVal name As String)
        ' An empty result means choosing the icon raised no message box.
        CollectionAssert.IsEmpty(Within(Sub() d.List1.SelectedIndex = d.List1.Items.IndexOf(name)))
        Assert.IsNotNull(d.Picture1.Image, "the icon is shown")
        Assert.AreEqual(name, d.txtImageName.Text)
        Assert.IsTrue(d.cmdDelete.Enabled And d.cmdNameChange.Enabled)
    End Sub

End Module

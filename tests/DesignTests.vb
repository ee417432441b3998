''' <summary>
''' 設定→デザイン (frmDesign with dlgPalette and dlgFont): the values reach the made calendar's
''' title and style block, gomical-ex.ini on close and the program again on the next start.
''' </summary>
Public Class DesignTests

    Private Const DEFAULT_TITLE As String = "分別ゴミの日カレンダー"

    ''' <summary>Leaves the design as 初期値に戻す makes it, for the tests that come after.</summary>
    <TearDown>
    Public Sub RestoreDefaults()
        ' 初期値に戻す asks before resetting, so Yes is given as the answer to that question, and OK
        ' then keeps the reset design.
        Design(Sub(d)
                   d.cmdDefault.PerformClick()
                   d.cmdOK.PerformClick()
               End Sub, Modal.Reply(DialogResult.Yes))
    End Sub

    <Test>
    Public Sub DesignDialogSetsTheLookOfTheCalendar()
        App.NewCalendar()
        Dim font As String = Nothing
        Dim seen As List(Of String) = Design(
            Sub(d)
                d.txtTitle.Text = "北町のごみカレンダー"
                ' Clicking the first font-colour box opens dlgPalette, which is answered by the
                ' second action below; swatch 15 is what shows up as color:#FF0000 in the page.
                Files.Click(d.picFontColor_0)
                ' Command1_0 opens dlgFont, which is answered by the third action; that action
                ' keeps the first listed font's name for the style check.
                d.Command1_0.PerformClick()
                d.cmbSize_0.Text = "最大"
                d.cmbStyle_0.Text = "両方"
                d.txtLocalName.Text = "北町三丁目"
                d.CheckLocalName.Checked = True
                d.cmbCellStyle.Text = "点線"
                d.cmbBorder.Text = "3"
                d.CheckTableWidth.Checked = True
                d.txtTableWidth.Text = "150"
                d.cmdOK.PerformClick()
            End Sub,
            Sub(p)
                Dim palette As dlgPalette = CType(p, dlgPalette)
                Files.Click(palette.PicPalete(15))
                palette.OKButton.PerformClick()
            End Sub,
            Sub(f)
                Dim fonts As dlgFont = CType(f, dlgFont)
                fonts.List1.SelectedIndex = 0
                font = fonts.List1.Text
                fonts.OKButton.PerformClick()
            End Sub)

        ' Modal.Answer lists the forms in the order they opened, which is also the order in which
        ' Design hands out the answers.
        CollectionAssert.AreEqual({"frmDesign", "dlgPalette", "dlgFont"}, seen)
        Dim page As String = App.MakeCalendar(2026, 5)
        StringAssert.Contains("<title>北町のごみカレンダー</title>", page)
        ' 最大 shows as xx-large and 両方 as italic plus bold in the title's font rule, followed by
        ' the picked font name in quotes.
        StringAssert.Contains("td.title    {font:italic normal bold xx-large """ & font & """;" & vbCrLf & "             color:#FF0000;", page)
        ' With CheckLocalName set, the local name gets its own cell right after the two-column
        ' title cell.
        StringAssert.Contains("<td class=""title"" colspan=""2"">北町のごみカレンダー</td></tr><tr><td class=""local"">北町三丁目</td>", page)
        StringAssert.Contains("table.cal   {width:150mm;", page)
        ' 点線 becomes border-style:dotted, and the border box's 3 becomes 3pt.
        StringAssert.Contains("border-style:dotted;" & vbCrLf & "             border-width:3pt;", page)
    End Sub

    <Test>
    Public Sub CancelKeepsTheDesignAndDefaultsAreRestoredOnlyOnYes()
        App.NewCalendar()
        Design(Sub(d)
                   d.txtTitle.Text = "取り消すタイトル"
                   d.cmbBorder.Text = "5"
                   d.cmdCancel.PerformClick()
               End Sub)
        Assert.AreEqual(DEFAULT_TITLE, strTitleString)
        Assert.AreNotEqual("5", strBorder)

        Dim afterNo As String = Nothing
        Dim seen As List(Of String) = Design(
            Sub(d)
                d.txtTitle.Text = "残るタイトル"
                d.cmbBorder.Text = "5"
                ' The first 初期値に戻す is answered No and leaves the edited title. The second is
                ' answered Yes and resets it, so OK keeps the defaults.
                d.cmdDefault.PerformClick()
                afterNo = d.txtTitle.Text
                d.cmdDefault.PerformClick()
                d.cmdOK.PerformClick()
            End Sub, Modal.Reply(DialogResult.No), Modal.Reply(DialogResult.Yes))

        CollectionAssert.AreEqual({"frmDesign", "MessageBoxForm", "MessageBoxForm"}, seen)
        Assert.AreEqual("残るタイトル", afterNo)
        Assert.AreEqual(DEFAULT_TITLE, strTitleString)
        Assert.AreEqual("1", strBorder)
    End Sub

    <Test>
    Public Sub SizesFallBackToTheirDefaultsAndTheMemoBoxHasItsOwnBorder()
        App.NewCalendar()
        Design(Sub(d)
                   d.CheckTableWidth.Checked = True
                   d.txtTableWidth.Text = "0"
                   d.CheckTDHeight.Checked = True
                   d.txtTDHeight.Text = ""
                   d.CheckCellWidth.Checked = False
                   d.txtMinimumWidth.Text = "25"
                   d.CheckOutput.Checked = True
                   d.CheckMemoHeight.Checked = True
                   d.txtMemoHeight.Text = "0"
                   d.cmbMCellStyle.Text = "凹線"
                   d.cmdOK.PerformClick()
               End Sub)

        Dim page As String = App.MakeCalendar(2026, 5)
        ' A checked size box holding 0 or nothing falls back to its default: 180mm for the table
        ' width, 35mm for the cell height and 40mm for the memo height.
        StringAssert.Contains("table.cal   {width:180mm;", page)
        StringAssert.Contains("td.cal      {height:35mm; border-style:", page)
        ' The minimum width of 25 is written even with CheckCellWidth off.
        StringAssert.Contains("td.week     {width:25mm;", page)
        ' The memo box takes its own border style, so 凹線 shows as inset there.
        StringAssert.Contains("div#memo    {height:40mm; overflow:hidden; border-style:inset;", page)
    End Sub

    <Test>
    Public Sub DesignChangeMarksAnOpenCalendarFileChanged()
        App.NewCalendar()
        Dim main As frmMain = App.Main()
        Dim gcm As String = Path.Combine(Files.NewFolder(), "design.gcm")
        Files.SaveAs(gcm)
        FileAssert.Exists(gcm)
        ' Right after Save As there is nothing to save, so 保存 starts disabled.
        Assert.IsFalse(main.mnuSave.Enabled)

        Design(Sub(d)
                   d.txtLocalName.Text = "南町"
                   d.cmdOK.PerformClick()
               End Sub)

        ' A design change counts as a change to the open calendar file and enables 保存.
        Assert.IsTrue(main.mnuSave.Enabled)
        ' 新規作成 answers いいえ to the save question, so no changed calendar stays open for later
        ' tests.
        App.NewCalendar()
    End Sub

    <Test>
    Public Sub ClosingKeepsTheDesignAndTheNextStartReadsItBack()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Design(Sub(d)
                   d.txtTitle.Text = "保存するタイトル"
                   d.cmbBorder.Text = "4"
                   d.cmbCellStyle.Text = "二重線"
                   d.cmbSize_1.Text = "小"
                   d.cmbStyle_1.Text = "斜体"
                   d.txtLocalName.Text = "西町"
                   d.CheckLocalName.Checked = True
                   d.cmdOK.PerformClick()
               End Sub)

        ' The close is refused after the program's own closing handler has run (it writes the
        ' ini whether or not the close goes on), so the window stays open for the other tests.
        Dim keepOpen As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        AddHandler main.FormClosing, keepOpen
        Try
            Modal.Answer(Sub() main.Close(), Modal.Reply(DialogResult.Cancel))
        Finally
            RemoveHandler main.FormClosing, keepOpen
        End Try
        Assert.IsTrue(main.Visible)
        ' The title is read straight from gomical-ex.ini (section Title, key String), which shows
        ' that the closing handler wrote it.
        Assert.AreEqual("保存するタイトル", GetIniFile(myIniPath, "Title", "String"))

        ' Changed again but not kept: the next start reads what the close kept.
        Design(Sub(d)
                   d.cmdDefault.PerformClick()
                   d.cmdOK.PerformClick()
               End Sub, Modal.Reply(DialogResult.Yes))
        ' A second frmMain, not the default instance, reads the ini on its start, and the empty
        ' list shows that no dialog opened then.
        Dim later As New frmMain()
        CollectionAssert.IsEmpty(Modal.Answer(Sub() later.Show()))
        later.Dispose()

        ' That start sets the shared module fields, so they now hold the kept design rather than
        ' the reset made just before.
        Assert.AreEqual("保存するタイトル", strTitleString)
        Assert.AreEqual("4", strBorder)
        ' Stored values differ from the labels: 二重線 is kept as "double", size 小 as "3", and the
        ' checked local-name box as 1.
        Assert.AreEqual("double", strCellStyle)
        Assert.AreEqual("3", strFontSize(1))
        Assert.AreEqual("斜体", strFontStyle(1))
        Assert.AreEqual("西町", strLocalName)
        Assert.AreEqual(1, bytShowLocalName)
    End Sub

    ''' <summary>設定→デザイン worked by work; the other answers go to the dialogs that work opens.</summary>
    Private Shared Function Design(ByVal work As Action(Of frmDesign), ByVal ParamArray nested() As Action(Of Form)) As List(Of String)
        ' The first answer goes to frmDesign itself, and the nested ones go to the dialogs it
        ' opens, in the order they appear.
        Dim main As frmMain = App.Main()
        Dim answers As New List(Of Action(Of Form)) From {Sub(f) work(CType(f, frmDesign))}
        answers.AddRange(nested)
        Return Modal.Answer(Sub() main.mnuDesign.PerformClick(), answers.ToArray())
    End Function

End Class

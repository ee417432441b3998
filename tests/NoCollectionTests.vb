''' <summary>
''' 設定→回収のない期間の設定 (dlgNone: argNone, intNoneLines, bytNoneSet): the days of a period
''' show gcmnone.gif instead of the rule in the made calendar; the periods are kept in
''' noneterm.csv when the main window closes.
''' </summary>
Public Class NoCollectionTests

    Private savedPeriods() As NoneData
    Private savedLines As Integer
    Private savedSet As Byte

    <SetUp>
    Public Sub KeepPeriods()
        App.Main()
        savedPeriods = argNone
        ' Tests add periods through the dialog, so the period globals are kept here and assigned
        ' back in teardown.
        savedLines = intNoneLines
        savedSet = bytNoneSet
    End Sub

    <TearDown>
    Public Sub PutPeriodsBack()
        argNone = savedPeriods
        intNoneLines = savedLines
        bytNoneSet = savedSet
    End Sub

    ''' <summary>Enters a period through dlgNone, picking both days with dlgCalendar.</summary>
    Private Shared Sub AddPeriod(ByVal first As Date, ByVal last As Date, ByVal category As String)
        ' The dates are picked with dlgCalendar, which each date button opens. 登録 puts the period
        ' in the list and OK stores the list.
        Settings.Dialog(Of dlgNone)(App.Main().mnuNone,
                                    Sub(d)
                                        Settings.Press(d.cmdDateStart, Settings.Pick(first))
                                        Settings.Press(d.cmdDateEnd, Settings.Pick(last))
                                        d.cmbCategory.Text = category
                                        Settings.Press(d.cmd登録)
                                        Settings.Press(d.OKButton)
                                    End Sub)
    End Sub

    ''' <summary>
    ''' 終了 answered キャンセル if the calendar asks to be saved; the close is stopped in any case
    ''' after the program's FormClosing, which writes its files (noneterm.csv among them) first.
    ''' </summary>
    Private Shared Sub AttemptClose()
        Dim main As frmMain = App.Main()
        ' Added after the program's own FormClosing handler, so it runs after that handler has
        ' written its files. Cancelling the close keeps the main window for later tests.
        Dim stay As FormClosingEventHandler = Sub(s, e) e.Cancel = True
        AddHandler main.FormClosing, stay
        Try
            Modal.Answer(Sub() main.cmdQuit.PerformClick(), Modal.Reply(DialogResult.Cancel))
        Finally
            ' Removed in Finally so a failed close attempt cannot leave the window unable to
            ' close.
            RemoveHandler main.FormClosing, stay
        End Try
    End Sub

    <Test>
    Public Sub APeriodLeavesItsDaysWithoutCollection()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Rule(main.ToolStripButton1, "月", "燃やせるごみ")
        ' The rule is every 月, and the period covers two Mondays, day 14 and day 21. Both ends
        ' count as inside the period.
        AddPeriod(#12/14/2026#, #12/21/2026#, "[すべて]")

        Dim page As String = App.MakeCalendar(2026, 12)
        For Each day As Integer In {14, 21}
            StringAssert.Contains("img/gcmnone.gif", Settings.Cell(page, day))
            StringAssert.DoesNotContain("燃やせるごみ", Settings.Cell(page, day))
        Next
        ' Days 7 and 28 are Mondays outside the period, so the rule still shows there.
        For Each day As Integer In {7, 28}
            StringAssert.Contains("燃やせるごみ", Settings.Cell(page, day))
        Next
    End Sub

    <Test>
    Public Sub APeriodForOneCategoryStopsOnlyThatCategory()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Rule(main.ToolStripButton1, "月", "燃やせるごみ")
        main.cmbWeekName_1.Text = "月"
        main.cmbText_1.Text = "空きかん"
        ' Only 空きかん is stopped on day 14: the icon shows beside 燃やせるごみ. Day 21, outside the
        ' one-day period, still has 空きかん.
        AddPeriod(#12/14/2026#, #12/14/2026#, "空きかん")

        Dim page As String = App.MakeCalendar(2026, 12)
        StringAssert.Contains("燃やせるごみ", Settings.Cell(page, 14))
        StringAssert.Contains("img/gcmnone.gif", Settings.Cell(page, 14))
        StringAssert.DoesNotContain("空きかん", Settings.Cell(page, 14))
        StringAssert.Contains("空きかん", Settings.Cell(page, 21))
    End Sub

    <Test>
    Public Sub RegisterRefusesAMissingStartEndOrCategory()
        Dim main As frmMain = App.Main()
        Dim messages As New List(Of String)
        Dim rows As Integer
        Settings.Dialog(Of dlgNone)(main.mnuNone,
                                    Sub(d)
                                        ' Each press adds one missing part: start, then end, then
                                        ' nothing for the category. The three messages come in
                                        ' that order.
                                        Settings.Press(d.cmd登録, Settings.Note(messages))
                                        Settings.Press(d.cmdDateStart, Settings.Pick(#12/14/2026#))
                                        Settings.Press(d.cmd登録, Settings.Note(messages))
                                        Settings.Press(d.cmdDateEnd, Settings.Pick(#12/21/2026#))
                                        Settings.Press(d.cmd登録, Settings.Note(messages))
                                        rows = d.ListView1.Items.Count
                                        d.CancelButton_Renamed.PerformClick()
                                    End Sub)

        CollectionAssert.AreEqual({"開始日を正しく指定して下さい.", "終了日を正しく指定して下さい.", "分別の種類を正しく指定して下さい."}, messages)
        ' The list shows only the stored periods, so its row count equals intNoneLines when none
        ' of the three presses registered anything.
        Assert.AreEqual(intNoneLines, rows)
    End Sub

    <Test>
    Public Sub AListedPeriodChosenAgainIsOverwrittenInPlace()
        Dim main As frmMain = App.Main()
        AddPeriod(#12/14/2026#, #12/21/2026#, "[すべて]")
        Settings.Dialog(Of dlgNone)(main.mnuNone,
                                    Sub(d)
                                        d.ListView1.Items(d.ListView1.Items.Count - 1).Selected = True
                                        d.cmbCategory.Text = "燃やせるごみ"
                                        ' A selected row makes 登録 ask whether to overwrite. はい
                                        ' replaces the row, so the count is only one more than
                                        ' before AddPeriod.
                                        Settings.Press(d.cmd登録, Modal.Reply(DialogResult.Yes))
                                        Settings.Press(d.OKButton)
                                    End Sub)

        Assert.AreEqual(savedLines + 1, intNoneLines)
        Dim period As NoneData = argNone(intNoneLines - 1)
        Assert.AreEqual(#12/14/2026#, period.dtNStartDate)
        Assert.AreEqual(#12/21/2026#, period.dtNEndDate)
        Assert.AreEqual("燃やせるごみ", period.strNCategory)
    End Sub

    <Test>
    Public Sub ACloseAttemptKeepsThePeriodsInNonetermCsv()
        AddPeriod(#12/14/2026#, #12/21/2026#, "[すべて]")
        AttemptClose()

        ' Each period is one CSV line of quoted fields, with the dates written between # signs.
        CollectionAssert.Contains(File.ReadAllLines(Path.Combine(App.DataFolder(), "noneterm.csv")), """#2026/12/14#"",""#2026/12/21#"",""[すべて]""")
        Assert.IsTrue(App.Main().Visible)
    End Sub

    <Test>
    Public Sub DeletingEveryPeriodBringsTheRuleBackAndDropsNonetermCsv()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Rule(main.ToolStripButton1, "月", "燃やせるごみ")
        AddPeriod(#12/14/2026#, #12/14/2026#, "[すべて]")
        Settings.Dialog(Of dlgNone)(main.mnuNone,
                                    Sub(d)
                                        Do While d.ListView1.Items.Count > 0
                                            d.ListView1.Items(0).Selected = True
                                            ' Each 削除 asks first; the loop answers はい until the
                                            ' list is empty.
                                            Settings.Press(d.cmd削除, Modal.Reply(DialogResult.Yes))
                                        Loop
                                        Settings.Press(d.OKButton)
                                    End Sub)
        AttemptClose()

        Assert.AreEqual(0, intNoneLines)
        Assert.AreEqual(0, bytNoneSet)
        StringAssert.Contains("燃やせるごみ", Settings.Cell(App.MakeCalendar(2026, 12), 14))
        ' With no periods left the close attempt removes noneterm.csv instead of writing it, and
        ' bytNoneSet is 0.
        Assert.IsFalse(File.Exists(Path.Combine(App.DataFolder(), "noneterm.csv")))
    End Sub

End Class

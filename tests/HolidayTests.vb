''' <summary>
''' 設定→祝祭日の確認と編集 (dlgHoliday with the dlgCalendar picker): the holidays (argHoliday,
''' intHolidayLines) and their names on the made calendar (祝祭日名を出力, bytHolidayLetter).
''' </summary>
Public Class HolidayTests

    ''' <summary>
    ''' The holiday list, its live count and the names flag are shared state, so each is kept before
    ''' every test and put back after it.
    ''' </summary>
    Private savedHolidays() As HolidayData
    Private savedLines As Integer
    Private savedLetter As Byte

    <SetUp>
    Public Sub KeepHolidays()
        App.Main()
        ' Clone gives a separate array, so a test that replaces argHoliday or its items leaves
        ' savedHolidays as it was.
        savedHolidays = CType(argHoliday.Clone(), HolidayData())
        savedLines = intHolidayLines
        savedLetter = bytHolidayLetter
    End Sub

    <TearDown>
    Public Sub PutHolidaysBack()
        argHoliday = savedHolidays
        intHolidayLines = savedLines
        bytHolidayLetter = savedLetter
    End Sub

    <Test>
    Public Sub HolidayAddedWithThePickerShowsItsNameOnTheCalendar()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Dialog(Of dlgHoliday)(main.mnuHoliday,
                                       Sub(d)
                                           ' The date comes from the dlgCalendar picker, which
                                           ' Pick answers. 登録 then adds the named day, and OK with
                                           ' CheckHLetter on keeps names for the calendar.
                                           Settings.Press(d.cmdDate, Settings.Pick(#12/10/2026#))
                                           d.txtName.Text = "ごみゼロの日"
                                           Settings.Press(d.cmd登録)
                                           d.CheckHLetter.Checked = True
                                           Settings.Press(d.OKButton)
                                       End Sub)

        ' MakeCalendar builds the month page as HTML, and Cell picks the cell for the given day.
        Dim page As String = App.MakeCalendar(2026, 12)
        StringAssert.Contains("<font color=""red"">10</font><span class=""holiday"">&nbsp;ごみゼロの日</span>", Settings.Cell(page, 10))
    End Sub

    <Test>
    Public Sub WithoutHolidayNamesTheDayIsOnlyRed()
        Dim main As frmMain = App.Main()
        Settings.Dialog(Of dlgHoliday)(main.mnuHoliday,
                                       Sub(d)
                                           ' With the box off, a holiday keeps its red number but
                                           ' shows no name.
                                           d.CheckHLetter.Checked = False
                                           Settings.Press(d.OKButton)
                                       End Sub)

        Dim day As String = Settings.Cell(App.MakeCalendar(2027, 1), 1)
        StringAssert.Contains("valign=top><font color=""red"">1</font></td>", day, "元日, a Friday, in red")
        StringAssert.DoesNotContain("元日", day)
    End Sub

    <Test>
    Public Sub RegisterRefusesAMissingDateAMissingNameAndAComma()
        Dim main As frmMain = App.Main()
        Dim messages As New List(Of String)
        Dim rows As Integer
        Settings.Dialog(Of dlgHoliday)(main.mnuHoliday,
                                       Sub(d)
                                           ' Each 登録 is tried with one thing wrong: first no date
                                           ' picked, then an empty name, then a name with a comma.
                                           ' Note collects each message in turn.
                                           d.txtName.Text = "休み"
                                           Settings.Press(d.cmd登録, Settings.Note(messages))
                                           Settings.Press(d.cmdDate, Settings.Pick(#12/10/2026#))
                                           d.txtName.Text = ""
                                           Settings.Press(d.cmd登録, Settings.Note(messages))
                                           d.txtName.Text = "休み,祭り"
                                           Settings.Press(d.cmd登録, Settings.Note(messages))
                                           ' The count is taken before cancelling, so it shows
                                           ' that nothing reached the list while the dialog was
                                           ' open.
                                           rows = d.ListView1.Items.Count
                                           d.CancelButton_Renamed.PerformClick()
                                       End Sub)

        CollectionAssert.AreEqual({"日付を正しく指定して下さい.", "祝祭実名をを正しく指定して下さい.", "カンマは使用できません."}, messages)
        Assert.AreEqual(intHolidayLines, rows)
    End Sub

    <Test>
    Public Sub AChosenRowIsOverwrittenOrDeletedAndOKKeepsTheRest()
        Dim main As frmMain = App.Main()
        ' The deleted entry is taken before the dialog opens, because the delete changes
        ' argHoliday.
        Dim deleted As HolidayData = argHoliday(1)
        Settings.Dialog(Of dlgHoliday)(main.mnuHoliday,
                                       Sub(d)
                                           ' Choosing a row loads it into the fields, so 登録 asks
                                           ' whether to overwrite. はい changes the name and keeps
                                           ' the date.
                                           Settings.ClickRow(d.ListView1, 0)
                                           d.txtName.Text = "がんじつ"
                                           Settings.Press(d.cmd登録, Modal.Reply(DialogResult.Yes))
                                           Settings.ClickRow(d.ListView1, 1)
                                           ' 削除 asks as well, and はい removes row 1, which cuts
                                           ' intHolidayLines by one.
                                           Settings.Press(d.cmd削除, Modal.Reply(DialogResult.Yes))
                                           Settings.Press(d.OKButton)
                                       End Sub)

        Assert.AreEqual(savedLines - 1, intHolidayLines)
        Assert.AreEqual("がんじつ", argHoliday(0).strHName)
        Assert.AreEqual(savedHolidays(0).dtHDate, argHoliday(0).dtHDate)
        ' Only the first intHolidayLines entries are live, so only those are searched.
        CollectionAssert.DoesNotContain(argHoliday.Take(intHolidayLines).Select(Function(h) h.dtHDate), deleted.dtHDate)
    End Sub

    <Test>
    Public Sub AnEntryWithNoNameIsNotListedAndTheOthersKeepTheirNames()
        argHoliday = {New HolidayData With {.dtHDate = #1/1/2027#, .strHName = ""},
                      New HolidayData With {.dtHDate = #1/11/2027#, .strHName = "成人の日"},
                      New HolidayData With {.dtHDate = #2/11/2027#, .strHName = "建国記念の日"}}
        ' The count is set by hand to match the three entries above.
        intHolidayLines = 3
        Dim rows As New List(Of String)
        Settings.Dialog(Of dlgHoliday)(App.Main().mnuHoliday,
                                       Sub(d)
                                           rows.AddRange(d.ListView1.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text & " " & i.SubItems(1).Text))
                                           d.CancelButton_Renamed.PerformClick()
                                       End Sub)

        CollectionAssert.AreEqual({"2027/01/11 成人の日", "2027/02/11 建国記念の日"}, rows)
    End Sub

    <Test>
    Public Sub HolidaysRegisteredOneAfterAnotherIntoAnEmptyListAreAllKept()
        ' Zero lines empties the list without touching the array.
        intHolidayLines = 0
        Settings.Dialog(Of dlgHoliday)(App.Main().mnuHoliday,
                                       Sub(d)
                                           For Each name As String In {"一の日", "二の日", "三の日"}
                                               ' The date moves one day further for each listed
                                               ' row, so no two registrations share a date.
                                               Settings.Press(d.cmdDate, Settings.Pick(#12/1/2026#.AddDays(d.ListView1.Items.Count)))
                                               d.txtName.Text = name
                                               Settings.Press(d.cmd登録)
                                               ' 新規 after the second name clears the chosen row, so
                                               ' the third registration follows 新規 rather than a
                                               ' previous 登録.
                                               If name = "二の日" Then Settings.Press(d.cmd新規)
                                           Next
                                           Settings.Press(d.OKButton)
                                       End Sub)

        Assert.AreEqual(3, intHolidayLines)
        ' The whole array is compared, so it must hold exactly these three names, in order.
        CollectionAssert.AreEqual({"一の日", "二の日", "三の日"}, argHoliday.Select(Function(h) h.strHName))
    End Sub

    <Test>
    Public Sub DataUpdateOpensTheHolidayDataPage()
        Dim main As frmMain = App.Main()
        Dim log As String = App.RecordOpener()
        Settings.Dialog(Of dlgHoliday)(main.mnuHoliday,
                                       Sub(d)
                                           Settings.Press(d.ButtonGetData)
                                           d.CancelButton_Renamed.PerformClick()
                                       End Sub)

        ' The open lands after the click returns, so the log is polled until its one line is
        ' there.
        App.WaitFor(Function() File.ReadAllLines(log).Length = 1)
        CollectionAssert.AreEqual({"http://download.example/index.html#gom"}, File.ReadAllLines(log))
    End Sub

End Class

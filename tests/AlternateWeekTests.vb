''' <summary>
''' 設定→隔週の基準日設定 (dlgEveryOther with dlgCalendar, strEveryOther) and the alternate-week
''' panels 10 and 11 (隔週(表), 隔週(裏)) in the made calendar.
''' </summary>
Public Class AlternateWeekTests

    Private savedBase As String

    ''' <summary>
    ''' App.Main runs first, so the base date saved is the one the started program loaded. The
    ''' teardown puts it back because strEveryOther is shared module state that later tests see.
    ''' </summary>
    <SetUp>
    Public Sub KeepBase()
        App.Main()
        savedBase = strEveryOther
    End Sub

    <TearDown>
    Public Sub PutBaseBack()
        strEveryOther = savedBase
    End Sub

    <Test>
    Public Sub TheBaseDatesWeekAndEveryOtherWeekFromItAreTheFrontWeeks()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Settings.Dialog(Of dlgEveryOther)(main.mnuEveryOther,
                                          Sub(d)
                                              ' The picked base date is a Wednesday. Its week,
                                              ' which holds Monday the 7th, is the front week for
                                              ' panel 10 (隔週(表)), and the weeks on either side
                                              ' belong to panel 11.
                                              Settings.Press(d.cmdCal, Settings.Pick(#12/9/2026#))
                                              Settings.Press(d.OKButton)
                                          End Sub)
        Settings.Rule(main.ToolStripButton10, "月", "燃やせるごみ")
        Settings.Rule(main.ToolStripButton11, "月", "空きかん")

        ' strEveryOther keeps the picked date as text in yyyy/MM/dd form.
        Assert.AreEqual("2026/12/09", strEveryOther)
        Dim page As String = App.MakeCalendar(2026, 12)
        For Each day As Integer In {7, 21}
            StringAssert.Contains("燃やせるごみ", Settings.Cell(page, day))
            StringAssert.DoesNotContain("空きかん", Settings.Cell(page, day))
        Next
        ' Mondays 14 and 28 are one and three weeks from the base week, so they are back weeks and
        ' hold only panel 11's category.
        For Each day As Integer In {14, 28}
            StringAssert.Contains("空きかん", Settings.Cell(page, day))
            StringAssert.DoesNotContain("燃やせるごみ", Settings.Cell(page, day))
        Next
        ' Monday the 4th of the next month is one week after the 28th, a back week, so it is a
        ' front week again: the alternation is counted from the base date and does not restart
        ' each month.
        StringAssert.Contains("燃やせるごみ", Settings.Cell(App.MakeCalendar(2027, 1), 4), "the weeks run on into the next month")
    End Sub

    <Test>
    Public Sub WithoutABaseDateThePanelSaysSoAndNeitherHalfIsPlaced()
        Dim main As frmMain = App.Main()
        strEveryOther = ""
        Settings.Dialog(Of dlgEveryOther)(main.mnuEveryOther, Sub(d) Settings.Press(d.OKButton))
        Assert.AreEqual("", strEveryOther, "OK on (未指定) keeps no date")
        App.NewCalendar()
        Dim messages As New List(Of String)
        ' Pressing panel 11's button while no base date is set shows the message collected here,
        ' and the assertion below expects it to be the only one.
        Modal.Answer(Sub() main.ToolStripButton11.PerformClick(), Settings.Note(messages))
        main.cmbWeekName_0.Text = "月"
        main.cmbText_0.Text = "空きかん"
        Settings.Rule(main.ToolStripButton10, "月", "燃やせるごみ")

        CollectionAssert.AreEqual({"隔週の基準日が設定されていません."}, messages)
        Dim page As String = App.MakeCalendar(2026, 12)
        ' Without a base date, neither category appears anywhere in the page, not just in the
        ' Monday cells.
        StringAssert.DoesNotContain("燃やせるごみ", page)
        StringAssert.DoesNotContain("空きかん", page)
    End Sub

    <Test>
    Public Sub ThePickerOpensOnTheBaseDateAndCancelKeepsIt()
        Dim main As frmMain = App.Main()
        strEveryOther = "2026/11/02"
        Dim shown As String = Nothing
        Dim opened As Date
        Settings.Dialog(Of dlgEveryOther)(main.mnuEveryOther,
                                          Sub(d)
                                              shown = d.lblOmoteDay.Text
                                              Settings.Press(d.cmdCal, Sub(c)
                                                                           ' SelectionStart is read before a new date is
                                                                           ' picked, so it is the date the picker opened on.
                                                                           opened = CType(c, dlgCalendar).MonthCalendar1.SelectionStart
                                                                           Settings.Pick(#12/9/2026#)(c)
                                                                       End Sub)
                                              ' Cancel comes after the pick, so the asserts below
                                              ' show that the picked date reached neither the
                                              ' label nor strEveryOther.
                                              Settings.Press(d.CancelButton_Renamed)
                                          End Sub)

        Assert.AreEqual("2026/11/02", shown)
        Assert.AreEqual(#11/2/2026#, opened)
        Assert.AreEqual("2026/11/02", strEveryOther)
    End Sub

End Class

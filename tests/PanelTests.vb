''' <summary>
''' Checks that each rule panel keeps its own rows. Rows typed on the first panel vanish when 第１ is
''' shown and come back when 毎週(1) is chosen again. The globals keep the two panels' first rows at
''' different slots, 0 and 5. The special-day panel swaps the weekday list for (なし) and the days 1
''' to 31, and keeps its choice in strCmbSpecial. Both switching paths are tried, the toolbar button
''' and the menu item, and both are checked to stay in step.
''' </summary>
Public Class PanelTests

    <Test>
    Public Sub SwitchingPanelsKeepsEachPanelsOwnRows()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Dim first As String = main.cmbText_0.Items(1).ToString()
        Dim second As String = main.cmbText_0.Items(2).ToString()

        main.cmbWeekName_0.Text = "月"
        main.cmbText_0.Text = first
        main.ToolStripButton3.PerformClick()
        Dim shownOnDai1 As String = main.cmbWeekName_0.Text & main.cmbText_0.Text
        main.cmbWeekName_0.Text = "水"
        main.cmbText_0.Text = second
        main.mnuEveryWeek1.PerformClick()

        Assert.AreEqual("", shownOnDai1, "第１ starts with its own empty rows")
        Assert.AreEqual("月", main.cmbWeekName_0.Text)
        Assert.AreEqual(first, main.cmbText_0.Text)
        Assert.IsTrue(main.ToolStripButton1.Checked And main.mnuEveryWeek1.Checked)
        Assert.IsFalse(main.ToolStripButton3.Checked Or main.mnuDai1.Checked)
        Assert.AreEqual("月", strCmbWeekName(0))
        Assert.AreEqual(first, strCmbText(0))
        Assert.AreEqual("水", strCmbWeekName(5))
        Assert.AreEqual(second, strCmbText(5))
    End Sub

    <Test>
    Public Sub SpecialDayPanelOffersTheDaysOfTheMonth()
        Dim main As frmMain = App.Main()
        App.NewCalendar()

        main.ToolStripButton12.PerformClick()
        Dim days As Integer = main.cmbWeekName_0.Items.Count
        main.cmbWeekName_0.Text = "31"
        main.ToolStripButton1.PerformClick()

        Assert.AreEqual(32, days, "(なし) and the days 1 to 31")
        Assert.AreEqual("31", strCmbSpecial(0))
        Assert.AreEqual("日", main.cmbWeekName_0.Items(1).ToString(), "the weekday list is back on 毎週(1)")
    End Sub

End Class

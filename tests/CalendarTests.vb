''' <summary>
''' Checks that panel rules reach the made HTML calendar, using the first two categories from
''' cmbText_0. DaysWith finds the days by searching each day's cell, 1 to 31.
''' </summary>
Public Class CalendarTests

    ''' <summary>The days of December whose cell in the made calendar holds the text.</summary>
    Private Shared Function DaysWith(ByVal page As String, ByVal text As String) As List(Of Integer)
        Return Enumerable.Range(1, 31).Where(Function(day) Settings.Cell(page, day).Contains(text)).ToList()
    End Function

    <Test>
    Public Sub RulesOfThePanelsReachTheMadeCalendarOnTheirDays()
        Dim main As frmMain = App.Main()
        App.NewCalendar()
        Dim weekly As String = main.cmbText_0.Items(1).ToString()
        Dim second As String = main.cmbText_0.Items(2).ToString()
        main.cmbWeekName_0.Text = "月"
        main.cmbText_0.Text = weekly
        main.ToolStripButton4.PerformClick()
        main.cmbWeekName_0.Text = "水"
        main.cmbText_0.Text = second

        Dim page As String = App.MakeCalendar(2026, 12)

        StringAssert.Contains("2026年12月", page)
        ' December's Mondays are 7, 14, 21 and 28, and its second Wednesday is the 9th.
        CollectionAssert.AreEqual({7, 14, 21, 28}, DaysWith(page, weekly))
        CollectionAssert.AreEqual({9}, DaysWith(page, second), "第２水曜日")
    End Sub

End Class

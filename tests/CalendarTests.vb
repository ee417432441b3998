Imports System.Text.RegularExpressions

Public Class CalendarTests

    ''' <summary>The days of the made calendar whose cell holds the text.</summary>
    Private Shared Function DaysWith(ByVal page As String, ByVal text As String) As List(Of Integer)
        Dim days As New List(Of Integer)
        For Each cell As String In Regex.Split(page, "<td class=""cal""")
            Dim day As Match = Regex.Match(cell, "valign=top>(?:<font color=""red"">)?(\d+)")
            If day.Success AndAlso cell.Contains(text) Then days.Add(CInt(day.Groups(1).Value))
        Next
        Return days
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
        CollectionAssert.AreEqual({7, 14, 21, 28}, DaysWith(page, weekly))
        CollectionAssert.AreEqual({9}, DaysWith(page, second), "第２水曜日")
    End Sub

End Class

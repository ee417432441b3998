''' <summary>
''' The data folder on a first start: the program copies its icon folder and holiday.csv into the
''' empty data folder and reads the holidays.
''' </summary>
Public Class DataFilesTests

    <Test>
    Public Sub FirstStartCopiesTheDataFilesAndReadsTheHolidays()
        App.Main()
        Dim folder As String = App.DataFolder()

        FileAssert.Exists(Path.Combine(folder, "img", "gcmnone.gif"))
        FileAssert.Exists(Path.Combine(folder, "holiday.csv"))
        FileAssert.Exists(Path.Combine(folder, "gomical-ex.ini"))
        Assert.Greater(intHolidayLines, 0)
        Assert.AreNotEqual("", argHoliday(0).strHName)
    End Sub

End Class

Public Class StartTests

    Private Const KEY As String = "Software\MQ SolmeLor\Gomical"

    <Test>
    Public Sub FirstStartBeginsTheTrialAndOpensTheMainWindow()
        Dim main As frmMain = App.Main()

        CollectionAssert.AreEqual({"dlgInfo"}, App.StartDialogs)
        Assert.IsTrue(main.Enabled, "the splash enables the main window")
        StringAssert.Contains("試用を開始しました", App.StartTitle)
        Assert.AreEqual("7", GetReg(-2147483647, KEY, "Flag"))
        Assert.AreEqual(Today, String2Date(GetReg(-2147483647, KEY, "S")))
    End Sub

End Class

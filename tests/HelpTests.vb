''' <summary>
''' The ヘルプ menu: the help file and readme from the program's folder and the two web pages go to
''' the desktop's opener; バージョン情報 shows dlgVersion.
''' </summary>
Public Class HelpTests

    <Test>
    Public Sub HelpMenuOpensTheHelpFileTheReadmeAndTheWebPages()
        ' RecordOpener returns a log of every target handed to the desktop opener, one per line,
        ' so the test can check the targets without opening anything.
        Dim log As String = App.RecordOpener()
        Dim main As frmMain = App.Main()

        ' No handlers are passed, so all four items must open their targets without any dialog.
        Dim seen As List(Of String) = Modal.Answer(
            Sub()
                main.mnuHelp.PerformClick()
                main.mnuReadme.PerformClick()
                main.mnuWebsite.PerformClick()
                main.MenuItemGetHoliday.PerformClick()
            End Sub)

        CollectionAssert.IsEmpty(seen)
        ' The opens finish after the clicks return, so the log is polled until all four lines are
        ' there.
        App.WaitFor(Function() File.ReadAllLines(log).Length = 4)
        ' The program's folder is the test output folder, where the build copies both files.
        Dim folder As String = TestContext.CurrentContext.TestDirectory
        ' AreEquivalent ignores order, because the four opens may land in the log in any order.
        CollectionAssert.AreEquivalent({Path.Combine(folder, "GomicalEx.chm"), Path.Combine(folder, "readme.txt"),
                                        "http://www.maker-site.example/", "http://download.example/index.html#gom"},
                                       File.ReadAllLines(log))
    End Sub

    <Test>
    Public Sub MissingHelpFileAndReadmeAreReportedNotOpened()
        Dim log As String = App.RecordOpener()
        Dim main As frmMain = App.Main()
        Dim folder As String = TestContext.CurrentContext.TestDirectory
        Dim texts As New List(Of String)
        Dim note As Action(Of Form) = Sub(f)
                                          texts.Add(Modal.MessageText(f))
                                          f.DialogResult = DialogResult.OK
                                      End Sub
        ' Both files are moved aside and then moved back in Finally, so later tests still find
        ' them.
        File.Move(Path.Combine(folder, "GomicalEx.chm"), Path.Combine(folder, "GomicalEx.chm.away"))
        File.Move(Path.Combine(folder, "readme.txt"), Path.Combine(folder, "readme.txt.away"))
        Try
            ' The same handler answers both messages and records each text in the order shown.
            Modal.Answer(Sub()
                             main.mnuHelp.PerformClick()
                             main.mnuReadme.PerformClick()
                         End Sub, note, note)
        Finally
            File.Move(Path.Combine(folder, "GomicalEx.chm.away"), Path.Combine(folder, "GomicalEx.chm"))
            File.Move(Path.Combine(folder, "readme.txt.away"), Path.Combine(folder, "readme.txt"))
        End Try

        Assert.AreEqual(2, texts.Count)
        StringAssert.StartsWith("ヘルプファイル(GomicalEx.chm)が存在しないか", texts(0))
        StringAssert.StartsWith("readme.txt が存在しないか", texts(1))
        ' An empty log cannot be waited for, so a short pause gives any stray open time to show up
        ' before the check.
        Threading.Thread.Sleep(300)
        CollectionAssert.IsEmpty(File.ReadAllLines(log))
    End Sub

    <Test>
    Public Sub VersionDialogShowsTheProgramsVersion()
        Dim main As frmMain = App.Main()
        Dim shown As String = Nothing
        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuVersion.PerformClick(),
            Sub(f)
                Dim version As dlgVersion = CType(f, dlgVersion)
                shown = version.lblVersion.Text
                version.OKButton.PerformClick()
            End Sub)

        CollectionAssert.AreEqual({"dlgVersion"}, seen)
        ' The label must show the main program's assembly version.
        Assert.AreEqual("バージョン " & GetType(frmMain).Assembly.GetName().Version.ToString(), shown)
        ' After OK the shared default instance of the dialog is hidden.
        Assert.IsFalse(Global.GomicalEx.My.MyProject.Forms.dlgVersion.Visible)
    End Sub

End Class

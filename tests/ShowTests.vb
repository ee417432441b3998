''' <summary>
''' 表示 and 実行→ブラウザで表示: the made calendar (temp.html) in the print browser frmOrgBrowser
''' or in the browser chosen in 設定→ブラウザの選択 (dlgBrowser).
''' </summary>
Public Class ShowTests

    ''' <summary>
    ''' Both the print-browser route and the chosen-browser route answer a missing temp.html with
    ''' this same message, so the last test expects it twice.
    ''' </summary>
    Private Const NOTHING_TO_SHOW As String = "表示すべきデータがありません"

    <TearDown>
    Public Sub BackToThePrintBrowser()
        ' Printer() always hands back the same default instance, so quitting here keeps the next
        ' test from finding it already shown; checking RadioButton1 puts the setting back to the
        ' print browser.
        If Printer().Visible Then Printer().ButtonQuit.PerformClick()
        ChooseBrowser(Sub(b) b.RadioButton1.Checked = True)
    End Sub

    <Test>
    Public Sub ShowOpensTheMadeCalendarInThePrintBrowser()
        ChooseBrowser(Sub(b) b.RadioButton1.Checked = True)
        App.MakeCalendar(2026, 5)
        Dim main As frmMain = App.Main()

        ' Modal.Answer returns the names of the modal forms that appeared, so an empty list means
        ' ButtonShow opened the calendar without any message box.
        CollectionAssert.IsEmpty(Modal.Answer(Sub() main.ButtonShow.PerformClick()))

        Dim browser As frmOrgBrowser = Printer()
        Assert.IsTrue(browser.Visible)
        Assert.AreEqual("印刷用ブラウザ", browser.Text)
        ' Backslashes become slashes so the comparison holds whichever separator the status label
        ' shows.
        Assert.AreEqual(App.DataFolder() & "/temp.html", browser.ToolStripStatusLabel1.Text.Replace("\", "/"))
        CollectionAssert.IsEmpty(Modal.Answer(Sub() browser.ButtonReLoad.PerformClick()))

        Dim text As String = Nothing
        ' A second request while the print browser is open brings up a message instead of a second
        ' window, and the message is answered with OK.
        Modal.Answer(Sub() main.MenuItemBrowser.PerformClick(), Sub(f)
                                                                    text = Modal.MessageText(f)
                                                                    f.DialogResult = DialogResult.OK
                                                                End Sub)
        Assert.AreEqual("印刷用ブラウザはすでに起動しています。", text)
        ' AreSame checks that the open default instance was reused and not replaced.
        Assert.AreSame(browser, Printer())

        browser.ButtonQuit.PerformClick()
        Assert.IsFalse(browser.Visible)
    End Sub

    <Test>
    Public Sub PrintBrowserKeepsItsSize()
        ChooseBrowser(Sub(b) b.RadioButton1.Checked = True)
        App.MakeCalendar(2026, 5)
        Dim main As frmMain = App.Main()

        main.ButtonShow.PerformClick()
        ' Resizing and then quitting writes the size into WB_Width and WB_Height, and the next
        ' ButtonShow reads it back, so 900 by 700 survives the round trip.
        Printer().Size = New Drawing.Size(900, 700)
        Printer().ButtonQuit.PerformClick()
        Assert.AreEqual(900, Global.GomicalEx.My.MySettings.Default.WB_Width)
        Assert.AreEqual(700, Global.GomicalEx.My.MySettings.Default.WB_Height)

        main.ButtonShow.PerformClick()
        Assert.AreEqual(New Drawing.Size(900, 700), Printer().Size)
    End Sub

    <Test>
    Public Sub ChosenBrowserIsStartedOnTheMadeCalendar()
        Dim main As frmMain = App.Main()
        Dim log As String = Nothing
        ' StandInBrowser sets log through ByRef to the file that its script appends to.
        Dim stand As String = StandInBrowser(log)

        ' cmdBR opens a file dialog inside dlgBrowser, and Modal.FileName(stand) answers it, which
        ' is why seen lists dlgBrowser and then DialogForm.
        Dim seen As List(Of String) = ChooseBrowser(Sub(b)
                                                        b.cmdBR.PerformClick()
                                                        b.RadioButton2.Checked = True
                                                    End Sub, Modal.FileName(stand))
        CollectionAssert.AreEqual({"dlgBrowser", "DialogForm"}, seen)
        ' With RadioButton2 checked, bytUsedBrowser is 1 and strBrowserPath keeps the picked file.
        Assert.AreEqual(1, bytUsedBrowser)
        Assert.AreEqual(stand, strBrowserPath)

        App.MakeCalendar(2026, 5)
        CollectionAssert.IsEmpty(Modal.Answer(Sub() main.ButtonShow.PerformClick()))
        ' The script runs as a separate process, so the test waits until its log file exists
        ' before reading it.
        App.WaitFor(Function() File.Exists(log))
        ' The browser is given the file URI of temp.html, which the script echoes on one line, and
        ' Trim drops the newline that echo adds.
        Assert.AreEqual(New Uri(App.DataFolder() & "/temp.html").AbsoluteUri, File.ReadAllText(log).Trim())
        Assert.IsFalse(Printer().Visible)

        ' The chosen browser has gone since: the failure is reported.
        File.Delete(stand)
        Dim text As String = Nothing
        Modal.Answer(Sub() main.MenuItemBrowser.PerformClick(), Sub(f)
                                                                    text = Modal.MessageText(f)
                                                                    f.DialogResult = DialogResult.OK
                                                                End Sub)
        ' Only the start of the message is fixed, so StartsWith ignores whatever follows it.
        StringAssert.StartsWith("ブラウザを起動できませんでした.", text)
    End Sub

    <Test>
    Public Sub OtherBrowserWithNoBrowserChosenFallsBackToThePrintBrowser()
        Dim main As frmMain = App.Main()
        ' A browser chosen once and gone since: the dialog shows no browser to use.
        Dim log As String = Nothing
        Dim stand As String = StandInBrowser(log)
        ' This first pass only picks the file and leaves the print browser selected, so after the
        ' delete the second pass finds the file gone.
        ChooseBrowser(Sub(b) b.cmdBR.PerformClick(), Modal.FileName(stand))
        File.Delete(stand)
        Dim shown As String = Nothing
        ChooseBrowser(Sub(b)
                          shown = b.lblBRPath.Text
                          b.RadioButton2.Checked = True
                      End Sub)
        ' lblBRPath and strBrowserPath are both empty even though RadioButton2 is checked, and
        ' ButtonShow then opens the print browser with no message.
        Assert.AreEqual("", shown)
        Assert.AreEqual("", strBrowserPath)
        App.MakeCalendar(2026, 5)

        CollectionAssert.IsEmpty(Modal.Answer(Sub() main.ButtonShow.PerformClick()))
        Assert.IsTrue(Printer().Visible)
    End Sub

    <Test>
    Public Sub WithNoCalendarMadeThereIsNothingToShow()
        Dim main As frmMain = App.Main()
        ' Removing temp.html is what leaves nothing to show.
        File.Delete(Path.Combine(App.DataFolder(), "temp.html"))
        Dim texts As New List(Of String)
        ' note records each message text and closes the box with OK, and both attempts below share
        ' it.
        Dim note As Action(Of Form) = Sub(f)
                                          texts.Add(Modal.MessageText(f))
                                          f.DialogResult = DialogResult.OK
                                      End Sub

        ChooseBrowser(Sub(b) b.RadioButton1.Checked = True)
        Modal.Answer(Sub() main.ButtonShow.PerformClick(), note)
        Assert.IsFalse(Printer().Visible)

        Dim log As String = Nothing
        Dim stand As String = StandInBrowser(log)
        ChooseBrowser(Sub(b)
                          b.cmdBR.PerformClick()
                          b.RadioButton2.Checked = True
                      End Sub, Modal.FileName(stand))
        ' With a working browser chosen, the same message appears and the script must not be
        ' started.
        Modal.Answer(Sub() main.MenuItemBrowser.PerformClick(), note)

        CollectionAssert.AreEqual({NOTHING_TO_SHOW, NOTHING_TO_SHOW}, texts)
        ' The pause gives a wrongly started script time to write its log before the check that it
        ' did not.
        Threading.Thread.Sleep(300)
        FileAssert.DoesNotExist(log)
    End Sub

    ''' <summary>
    ''' 設定→ブラウザの選択 worked by work, then O K; the other answers go to the dialogs that work
    ''' opens.
    ''' </summary>
    Private Shared Function ChooseBrowser(ByVal work As Action(Of dlgBrowser), ByVal ParamArray nested() As Action(Of Form)) As List(Of String)
        Dim main As frmMain = App.Main()
        ' The first answer goes to dlgBrowser itself: work changes it and OK_Button saves the
        ' choice, while the nested answers go to the dialogs it opens, in the order they open.
        Dim answers As New List(Of Action(Of Form)) From {
            Sub(f)
                Dim choice As dlgBrowser = CType(f, dlgBrowser)
                work(choice)
                choice.OK_Button.PerformClick()
            End Sub}
        answers.AddRange(nested)
        ' The returned names of every dialog seen let callers check which dialogs opened.
        Return Modal.Answer(Sub() main.MenuItemSelectWB.PerformClick(), answers.ToArray())
    End Function

    ''' <summary>A browser that records what it is asked to show in log; returns its path.</summary>
    Private Shared Function StandInBrowser(ByRef log As String) As String
        Dim folder As String = Files.NewFolder()
        log = Path.Combine(folder, "shown.txt")
        Dim browser As String = Path.Combine(folder, "viewer.exe")
        ' The shell script echoes all of its arguments ("$@") and appends them (>>) to the log,
        ' whose path is wrapped in single quotes.
        File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & log & "'" & vbLf)
        ' chmod +x makes the script runnable for Process.Start, and WaitForExit lets the mode
        ' change finish before the path is returned.
        Process.Start("chmod", "+x " & browser).WaitForExit()
        Return browser
    End Function

    ''' <summary>The print browser, the default instance as the program shows it.</summary>
    Private Shared Function Printer() As frmOrgBrowser
        ' The tests inspect this default instance because it is the form the program itself shows.
        Return Global.GomicalEx.My.MyProject.Forms.frmOrgBrowser
    End Function

End Class

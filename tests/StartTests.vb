''' <summary>
''' Drives the first start, a later start, registration and the one-time trial through the real
''' forms, answering each modal dialog with Modal.Answer and reading the results back from the
''' registry under KEY with GetReg. The ordered tests depend on one another: the first writes Flag
''' and the start date S, the second reads the days left from them, and the third replaces Flag on
''' registering. The one-time test clears OneTime first, so its two rounds see a grant and then a
''' refusal.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Flag, S and OneTime are all read or written under this registry path.
    ''' </summary>
    Private Const KEY As String = "Software\MQ SolmeLor\Gomical"

    <Test, Order(1)>
    Public Sub FirstStartBeginsTheTrialAndOpensTheMainWindow()
        Dim main As frmMain = App.Main()

        CollectionAssert.AreEqual({"dlgInfo"}, App.StartDialogs)
        Assert.IsTrue(main.Enabled, "the splash enables the main window")
        StringAssert.Contains("試用を開始しました", App.StartTitle)
        ' On the first start, Flag is set to "7" and S holds a date that String2Date turns back
        ' into today.
        Assert.AreEqual("7", GetReg(-2147483647, KEY, "Flag"))
        Assert.AreEqual(Today, String2Date(GetReg(-2147483647, KEY, "S")))
    End Sub

    <Test, Order(2)>
    Public Sub LaterStartShowsTheDaysLeftOfTheTrial()
        App.Main()
        ' A fresh frmMain shows no modal form; its title gives the days left, which come from the
        ' S value written by the first test.
        Dim later As New frmMain()

        Dim seen As List(Of String) = Modal.Answer(Sub() later.Show())
        Dim title As String = later.Text
        later.Dispose()

        CollectionAssert.IsEmpty(seen)
        StringAssert.Contains("試用期間はあと7日です", title)
    End Sub

    <Test, Order(3)>
    Public Sub RegisteringRefusesAWrongKeyAndKeepsTheRightOneWhereStartUpReadsIt()
        Dim main As frmMain = App.Main()
        Dim flagAfterWrongKey As String = Nothing

        Dim seen As List(Of String) = Modal.Answer(
            Sub() main.mnuReg.PerformClick(),
            Sub(f)
                Dim dialog As dlgRegist = CType(f, dlgRegist)
                ' The wrong key goes in first, and Flag is read before the second click so that it
                ' shows the state the wrong key left behind.
                dialog.txtRegist.Text = "WRONG-KEY"
                dialog.OKButton.PerformClick()
                flagAfterWrongKey = GetReg(-2147483647, KEY, "Flag")
                ' The right key carries a leading space and a trailing line break, so the dialog
                ' has to accept it despite the extra whitespace.
                dialog.txtRegist.Text = " AW85TGDR77MS" & vbCrLf
                dialog.OKButton.PerformClick()
            End Sub,
            Modal.Reply(DialogResult.OK))

        CollectionAssert.AreEqual({"dlgRegist", "MessageBoxForm"}, seen)
        Assert.AreEqual("7", flagAfterWrongKey, "a wrong key leaves the trial as it was")
        ' After a good key, Flag holds a new value, the title thanks the user and mnuReg is
        ' disabled.
        Assert.AreEqual("HR45SR876", GetReg(-2147483647, KEY, "Flag"))
        StringAssert.Contains("ご登録ありがとうございました", main.Text)
        Assert.IsFalse(main.mnuReg.Enabled)
    End Sub

    <Test>
    Public Sub OneTimeTrialIsGrantedOnlyOnOKAndOnlyOnce()
        Dim afterCancel As Boolean = True
        Dim messages As New List(Of String)
        ' Passing False lets DeleteValue go through quietly when OneTime is absent, so the first
        ' request can be granted.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KEY).DeleteValue("OneTime", False)

        Dim seen As List(Of String) = Modal.Answer(
            Sub() Global.GomicalEx.My.MyProject.Forms.dlgReReg.ShowDialog(),
            Sub(f)
                ' The first dlgOneTime is cancelled, leaving blnOneTime False, and the second is
                ' answered with OK.
                CType(f, dlgReReg).cmdOneTime.PerformClick()
                afterCancel = blnOneTime
                CType(f, dlgReReg).cmdOneTime.PerformClick()
            End Sub,
            Sub(f) CType(f, dlgOneTime).CancelButton_Renamed.PerformClick(),
            Sub(f) CType(f, dlgOneTime).OKButton.PerformClick())

        CollectionAssert.AreEqual({"dlgReReg", "dlgOneTime", "dlgOneTime"}, seen)
        Assert.IsFalse(afterCancel)
        Assert.IsTrue(blnOneTime)
        Assert.IsFalse(Global.GomicalEx.My.MyProject.Forms.dlgReReg.Visible, "dlgReReg closes once the one-time trial is taken")

        Dim again As Boolean = True
        Dim stillOpen As Boolean = False
        Modal.Answer(
            Sub() Global.GomicalEx.My.MyProject.Forms.dlgReReg.ShowDialog(),
            Sub(f)
                ' With OneTime now taken, the request is refused with a message that Settings.Note
                ' collects, and dlgReReg stays open, so it is closed here with Cancel.
                CType(f, dlgReReg).cmdOneTime.PerformClick()
                again = blnOneTime
                stillOpen = f.Visible
                f.DialogResult = DialogResult.Cancel
            End Sub,
            Sub(f) ' dlgOneTime, left as it is while its refusal shows
            End Sub,
            Settings.Note(messages))

        StringAssert.Contains("すでに使用されています", messages.Single())
        Assert.IsFalse(again, "a later request is refused")
        Assert.IsTrue(stillOpen, "dlgReReg stays open for a key")
    End Sub

End Class

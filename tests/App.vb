Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Starts the program once per test run as a user does on a first start in a fresh home folder:
''' the main window (the default instance, as the program runs it) with the trial begun through
''' dlgInfo's 試用する. Also the steps that many tests share.
''' </summary>
Friend Module App

    Private mainForm As frmMain
    Friend StartDialogs As List(Of String)
    Friend StartTitle As String

    Function Main() As frmMain
        If mainForm Is Nothing Then
            mainForm = Global.GomicalEx.My.MyProject.Forms.frmMain
            StartDialogs = Modal.Answer(Sub() mainForm.Show(), Sub(d) CType(d, dlgInfo).OKButton.PerformClick())
            WaitFor(Function() mainForm.Enabled)
            StartTitle = mainForm.Text
        End If
        Return mainForm
    End Function

    ''' <summary>Pumps messages until the condition holds, for ten seconds at most.</summary>
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' ファイル→新規作成, answering いいえ to the save-changes question; returns the questions
    ''' shown (none when the calendar was not changed).
    ''' </summary>
    Function NewCalendar() As List(Of String)
        Dim main As frmMain = App.Main()
        Return Modal.Answer(Sub() main.mnuNew.PerformClick(), Modal.Reply(DialogResult.No))
    End Function

    ''' <summary>作成 for the year and month shown; returns the page made (temp.html).</summary>
    Function MakeCalendar(ByVal year As Integer, ByVal month As Integer) As String
        Dim main As frmMain = App.Main()
        main.ComboYear.Text = CStr(year)
        main.cmb月.Text = CStr(month)
        Dim page As String = Path.Combine(DataFolder(), "temp.html")
        File.Delete(page)
        Modal.Answer(Sub() main.cmd作成.PerformClick(), Modal.Reply(DialogResult.OK))
        Return File.ReadAllText(page)
    End Function

    ''' <summary>The data folder (strAppDataPath) as this system writes it.</summary>
    Function DataFolder() As String
        Return strAppDataPath.Replace("\", "/")
    End Function

    ''' <summary>
    ''' Puts a stand-in for the desktop's opener (xdg-open) on PATH that records what it is asked
    ''' to open, one line a call; returns the file it records to.
    ''' </summary>
    Function RecordOpener() As String
        Dim folder As String = Files.NewFolder()
        Dim log As String = Path.Combine(folder, "opened.txt")
        File.WriteAllText(Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "xdg-open")).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.WriteAllText(log, "")
        Return log
    End Function

End Module

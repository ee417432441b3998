Imports System.Threading

<Assembly: Apartment(ApartmentState.STA)>

''' <summary>
''' Starts the program once per test run as a user does on a first start in a fresh home folder:
''' the main window (the default instance, as the program runs it) with the trial begun through
''' dlgInfo's 試用する.
''' </summary>
Friend Module App

    Private mainForm As frmMain
    Friend StartDialogs As List(Of String)

    Function Main() As frmMain
        If mainForm Is Nothing Then
            mainForm = Global.GomicalEx.My.MyProject.Forms.frmMain
            StartDialogs = Modal.Answer(Sub() mainForm.Show(), Sub(d) CType(d, dlgInfo).OKButton.PerformClick())
            WaitFor(Function() mainForm.Enabled)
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

End Module

Option Strict Off
Option Explicit On
''' <summary>
''' Opened by dlgReReg's ワンタイム試用 button. OK is the only place that sets blnOneTime; it
''' records under the trial's registry key that the one-time trial was taken, and once that is
''' recorded the dialog refuses and closes, so the trial is granted for one start only.
''' </summary>
Friend Class dlgOneTime
    Inherits System.Windows.Forms.Form

    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub

    Private Sub dlgOneTime_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Cleared here too, so only OK can leave it True whoever opens the dialog.
        blnOneTime = False
    End Sub

    Private Sub dlgOneTime_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Shown
        If GetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "OneTime") <> "" Then
            MsgBox("ワンタイム試用はすでに使用されています." & vbCrLf & "ライセンスキーを入力してください.", MsgBoxStyle.Information, "ワンタイム試用")
            Me.Close()
        End If
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "OneTime", "1")
        blnOneTime = True
        Me.Close()
    End Sub
End Class

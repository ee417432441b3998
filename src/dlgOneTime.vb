Option Strict Off
Option Explicit On
''' <summary>
''' Opened by dlgReReg's ワンタイム試用 button. OK is the only place that sets blnOneTime, and
''' nothing here touches the registry or the trial date, so the trial ends again at the next start.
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

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        blnOneTime = True
        Me.Close()
    End Sub
End Class

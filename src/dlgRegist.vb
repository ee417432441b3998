' Asks for a license key, and on a match records registration in the registry and sets
' blnRegisted. Loading sets the prompt text, clears blnRegisted and disables OK. Any edit to the
' text box enables OK.
Option Strict Off
Option Explicit On

Friend Class dlgRegist
    Inherits System.Windows.Forms.Form
	
	
	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		' Closes without setting blnRegisted, so it stays False from Load.
		Me.Close()
		
	End Sub
	
	Private Sub dlgRegist_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Label1.Text = "お知らせした「ライセンスキー」(半角英数字)を入力してください."
        blnRegisted = False
		OKButton.Enabled = False
	End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click

        On Error GoTo L0

        Dim w_strKey As String
        Dim result As Integer

        w_strKey = txtRegist.Text
        ' Spaces and line breaks are removed so pasted keys with wrapping still match.
        w_strKey = Replace(w_strKey, " ", "")
        w_strKey = Replace(w_strKey, vbCrLf, "")
        w_strKey = Replace(w_strKey, vbCr, "")
        w_strKey = Replace(w_strKey, vbLf, "")
        w_strKey = Trim(w_strKey)
        If w_strKey = "AW85TGDR77MS" Then
            result = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "Flag", "HR45SR876")
            result = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "S", "0")
            blnRegisted = True
            Close()
        Else
            MsgBox("ライセンスキーが違います.", MsgBoxStyle.exclamation + MsgBoxStyle.MsgBoxSetForeground, "登録")
            txtRegist.Text = ""
            txtRegist.Focus()
            OKButton.Enabled = False
            Exit Sub
        End If

        Exit Sub
' Unlike dlgReReg, an error only shows a message and leaves this form open.
L0:
        MsgBox("初期化に失敗しました.", MsgBoxStyle.Critical, "分別ゴミの日カレンダー作成 EX (登録)")
        Err.Clear()

    End Sub

    Private Sub txtRegist_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRegist.TextChanged
        OKButton.Enabled = True
    End Sub

End Class

' Startup dialog that lets the user start a trial, register or quit the program. Starting a trial
' writes a flag and today's date in two formats to the registry, then retitles the main form.
' Registering shows dlgRegist and then checks blnRegisted.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class dlgInfo
	Inherits System.Windows.Forms.Form
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
        frmMain.Close()
        End
	End Sub
	
	Private Sub dlgInfo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Label1.Text = "「分別ゴミの日カレンダー作成 EX」をダウンロードいただきありがとうございました."
		blnRegisted = False
		
	End Sub
	
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        ' If any registry write fails, the remaining writes and the retitle are skipped, but the
        ' dialog still closes.
        On Error GoTo L0
        Dim i As Integer
        i = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "Flag", "7")

        i = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "S", Date2String(Today))
        i = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "D", VB6.Format(Today, "yyyy/MM/dd"))

        frmMain.Text = "分別ゴミの日カレンダー作成 EX の試用を開始しました"
L0:
        Me.Close()
    End Sub

	Private Sub RegButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RegButton.Click
		dlgRegist.ShowDialog()
		' If blnRegisted stays false, this dialog remains open so the user can choose again.
		If blnRegisted = True Then
			frmMain.Text = "分別ゴミの日カレンダー作成 EX ご登録ありがとうございました"
			frmMain.mnuReg.Enabled = False
			Me.Close()
		End If
	End Sub
End Class

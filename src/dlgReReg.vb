' Gates the program on a license key, with an option to run one time without one. Loading disables
' the OK button and clears the blnRegisted and blnOneTime flags. Typing text enables OK and
' disables the one-time button; an empty box does the reverse. A matching key writes two registry
' values and sets blnRegisted. The one-time path closes this form only if dlgOneTime sets
' blnOneTime to True.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class dlgReReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides this form, closes frmMain, then closes this form and ends the process.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Hide()
        frmMain.Close()
        Me.Close()
        End
    End Sub

    Private Sub cmdOneTime_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOneTime.Click
        ' Reset first, so a stale True from an earlier attempt cannot close this form.
        blnOneTime = False
        ShowForm(dlgOneTime, 1, Me)
        If blnOneTime = True Then
            Me.Close()
        End If
    End Sub

    Private Sub dlgReReg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        OKButton.Enabled = False
        blnRegisted = False
        blnOneTime = False
    End Sub

    Private Sub Text1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Text1.TextChanged
        ' OK and the one-time button are never enabled together.
        If Text1.Text <> "" Then
            OKButton.Enabled = True
            cmdOneTime.Enabled = False
        Else
            OKButton.Enabled = False
            cmdOneTime.Enabled = True
        End If
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        ' Any runtime error below jumps to L0, which closes the form and ends the process.
        On Error GoTo L0

        Dim w_strLic As String
        Dim result As Integer

        w_strLic = Text1.Text
        ' Removes spaces and line breaks before comparing, so " AB CD" plus a line break becomes
        ' "ABCD".
        w_strLic = Replace(w_strLic, " ", "")
        w_strLic = Replace(w_strLic, vbCrLf, "")
        w_strLic = Replace(w_strLic, vbCr, "")
        w_strLic = Replace(w_strLic, vbLf, "")
        w_strLic = Trim(w_strLic)
        If w_strLic = "AW85TGDR77MS" Then
            result = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "Flag", "HR45SR876")
            result = SetReg(-2147483647, "Software\MQ SolmeLor\Gomical", "S", "0")
            blnRegisted = True
            Me.Close()
        Else
            ' Clearing the box raises TextChanged, which disables OK and re-enables the one-time
            ' button.
            Text1.Text = ""
            MsgBox("ライセンスーキーが違います")
            Text1.Focus()
        End If
        Exit Sub
L0:
        MsgBox("初期化に失敗しました.", MsgBoxStyle.Critical, "分別ゴミの日カレンダー作成 EX (登録)")
        Err.Clear()
        Me.Close()
        End
    End Sub


End Class

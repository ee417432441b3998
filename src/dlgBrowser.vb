' Lets the user pick between the print browser and another browser executable, using the shared
' values bytUsedBrowser and strBrowserPath as both input and output. The Load handler shows the
' stored choice, cmdBR changes only what is on screen, and OK_Button writes the on-screen choice
' back to the shared values. Cancel closes without writing anything, so the shared values keep
' what they had before the dialog opened.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class dlgBrowser
    Inherits System.Windows.Forms.Form
    '------------------------------------------------------------------------------
    '　機能：OK時の処理
    '  引数：なし
    'status：未定
    '------------------------------------------------------------------------------
    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        On Error GoTo ErrHnd

        '選択、変更ボタンでラジオボタンが自動選択されない対応
        If RadioButton1.Checked = True Then
            bytUsedBrowser = 0
        Else
            If RadioButton2.Checked = True Then
                bytUsedBrowser = 1
            Else
                bytUsedBrowser = 0
            End If
        End If

        ' The path is kept only if the label is non-empty and the file still exists; otherwise it
        ' is cleared, the print browser is used (as GetInitial does on start) and the dialog shows
        ' the recommended choice again.
        If lblBRPath.Text <> "" And Dir(lblBRPath.Text) <> "" Then
            strBrowserPath = lblBRPath.Text
        Else
            strBrowserPath = ""
            bytUsedBrowser = 0
            RadioButton1.Checked = True
            RadioButton2.Text = "その他のブラウザ"
        End If
        ' OK does not set DialogResult, so callers read the result only from the shared values.
        Me.Close()
        Exit Sub
' On any error a message shows the error number and description, and the form stays open because
' Me.Close is skipped.
ErrHnd:
        MsgBox("ご迷惑をおかけしています.(dlgBrowser.OK)" & vbNewLine & "想定外の事象が発生しました。" & vbNewLine & _
            "番号: " & Str(Err.Number) & vbNewLine & _
            "内容: " & Err.Description, MsgBoxStyle.Critical, "エラー情報")
        Err.Clear()
        Exit Sub
    End Sub
    '------------------------------------------------------------------------------
    '　機能：キャンセル時の処理
    '  引数：なし
    'status：未定
    '------------------------------------------------------------------------------
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        ' Only the DialogResult changes here; bytUsedBrowser and strBrowserPath keep their earlier
        ' values.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    '------------------------------------------------------------------------------
    '　機能：フォームロード時
    '  引数：なし
    'status：未定
    '------------------------------------------------------------------------------
    Private Sub dlgBrowser_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHnd

        ' A stored code of 1 selects RadioButton2; 0 or any other value selects RadioButton1.
        If bytUsedBrowser = 0 Then
            RadioButton1.Checked = True
        Else
            If bytUsedBrowser = 1 Then
                RadioButton2.Checked = True
            Else
                RadioButton1.Checked = True
            End If
        End If

        ' The path is shown only while the file still exists; otherwise the label is cleared and
        ' the generic caption is restored.
        If strBrowserPath <> "" And Dir(strBrowserPath) <> "" Then
            lblBRPath.Text = strBrowserPath
            Dim BrowserName As String
            ' Dir returns just the file name, which is turned into a caption: "C:\App\FIREFOX.EXE"
            ' becomes "firefox.exe", then "firefox", then "Firefox".
            BrowserName = Dir(strBrowserPath)
            BrowserName = StrConv(BrowserName, VbStrConv.Lowercase)
            BrowserName = VB.Replace(BrowserName, ".exe", "")
            BrowserName = StrConv(VB.Left(BrowserName, 1), VbStrConv.Uppercase) & VB.Right(BrowserName, Len(BrowserName) - 1)
            RadioButton2.Text = BrowserName
        Else
            lblBRPath.Text = ""
            RadioButton1.Checked = True
            RadioButton2.Text = "その他のブラウザ"
        End If
        Exit Sub
ErrHnd:
        MsgBox("ご迷惑をおかけしています.(dlgBrowser.load)" & vbNewLine & "想定外の事象が発生しました。" & vbNewLine & _
            "番号: " & Str(Err.Number) & vbNewLine & _
            "内容: " & Err.Description, MsgBoxStyle.Critical, "エラー情報")
        Err.Clear()
        Exit Sub
    End Sub

    Private Sub cmdBR_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdBR.Click
        On Error GoTo ErrHnd
        Dim BrowserName As String
        ' The dialog starts in ProgramFilesPath, lists only .exe files, and rejects names that do
        ' not exist.
        With OpenFileDialog1
            .FileName = ""
            .InitialDirectory = ProgramFilesPath
            .Filter = "ブラウザ|*.exe"
            .Title = "ブラウザの選択"
            .CheckFileExists = True
            .CheckPathExists = True
            .ShowReadOnly = False
        End With

        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            ' Only the label and the RadioButton2 caption change here; the shared values are
            ' written when OK is pressed.
            lblBRPath.Text = OpenFileDialog1.FileName

            BrowserName = Dir(OpenFileDialog1.FileName)
            BrowserName = StrConv(BrowserName, VbStrConv.Lowercase)
            ' Every ".exe" in the lowercased name is removed, not just a trailing one.
            BrowserName = VB.Replace(BrowserName, ".exe", "")
            BrowserName = StrConv(VB.Left(BrowserName, 1), VbStrConv.Uppercase) & VB.Right(BrowserName, Len(BrowserName) - 1)

            RadioButton2.Text = BrowserName

        End If
        Exit Sub
ErrHnd:
        MsgBox("ご迷惑をおかけしています.(dlgBrowser.cmdBR)" & vbNewLine & "想定外の事象が発生しました。" & vbNewLine & _
            "番号: " & Str(Err.Number) & vbNewLine & _
            "内容: " & Err.Description, MsgBoxStyle.Critical, "エラー情報")
        Err.Clear()
        Exit Sub
    End Sub

End Class

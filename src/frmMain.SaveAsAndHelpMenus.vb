' Handles three main-form menu commands: saving the calendar under a new .gcm name, showing the
' version dialog, and opening a website. Save As takes the chosen path into strGcmFile, then calls
' WriteGcmFile and puts the file name in the title bar. It then disables Save and clears
' blnChanged.
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    '名前を付けて保存メニュー
    Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
        Try
            With SaveFileDialog1
                ' Clearing the name stops the dialog from offering a previously chosen file.
                .FileName = ""
                .InitialDirectory = strMyDocPath
                .Filter = "ゴミカレンダーファイル(*.gcm)|*.gcm"
                .DefaultExt = "gcm"
                .Title = "ファイルの保存"
                .OverwritePrompt = True
            End With
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Stored before WriteGcmFile runs, since that call is given no path.
                strGcmFile = SaveFileDialog1.FileName
                WriteGcmFile()
                ' Dir returns only the name of the existing file, so "C:\data\a.gcm" shows as
                ' "a.gcm".
                Me.Text = "分別ゴミの日カレンダー作成 EX [" & Dir(strGcmFile) & "]"
                mnuSave.Enabled = False
                blnChanged = False
            End If
        Catch ex As Exception
            MsgBox("エラーが発生しました(main.mnuSaveAs)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    Public Sub mnuVersion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVersion.Click
        dlgVersion.ShowDialog()
    End Sub

    Public Sub mnuWebsite_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuWebsite.Click
        ' Any error from f_OpenUrl jumps to L0 and is reported there.
        On Error GoTo L0
        Dim ret As Boolean
        ret = f_OpenUrl("http://www.maker-site.example/", Me)
        Exit Sub
L0:
        MsgBox("エラーが発生しました(main.mnuWeb)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub
End Class

' Manages a folder of image files. It lists the files, previews the selected one, and lets the
' user add, delete or rename files. After each change it refreshes both its own list and the five
' image combo boxes on frmMain. Each change follows the same order: release the preview image, act
' on the file, then call SetList followed by SetMainCombo. SetMainCombo saves the five combos'
' texts through CopyImageName and writes them back after repopulating, so the main form's choices
' carry over the refresh. The name gcmnone.gif is left out of every list and is refused as an
' added or new file name.
Option Strict Off
Option Explicit On
Friend Class dlgImageSet
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Upper bound 4 gives five slots, one per frmMain.cmbImage_0 to cmbImage_4 by matching index;
    ''' CopyImageName fills them and SetMainCombo reads them back.
    ''' </summary>
    Private strNowImage(4) As String
	Private Sub SetList()
		On Error GoTo ErrSetList
		
		Dim strFileName As String
		
		' Dir with a path starts an enumeration, and each bare Dir call returns the next name, or
		' "" when none remain, which ends the loop; an empty folder leaves the list empty.
		strFileName = Dir(strTargetFolder)
		List1.Items.Clear()
		While strFileName <> ""
			If strFileName <> "gcmnone.gif" Then
				List1.Items.Add((strFileName))
			End If
			strFileName = Dir
			System.Windows.Forms.Application.DoEvents()
		End While
		
		' Repopulating clears the selection, so the preview, name box and buttons are reset to
		' match. The preview is disposed, which releases its file.
		If Picture1.Image Is Nothing = False Then Picture1.Image.Dispose()
		Picture1.Image = Nothing
		txtImageName.Text = ""
		cmdDelete.Enabled = False
		cmdNameChange.Enabled = False
		
		Exit Sub
		
ErrSetList: 
		' The handler reports and leaves the sub, so the list may already be partly filled.
		MsgBox("エラーが発生しました(SetList)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
	End Sub
	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		Me.Close()
	End Sub
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		Dim svar As Short
		
		' Image.FromFile keeps the file open until the image is disposed, so the preview is
		' released before the delete can run; a No answer reloads it from the img folder.
		With Me.Picture1
			If .Image Is Nothing = False Then
				.Image.Dispose()
				.Image = Nothing
			End If
		End With
		
		svar = MsgBox(List1.Text & " を削除しますか?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "アイコンの削除")
		If svar = MsgBoxResult.No Then
			Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
			Exit Sub
		End If
		
		With Me.Picture1 '削除処理前のイメージの読み込みを解放
			If .Image Is Nothing = False Then
				.Image.Dispose()
				.Image = Nothing
			End If
		End With
		
		Try
			' The path is built from List1.Text, the selected item; on failure the preview and
			' name box are restored and the lists are left as they were.
			System.IO.File.Delete(Path:=strAppDataPath & "\img\" & List1.Text)
		Catch objE As Exception
			MsgBox("エラーが発生しました(dlgImageSet.cmdDelete)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
			txtImageName.Text = List1.Text
			Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
			Exit Sub
		End Try
		
		' SetList runs first to clear the selection and preview, then SetMainCombo rebuilds
		' frmMain's combos from the folder.
		SetList()
		SetMainCombo()
		
	End Sub
    Private Sub cmdNameChange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNameChange.Click
        Dim svar As Integer
        Dim strOldName As String
        strOldName = ""

        ' An empty name box is refilled with the selected name and nothing is renamed.
        If Me.txtImageName.Text = "" Then
            Me.txtImageName.Text = Me.List1.Text
            Exit Sub
        End If

        With Me.Picture1 '読込中のイメージを解放
            If .Image Is Nothing = False Then
                .Image.Dispose()
                .Image = Nothing
            End If
        End With

        svar = MsgBox("ファイ名を変更しますか?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ファイル名変更")
        If svar = MsgBoxResult.No Then
            Me.txtImageName.Text = Me.List1.Text
            Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
            Exit Sub
        End If
        ' Comparing the lowercased text makes the check case-insensitive, so "GCMNone.GIF" is
        ' refused too.
        If StrConv(Me.txtImageName.Text, VbStrConv.Lowercase) = "gcmnone.gif" Then
            MsgBox("このファイル名は予約されています." & vbCrLf & _
                    "他のファイル名を使用してください.", MsgBoxStyle.Information, "ファイル名変更")
            Me.txtImageName.Text = Me.List1.Text
            Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
            Exit Sub
        End If

        ' Dir with a full path returns the name only when that file exists, so a non-empty result
        ' means a clash; typing the current name unchanged also lands here.
        If (Dir(strAppDataPath & "\img\" & Me.txtImageName.Text) <> "") Then
            MsgBox("同名のファイルが存在するためファイル名を変更できません.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "ファイル名変更")
            Me.txtImageName.Text = Me.List1.Text
            Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
            Exit Sub
        End If

        With Me.Picture1
            If .Image Is Nothing = False Then
                .Image.Dispose()
                .Image = Nothing
            End If
        End With

        strOldName = strAppDataPath & "\img\" & List1.Text

        Try
            ' RenameFile takes only the new file name, not a path, so the file stays in the img
            ' folder; a name holding a path raises an exception that the Catch reports.
            My.Computer.FileSystem.RenameFile(strOldName, Me.txtImageName.Text)
        Catch objE As Exception
            MsgBox("エラーが発生しました(dlgImageSet.cmdNameChange)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
            Me.txtImageName.Text = Me.List1.Text
            Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & Me.List1.Text))

            Exit Sub
        End Try

        Call SetList()
        Call SetMainCombo()
    End Sub
	Private Sub cmd追加_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd追加.Click
		
        Dim svar As Integer
        Dim strFile As String
        strFile = ""

        Try
            With OpenFileDialog1
                .FileName = ""
                .InitialDirectory = PersonalPath
                .Filter = "画像ファイル|*.gif;*.bmp;*.jpg;*.jpeg;*.png"
                .Title = "ファイルを開く"
                .CheckFileExists = True
                .CheckPathExists = True
                .ShowReadOnly = False
            End With

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strFile = OpenFileDialog1.FileName
            Else
                Exit Sub
            End If

            ' Dir on the chosen full path returns just its file name, which is used for both
            ' checks and for the destination; for example C:\x\pic.png becomes img\pic.png.
            If StrConv(Dir(strFile), VbStrConv.Lowercase) = "gcmnone.gif" Then
                MsgBox("このファイル名は予約されています." & vbCrLf & _
                        "ファイル名を変更してから使用してください.", MsgBoxStyle.Information, "画像の追加")
                Exit Sub
            End If

            ' Only an existing file of the same name prompts; answering No leaves the folder
            ' unchanged.
            If Dir(strAppDataPath & "\img\" & (Dir(strFile))) <> "" Then
                svar = MsgBox("同名のファイルが存在します.上書きしますか?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "上書き確認")
                If svar = vbNo Then
                    Exit Sub
                End If
            End If

            ' The preview may show the file to be replaced, and Image.FromFile holds its file open
            ' until the image is disposed, so the preview is released before the copy.
            If Me.Picture1.Image Is Nothing = False Then Me.Picture1.Image.Dispose()
            Me.Picture1.Image = Nothing

            ' FileCopy replaces an existing destination file, which the prompt above has already
            ' allowed.
            FileCopy(strFile, strAppDataPath & "\img\" & Dir(strFile))

            SetList()
            SetMainCombo()

        Catch objE As Exception
            ' Failures anywhere in the dialog, copy or refresh end up here and are reported.
            MsgBox("エラーが発生しました(dlgImageSet.cmdAdd)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
            Err.Clear()
        End Try
    End Sub
	
	Private Sub dlgImageSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Call SetList()
	End Sub
	
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		
		On Error GoTo List1_SelectedIndexChangedError
		
		' List1.Text is empty when nothing is selected, such as after SetList clears the items,
		' and then nothing is loaded.
		If List1.Text <> "" Then
			Me.Picture1.Image = Image.FromFile(IO.Path.GetFullPath(strAppDataPath & "\img\" & List1.Text))
			Me.txtImageName.Text = List1.Text
			cmdDelete.Enabled = True
			cmdNameChange.Enabled = True
		End If
		
		Exit Sub
		
List1_SelectedIndexChangedError: 
		' Resume Next goes on at the line after the failing load, so the name box and buttons are
		' still set for the selected file.
		' Image.FromFile raises OutOfMemoryException (7) for a file that is not a usable image.
		If Err.Number = 481 Or Err.Number = 7 Then '画像ファイルを選択したらこのエラー
			
			' The last four characters are lowercased, so "photo.PNG" gives ".png" and skips the
			' message; any other ending shows the message and clears the preview.
			Select Case StrConv(Microsoft.VisualBasic.Strings.Right(List1.Text, 4), VbStrConv.Lowercase)
				Case ".png"
					''画像が表示されたので問題なし
				Case Else
					MsgBox("画像ファイルではないか、もしくは壊れています.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "画像表示")
					Me.Picture1.Image = Nothing
			End Select
			
			Resume Next
			
		End If
		
		' Any other error is reported and the sub ends without resuming, so the name box and
		' buttons keep their earlier state.
		MsgBox("エラーが発生しました(dlgImageSet.List1_SelectedIndexChanged)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
	End Sub
	
	Private Sub SetMainCombo()
		Dim strFile As String
		
		' This call comes before On Error, so an error inside CopyImageName is not caught by this
		' sub's handler.
		Call CopyImageName()
		
		On Error GoTo SetMainComboError
		
		strFile = Dir(strTargetFolder)
		
		'一度Comboboxをクリアする
		frmMain.cmbImage_0.Items.Clear()
		' Each combo gets the "(なし)" entry at index 0 before any file names are added.
		frmMain.cmbImage_0.Items.Add(("(なし)"))
		frmMain.cmbImage_1.Items.Clear()
		frmMain.cmbImage_1.Items.Add(("(なし)"))
		frmMain.cmbImage_2.Items.Clear()
		frmMain.cmbImage_2.Items.Add(("(なし)"))
		frmMain.cmbImage_3.Items.Clear()
		frmMain.cmbImage_3.Items.Add(("(なし)"))
		frmMain.cmbImage_4.Items.Clear()
		frmMain.cmbImage_4.Items.Add(("(なし)"))
		
		While strFile <> ""
			' This comparison is exact and case-sensitive, unlike the lowercased check used when
			' renaming.
			If strFile <> "gcmnone.gif" Then
				frmMain.cmbImage_0.Items.Add((strFile))
				frmMain.cmbImage_1.Items.Add((strFile))
				frmMain.cmbImage_2.Items.Add((strFile))
				frmMain.cmbImage_3.Items.Add((strFile))
				frmMain.cmbImage_4.Items.Add((strFile))
			End If
			strFile = Dir
			'フリーズするのを防ぐ
			System.Windows.Forms.Application.DoEvents()
		End While
		
		' The texts saved before the rebuild are written back, so each combo shows the same entry
		' as before.
		frmMain.cmbImage_0.Text = strNowImage(0)
		frmMain.cmbImage_1.Text = strNowImage(1)
		frmMain.cmbImage_2.Text = strNowImage(2)
		frmMain.cmbImage_3.Text = strNowImage(3)
		frmMain.cmbImage_4.Text = strNowImage(4)
		
		Exit Sub
SetMainComboError: 
		MsgBox("エラーが発生しました(Imageset.SetMainCombo)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
	End Sub
	Private Sub CopyImageName()
		strNowImage(0) = frmMain.cmbImage_0.Text
		strNowImage(1) = frmMain.cmbImage_1.Text
		strNowImage(2) = frmMain.cmbImage_2.Text
		strNowImage(3) = frmMain.cmbImage_3.Text
		strNowImage(4) = frmMain.cmbImage_4.Text
	End Sub
End Class

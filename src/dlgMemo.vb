Option Explicit On

Imports System.IO

''' <summary>
''' This dialog edits one memo file at a time. It links that file to the open calendar, through the
''' shared strMemoFile, only when the user confirms on OK.
''' </summary>
Friend Class dlgMemo
	Inherits System.Windows.Forms.Form
    '----------------------------------------------------------------------------------------------------------------------
    'モジュール名		: Memo Form Module
    '
    'バージョン			: 0.02
    'モジュール一覧:
    '	イベント		: cmdCancel_Click			; 「Cancel」ボタンをクリック		キャンセルしてダイアログを閉じる
    '					: dlgMemo						; ダイアログの初期化
    '					: mnuNewMemo					; 「新規メモ作成」メニューをクリック	あらたにentryするfileを決定
    '					: mnuOpnMemo					; 「メモを開く」メニューをクリック	既存のmemofileを開く
    '					: mnuSaveAsMemo				; 「名前を付けてメモを保存」メニューをクリック　entryしているfileの名前を任意に変える
    '					: mnuSaveMemo					; 「メモの上書き保存」メニューをクリック　entryしているfileを保存
    '					: cmdOK_Click				; 「Save」ボタンをクリック				値を格納し、ダイアログを閉じる
    '					: picHelp_Click				; 「ヘルプ」アイコンをクリック	
    '					: txtMemo_TextChanged			; メモ欄に入力
    '
    'サブルーチン	: WriteMemo					; 現在文字入力されているメモ欄の内容を保存する
    '					: ReadMemo					; 現在選択されているfileをメモ欄に読み込む
    '						
    '
    'ファンクション	: CheckChanged				; 現在の編集内容をファイルに保存確認する
    '----------------------------------------------------------------------------------------------------------------------

#Region "Variable Declarations"
    ''' <summary>
    ''' blnChanged is set by TextChanged and cleared after every read, write or new memo.
    ''' </summary>
    Dim blnChanged As Boolean	'#Change 15-July-1997
    ''' <summary>
    ''' strOrgText holds the text as last loaded, saved or reset. TextChanged compares against it.
    ''' </summary>
    Dim strOrgText As String	'#Change 15-July-1997
    ''' <summary>
    ''' strTempMemoFile is the file this dialog reads and writes. An empty string means the memo has
    ''' no name yet.
    ''' </summary>
    Dim strTempMemoFile As String 'temp file
#End Region

#Region "Form control handlers"
    ''' <summary>
    ''' Cancel writes nothing and leaves the calendar's link unchanged. Esc triggers this too,
    ''' because the form's CancelButton points at this button.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        '------------------------------------------------------------------------------------------------------------------
        'Name:			CancelButton_Renamed_Click		Cancelボタンをクリック
        'Function:		Cancel button clicked event
        '
        'Argument:		なし
        'Called From:	cmdCancel.Click; system
        '
        'Return:		なし
        'Error:			なし
        '----------------------------------------------------------------------------------------------------------------------

        Me.Close()
    End Sub

    Private Sub dlgMemo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '------------------------------------------------------------------------------------------------------------------
        'Name:			dlgMemo_Load		ロード時
        'Function:		form's load event
        '
        'Argument:		なし
        'Called From:	cmdMain_Click; system
        '
        'Error:			なし
        '----------------------------------------------------------------------------------------------------------------------

        On Error GoTo Er
        ' This works on a copy of the calendar's memo path, so opening or saving other files
        ' leaves the link alone until OK is confirmed.
        strTempMemoFile = strMemoFile
        ReadMemo()
        mnuSaveMemo.Enabled = False
        blnChanged = False	'#Change 15-July-1997
        strOrgText = txtMemo.Text	'#Change 15-July-1997
        Exit Sub
Er:
		MsgBox("ご迷惑をおかけしています.(dlgMemo.Load)" & vbCrLf & _
			"想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
		Exit Sub
	End Sub

	Public Sub mnuNewMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNewMemo.Click
		'-----------------------------------------------------------------------------------------------------------------------
		'Name: dlgMemo.mnuNewMemo_Click	'「新規メモ作成」メニューをクリック(存在する場合はmemofileをインプリシットに新規作成)
		'
		'Function:		Click New Memo Mnu
		'Argument:		なし
		'
		'Called From:	mnuNewMemo.Click	; system
		'
		'Return:		なし
		'Error:			なし
		'-----------------------------------------------------------------------------------------------------------------------

		If CheckChanged() = vbCancel Then Exit Sub

		' Setting Text raises TextChanged, so the change flags are cleared only after the template
		' is in place.
		txtMemo.Text = "メモ:" & vbCrLf

		Text = "メモ欄の編集 [新規]"
		mnuSaveMemo.Enabled = False
		blnChanged = False	'#Change 15-July-1997
		strOrgText = txtMemo.Text	'#Change 15-July-1997
		' An empty path marks an unnamed memo. CheckChanged will then ask for a name, and ReadMemo
		' shows the template.
		strTempMemoFile = "" 'temp file ==""は新規(決定しない状態)
	End Sub

	Public Sub mnuOpnMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpnMemo.Click
		'-----------------------------------------------------------------------------------------------------------------------
		'Name: dlgMemo.mnuOpenMemo_Click 「メモを開く」メニューをクリック(既存のmemofileをメモ欄に読み込んで、表示する)
		'
		'Function:		Click Open Memo Mnu, display the file list.
		'Argument:		なし
		'
		'Called From:	mnuOpnMemo.Click		; system
		'
		'Return:		なし
		'Error:			なし
		'-----------------------------------------------------------------------------------------------------------------------

		Dim ex As Exception

		Try
			' Edits to the memo shown are saved first, as for a new memo.
			If blnChanged AndAlso CheckChanged() = vbCancel Then Exit Sub

            With OpenFileDialog1

                .FileName = ""
                .InitialDirectory = strMyDocPath ' 無効なパスを設定すると例外発生
                .Filter = "メモファイル(*.mmo)|*.mmo"
                .Title = "ファイルを開く"
                'check the file and path existence
                .CheckFileExists = True
                .CheckPathExists = True
                .CheckPathExists = True
                .ShowReadOnly = False ' Show or Not 読み取り専用ファイル オプション
            End With

            ' CheckFileExists makes sure the chosen path exists before ReadMemo runs.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then 'show open file dialogbox
                'temp file
                strTempMemoFile = OpenFileDialog1.FileName
                ReadMemo()
            End If

        Catch ex
            MsgBox("ご迷惑をおかけしています.(dlgMemo.mnuOpen)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & _
                            "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
            Err.Clear()
            Exit Sub
        End Try

    End Sub

    Public Sub mnuSaveAsMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAsMemo.Click
        '-----------------------------------------------------------------------------------------------------------------------
        'Name: dlgMemo.mnuSaveAsMemo_Click 現在のファイルを新しいFile名に換えて記録
        'Function:		Click Save As Memo Mnu, entry a new filename and save the actual file as a new file
        'Argument:		なし
        'Called From:	mnuSaveAsMemo.Click	; system
        '
        'Return:		なし
        'Error:			なし
        '-----------------------------------------------------------------------------------------------------------------------
        Dim ex As Exception

        Try
            With SaveFileDialog1
                .FileName = ""
                .InitialDirectory = strMyDocPath
                .Filter = "メモファイル(*.mmo)|*.mmo"
                ' The extension is added when the user types a name without one.
                .DefaultExt = "mmo"
                .Title = "ファイルの保存"
                .OverwritePrompt = True
            End With

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then '
                'temp file
                strTempMemoFile = SaveFileDialog1.FileName
                WriteMemo()
            End If

        Catch ex
            MsgBox("エラーが発生しました(dlgMemo.mnuSaveAsMemo)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
             "内容: " & Err.Description, MsgBoxStyle.Critical, "エラー情報")
            Err.Clear()
            Exit Sub
        End Try
	End Sub

	Public Sub mnuSaveMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveMemo.Click
		'-----------------------------------------------------------------------------------------------------------------------
		'Name: dlgMemo.mnuSaveMemo_Click 現在のファイルを新規保存する
		'
		'Function:		Click Save Memo Mnu, save the actual file with same filename again
		'Argument:		なし
		'Called From:	mnuSaveMemo.Click	; system
		'
		'Return:		なし
		'Error:			なし
		'-----------------------------------------------------------------------------------------------------------------------

		' CheckChanged asks for a name first when the memo has none.
		CheckChanged()
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        '-----------------------------------------------------------------------------------------------------------------------
        'Name:			dlgMemo.OKButton_Click	編集内容を保存し終了する #Change 15-July-1997
        'Function:		Click OK button, save the file and quit from the memo edit mode
        'Argument:		なし
        'Called From:	OKButton.Click		; system
        '
        'Return:		なし
        'Error:			なし
        '-----------------------------------------------------------------------------------------------------------------------
        On Error GoTo Er
        Dim intRes As Short


        'Save the file
        If CheckChanged() = vbCancel Then
            Exit Sub
        End If

		'ゴミカレンダーファイル(メモファイル)と関連付け
        If strMemoFile <> strTempMemoFile And strTempMemoFile <> "" Then
            ' The YesNoCancel button set, so the cases below test Yes and Cancel.
            intRes = MsgBox("表示中のメモ(" & Dir$(strTempMemoFile, FileAttribute.Normal) & ")を現在のゴミカレンダーファイルに関連付けますか?", MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel, "メモの関連付け")

            ' No (7) matches neither case, so the dialog closes without linking and strMemoFile
            ' keeps its old file.
            Select Case intRes

                Case MsgBoxResult.Yes
                    'ゴミカレンダーファイル(メモファイル)と関連付け
                    strMemoFile = strTempMemoFile
					' Dir$ returns just the file name, so the status bar shows the name without
					' its folder.
					frmMain.StatusBar1.Items(0).Text = "メモファイル : " & Dir$(strMemoFile, FileAttribute.Normal)
					frmMain.mnuCancelR.Enabled = True

                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        Me.Close()
        Exit Sub

Er:
		MsgBox("ご迷惑をおかけしています.(dlgMemo.OK)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & _
		   "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
		Exit Sub
	End Sub

#End Region

#Region "Sub and Function because it make the program simpler"
    Private Sub WriteMemo()
        '-----------------------------------------------------------------------------------------------------------------------
        'Name: dlgMemo.WriteMemo		ファイルをファイルに書き込む(メモファイルを書く)
        '
        'Function:		Write memo File with current memo text written.
        'Argument:		なし ; Void
        '
        'Called From:	cmdSaveMemo.Click		; system
        '				mnuSaveAsMemo.Click		; system
        '				cmdOK.OKButton.Click		; system
        '
        'Called Function:	Dir$
        '
        'Return:		SUB Function
        'Error:			なし
        '-----------------------------------------------------------------------------------------------------------------------

        Dim handle As Short
        ' Errors are shown in this routine and not raised to the caller. blnChanged stays set
        ' after a failed write, and CheckChanged reads it.
        On Error GoTo Er

        handle = FreeFile()
        FileOpen(handle, strTempMemoFile, OpenMode.Output)

        ' Print adds no line break of its own, so a save and a read add no blank line.
        Print(handle, txtMemo.Text)

        FileClose(handle)

        ' These run only after a successful close. On an error the code jumps to Er, so the save
        ' item and blnChanged keep their values.
        mnuSaveMemo.Enabled = False
        blnChanged = False	'#Change 15-July-1997
        strOrgText = txtMemo.Text	'#Change 15-July-1997
        ' The title shows only the file name, the same as the title ReadMemo sets.
        Me.Text = "メモ欄の編集 [" & Dir$(strTempMemoFile, FileAttribute.Normal) & "]"
        Exit Sub
Er:
		FileClose(handle)
		MsgBox("ご迷惑をおかけしています.(dlgMemo.WriteMemo)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & _
				"番号: " & Str(Err.Number) & vbCrLf & _
				"内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
		Exit Sub
	End Sub

	Private Sub ReadMemo()
		'----------------------------------------------------------------------------------------------------------------------
		'Name: dlgMemo.Readmemo							ファイルをメモ欄に書き込む(メモファイルを読む)
		'
		'Function:		Read Data from memo File
		'Argument:		なし ; Void
		'
		'Call From:		dlgMemo.Load				; system
		'				cmdOpnMemo.Click			; system
		'
		'Return:		SUB Function
		'Error:			なし
		'----------------------------------------------------------------------------------------------------------------------
		Dim filecnt As Short
		Dim tempcontener As String = ""
		Dim strtmp As String
		On Error GoTo Er

        '----------------------------------------------------------------------------------------------------------------------
		'メモファイルが見つかった場合(存在する場合) --> 既存のメモを開く
		'----------------------------------------------------------------------------------------------------------------------
		If strTempMemoFile <> "" And Dir$(strTempMemoFile, FileAttribute.Normal) <> "" Then

			txtMemo.Text = ""
			filecnt = CShort(FreeFile())
			' FreeFile hands out an unused file number. FileClose below releases it, and Er does on
			' an error.
			FileOpen(filecnt, strTempMemoFile, OpenMode.Input)
			Do Until EOF(filecnt)

                ' ファイルの読み込み
                strtmp = LineInput(filecnt)

                ' ファイルの連結
                tempcontener += strtmp + vbCrLf

            Loop

            ' ファイルの表示
            txtMemo.Text = tempcontener

            FileClose(filecnt)
			Me.Text = "メモ欄の編集 [" & Dir$(strTempMemoFile, FileAttribute.Normal) & "]"

		Else
			txtMemo.Text = "メモ:" & vbCrLf
			Me.Text = "メモ欄の編集 [新規]"
		End If

		' These resets must come after the Text assignments above. Setting Text raises
		' TextChanged, which would otherwise leave the memo marked as edited right after loading.
		mnuSaveMemo.Enabled = False
		blnChanged = False	'#Change 15-July-1997
		strOrgText = txtMemo.Text	'#Change 15-July-1997

		Exit Sub

' Error 53 is the Visual Basic runtime's file-not-found code, and any other error gets the generic
' message. Both paths fall back to the new-memo template and title, and to no file name, so
' the unread file is not written over.
Er:
		FileClose(filecnt)
		'Change 14-July-1997
		If Err.Number = 53 Then
			MsgBox("ファイルが見つかりませんでした." & vbCrLf & strTempMemoFile, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "メモの編集")
		Else
            MsgBox("ご迷惑をおかけしています.(dlgMemo.Readmemo)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End If
		txtMemo.Text = "メモ:" & vbCrLf
		Me.Text = "メモ欄の編集 [新規]"
		strTempMemoFile = ""
		Err.Clear()
		Exit Sub
    End Sub

#End Region

    Private Sub picHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error Resume Next

        ' ヘルプボタンを押してメモのヘルプを表示
        SendKeys.Send("{F1}")	'メモ欄にてF1を押す

        On Error GoTo 0

    End Sub

    Private Sub txtMemo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMemo.TextChanged
        '----------------------------------------------------------------------------------------------------------------------
        'Name:		dlgMemo.txtMemo.OnChange	テキストが編集されたときの処理 #Change 15-July-1997
        'Function:	To transfer the changed Event to the original Event
        'Argument:	なし
        'Called From:	txtMemo.Change	; system
        '
        'Variable
        'blnChanged		: Mark to shows if the memo file was changed(from Form_Load) Boolean
        '----------------------------------------------------------------------------------------------------------------------
        '#Change 16-July-1997 Start
        '上書きの時、ファイル内容と異なる保存の問題点を解決
        If txtMemo.Text <> strOrgText Then
            mnuSaveMemo.Enabled = True
            blnChanged = True
        End If
        '#Change 16-July-1997 End
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    'Name:		dlgMemo.CheckChanged			メモ文が変更されているか確認する #Change 15-July-1997
    'Function:	Check whether the memo was changed or not
    'Argument:	なし
    'Called From:	OKButton.Click	; system
    '				mnuNewMemo.Click; system
    '				mnuOpnMemo.Click; mnuSaveMemo.Click; system
    '----------------------------------------------------------------------------------------------------------------------
    '#Change 16-July-1997
    'ゴミカレンダーに保存しないときのメモファイル保存問題を解決

    Private Function CheckChanged() As Short
		' Callers compare the result with vbCancel, which has the same value (2) as
		' MsgBoxResult.Cancel.
		CheckChanged = MsgBoxResult.Yes

		If strTempMemoFile = "" Then
            ' Errors raised while the save dialog is set up or shown are skipped, not reported.
            On Error Resume Next

            ' ファイル名が無いときメモファイルを作成する ファイルに名前付けした際にメモをファイルにする

            With SaveFileDialog1
                .FileName = ""
                .InitialDirectory = strMyDocPath
                .Filter = "メモファイル(*.mmo)|*.mmo"
                .DefaultExt = "mmo"
                .Title = "ファイルの保存"
                .OverwritePrompt = True
            End With

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                strTempMemoFile = SaveFileDialog1.FileName
                WriteMemo()

			' 保存しない場合はメモを処理しない
            Else
                CheckChanged = MsgBoxResult.Cancel
                Exit Function
            End If

        Else

            WriteMemo()
            
        End If

		' A failed write leaves the memo changed: the caller stops, so the edits are kept.
		If blnChanged Then CheckChanged = MsgBoxResult.Cancel
	End Function
End Class

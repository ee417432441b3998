' Lets the user edit the list of waste-sorting category names shown in List1, and on OK writes
' them back into strCategory and into the five category combo boxes on frmMain. Load copies the
' non-blank entries of mdlVirgo.strCategory into the list. The New, Register, Delete and Default
' buttons change only the list, so nothing outside the form changes until OKButton_Click runs.
' txtCategory holds the name being typed, and its TextChanged handler and List1's
' SelectedIndexChanged handler together decide which buttons are enabled, with blnNewItem linking
' cmd新規_Click to the selection handler.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' strNowCategory keeps frmMain's five combo texts across the rebuild in OKButton_Click, and
''' strTempAllay is scratch space for the overwrite in cmd登録_Click.
''' </summary>
Friend Class dlgSet
	Inherits System.Windows.Forms.Form
	'フォームロード時に主画面の分別の種類をコピーする配列
	Dim strNowCategory(4) As String
	'「分別の種類設定」画面で設定中の「分別の種類」をコピーする配列（40）
	Dim strTempAllay(39) As String
	'「分別の種類」（リスト）に追加する新しい項目フラグ
	Dim blnNewItem As Boolean
	
	''' <summary>
	''' Closing here leaves strCategory and frmMain untouched, so every list edit made in the dialog
	''' is discarded.
	''' </summary>
	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		
		Me.Close()
		
	End Sub
	
	
	Private Sub cmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefault.Click
		
		Dim intRet As Integer
		
		' DefaultButton2 makes No the default answer, and the defaults replace only the list; they
		' reach strCategory only if OK is pressed afterwards.
		intRet = MsgBox("よろしいですか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "初期値に戻す")
		If intRet = MsgBoxResult.No Then
			Exit Sub
		End If
		
		With List1
			.Items.Clear()
			'分別の種類項目を追加する
			.Items.Add("燃やせるごみ")
			.Items.Add("粗大ごみ")
			.Items.Add("空きかん")
			.Items.Add("空きびん")
			.Items.Add("不燃廃プラスチック・ビニール")
			.Items.Add("古紙・古着類")
			.Items.Add("発泡スチロール・発泡トレイ")
			.Items.Add("ペットボトル")
			.Items.Add("その他のプラスチック類")
			.Items.Add("ガラス類")
			.Items.Add("牛乳パック")
			.Items.Add("乾電池")
		End With
		
		' Emptying the text box raises txtCategory_TextChanged, which disables cmd登録.
		Call ClearBoxes()
		
	End Sub
	
	Private Sub cmd削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd削除.Click
		
		Dim intRet As Short
		
		On Error GoTo ErrorHandler
		
		intRet = MsgBox("選択された分別名を" & vbCr & vbLf & "削除してよろしいですか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "項目の削除")
		
		If intRet = MsgBoxResult.Yes Then
			
			' Delete is enabled only by List1_SelectedIndexChanged when an item is selected, and
			' it is disabled again below, so SelectedIndex should be valid; any exception still
			' lands in ErrorHandler.
			List1.Items.RemoveAt((List1.SelectedIndex))
			List1.Refresh()
			
			Call ClearBoxes()
			cmd削除.Enabled = False
			
		End If
		
		Exit Sub
		
ErrorHandler: 
		
		MsgBox("エラーが発生しました(dlgSet.cmd削除)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub cmd新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd新規.Click
		
		' Count > 39 means 40 items are already listed, the same limit txtCategory_TextChanged
		' applies.
		If List1.Items.Count > 39 Then
			MsgBox("登録できる分別の種類は最大40件です.", MsgBoxStyle.Information, "分別の種類設定")
			Exit Sub
		End If
		
		Call ClearBoxes()
		' Only a selection to clear raises the event that the flag swallows.
		blnNewItem = (List1.SelectedIndex <> -1)
		cmd削除.Enabled = False
		' If the deselection were not swallowed, the handler would copy the empty List1.Text into
		' the text box and disable cmd新規 and cmd削除; with nothing selected, cmd登録_Click appends
		' rather than overwrites.
		List1.SelectedIndex = -1
		txtCategory.Focus()
		
	End Sub
	
	Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
		
		Dim intRet As Short
		Dim i, intItemStr As Short
		
		On Error GoTo ErrorHandler
		
		If txtCategory.Text = "" Then
			MsgBox("分別名が空白です.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "分別の種類設定")
			Exit Sub
		End If
		
		' InStr returns a 1-based position or 0, so a comma anywhere in the name rejects it.
		If InStr(1, txtCategory.Text, ",", CompareMethod.Text) Then
			MsgBox("カンマは使用できません.", MsgBoxStyle.Information, "分別の種類設定")
			Exit Sub
		End If
		
		With List1
			
			'完全挿入の場合
			If .SelectedIndex = -1 Then
				
				.Items.Add(txtCategory.Text)
				List1.Refresh()
				
				Call ClearBoxes()
				
			Else '上書き
				
				intRet = MsgBox("選択されている項目を上書きしますか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "上書き確認")
				If intRet = MsgBoxResult.No Then
					Exit Sub
				End If
				
				Cursor = System.Windows.Forms.Cursors.WaitCursor
				
				' The typed name is put into the array before the list is cleared, so nothing the
				' list's events then do to txtCategory changes what is written. For example, with
				' a, b, c listed, b selected and X typed, the array becomes a, X, c followed by 37
				' blanks.
				intItemStr = .SelectedIndex
				
				'現在のリストの内容を配列にコピーする
				For i = 0 To 39
					strTempAllay(i) = ""
					If VB6.GetItemString(List1, i) <> "" Then
						strTempAllay(i) = VB6.GetItemString(List1, i)
					End If
				Next 
				
				'選択中のリストをテキストボックスの内容に置き換える
				strTempAllay(intItemStr) = txtCategory.Text
				
				'再び一覧ボックスに追加する
				List1.Items.Clear()
				' Only non-blank slots are re-added, so the rebuilt list has no gaps and
				' intItemStr still points at the replaced name; reselecting it copies that name
				' back into txtCategory, which then disables cmd登録.
				For i = 0 To 39
					If strTempAllay(i) <> "" Then
						List1.Items.Add(strTempAllay(i))
					End If
				Next 
				
				'選択状態を解除せずそのまま残す
				List1.SelectedIndex = intItemStr
				Cursor = System.Windows.Forms.Cursors.Default
				
			End If
			
		End With
		
		Exit Sub
		
ErrorHandler: 
		
		' The error may come after the wait cursor was set, so it is reset before reporting.
		Cursor = System.Windows.Forms.Cursors.Default
		MsgBox("エラーが発生しました(dlgSet.cmd登録)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub dlgSet_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim intItemCount As Short
		
		On Error GoTo ErrorHandler
		
		List1.Items.Clear()
		
		'分別の種類設定
		For intItemCount = 0 To 39
			
			'分別の種類がないフィールドはロードする必要がない
			If mdlVirgo.strCategory(intItemCount) <> "" Then
				' Blank slots are skipped, so any gap in strCategory is closed up in the list and
				' later written back compacted by OKButton_Click.
				List1.Items.Add(mdlVirgo.strCategory(intItemCount))
			End If
			
			System.Windows.Forms.Application.DoEvents()
			
		Next 
		
		' Nothing is selected after loading, so Register and Delete start disabled, and blnNewItem
		' starts False so the first real selection is not swallowed.
		cmd登録.Enabled = False
		cmd削除.Enabled = False
		blnNewItem = False
		
		Label1.Text = "お住まいの環境に従って適宜、追加(最大40件)・削除・変更して下さい.「設定」ボタンで「分別の種類」リストに反映します."
		
		Exit Sub
		
ErrorHandler: 
		
		MsgBox("エラーが発生しました(dlgSet.Load)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged
		
		On Error GoTo ErrorHandler
		
		If blnNewItem = True Then
			blnNewItem = False
			Exit Sub
		End If
		
		'空白項目の場合
		If List1.SelectedIndex > 39 Then
			
			Exit Sub
			
		End If
		
		' Putting the selected text into the box raises TextChanged, which disables cmd登録 because
		' the text now matches the selection.
		txtCategory.Text = List1.Text
		
		' When the selection is cleared by anything other than cmd新規, both New and Delete stay
		' disabled until an item is picked.
		If List1.SelectedIndex <> -1 Then
			cmd新規.Enabled = True
			cmd削除.Enabled = True
		Else 
			cmd新規.Enabled = False
			cmd削除.Enabled = False
		End If
		
		Exit Sub
		
ErrorHandler: 
		
		MsgBox("エラーが発生しました(dlgSet.ListClick)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		
		Dim intItemStr As Short
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		'現在のコンボボックスの内容を一旦記録
		Call CopyCategory()
		
		' CopyCategory runs before the combos are cleared below, otherwise the user's current
		' choices would be lost; it has its own handler, which is why On Error is set only after
		' it.
		On Error GoTo ErrorHandler
		
		'分別の種類設定を反映
		'分別の種類初期化
		
		For intItemStr = 0 To 39
			' All 40 slots are blanked first, so slots past the end of the list cannot keep names
			' that were deleted.
			strCategory(intItemStr) = ""
		Next 
		
		For intItemStr = 0 To 39
			
			'分別の種類がないフィールドはコピーする必要がない
			If VB6.GetItemString(List1, intItemStr) <> "" Then
				' Each name keeps the index it has in the list, so strCategory is filled from 0
				' with no gaps.
				strCategory(intItemStr) = VB6.GetItemString(List1, intItemStr)
			End If
			
			System.Windows.Forms.Application.DoEvents()
			
		Next 
		
		frmMain.cmbText_0.Items.Clear()
		' Each combo gets "(なし)" as its first entry, ahead of the categories.
		frmMain.cmbText_0.Items.Add("(なし)")
		frmMain.cmbText_1.Items.Clear()
		frmMain.cmbText_1.Items.Add("(なし)")
		frmMain.cmbText_2.Items.Clear()
		frmMain.cmbText_2.Items.Add("(なし)")
		frmMain.cmbText_3.Items.Clear()
		frmMain.cmbText_3.Items.Add("(なし)")
		frmMain.cmbText_4.Items.Clear()
		frmMain.cmbText_4.Items.Add("(なし)")
		
		For intItemStr = 0 To 39
			
			'分別の種類がないフィールドはコピーする必要がない
			If strCategory(intItemStr) <> "" Then
				
				frmMain.cmbText_0.Items.Add(strCategory(intItemStr))
				frmMain.cmbText_1.Items.Add(strCategory(intItemStr))
				frmMain.cmbText_2.Items.Add(strCategory(intItemStr))
				frmMain.cmbText_3.Items.Add(strCategory(intItemStr))
				frmMain.cmbText_4.Items.Add(strCategory(intItemStr))
				
			End If
			
			System.Windows.Forms.Application.DoEvents()
			
		Next 
		
		' Restores each combo's text saved by CopyCategory, so a choice made before the dialog
		' opened survives the rebuild.
		frmMain.cmbText_0.Text = strNowCategory(0)
		frmMain.cmbText_1.Text = strNowCategory(1)
		frmMain.cmbText_2.Text = strNowCategory(2)
		frmMain.cmbText_3.Text = strNowCategory(3)
		frmMain.cmbText_4.Text = strNowCategory(4)
		
		Cursor = System.Windows.Forms.Cursors.Default
		
		Me.Close()
		
		Exit Sub
		
ErrorHandler: 
		
		Cursor = System.Windows.Forms.Cursors.Default
		MsgBox("エラーが発生しました(dlgSet.OKButton)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub CopyCategory()
		
		On Error GoTo ErrorHandler
		
		'現在のコンボボックスの内容を一旦記録
		strNowCategory(0) = frmMain.cmbText_0.Text
		' Indices 0 to 4 of strNowCategory match cmbText_0 to cmbText_4, the order OKButton_Click
		' restores them in.
		strNowCategory(1) = frmMain.cmbText_1.Text
		strNowCategory(2) = frmMain.cmbText_2.Text
		strNowCategory(3) = frmMain.cmbText_3.Text
		strNowCategory(4) = frmMain.cmbText_4.Text
		
		Exit Sub
		
ErrorHandler: 
		
		MsgBox("エラーが発生しました(dlgSet.CopyCategory)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
	
	Private Sub ClearBoxes()
		
		txtCategory.Text = ""
		
	End Sub
	
	Private Sub txtCategory_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCategory.TextChanged
		
		On Error GoTo ErrorHandler
		
		' Register runs only when there is something new to add or a real change to overwrite.
		If txtCategory.Text = "" Or (txtCategory.Text = List1.Text And List1.SelectedIndex <> -1) Then '空白項目なら登録不能か同じ文字列の場合
			cmd登録.Enabled = False
		Else 
			cmd登録.Enabled = True
		End If
		
		' For example, with 40 items and nothing selected, typing X enables cmd登録 above, then this
		' block disables it and cmd新規; with an item selected, overwriting stays possible.
		If List1.Items.Count > 39 Then '40件の最大件数に達したら新規登録は不能
			
			'空白項目を選択した場合
			If List1.SelectedIndex = -1 Then
				cmd登録.Enabled = False
			End If
			
			cmd新規.Enabled = False
			
		End If
		
		Exit Sub
		
ErrorHandler: 
		
		MsgBox("エラーが発生しました(dlgSet.txtCateg.Change)" & vbCr & vbLf & "エラー番号: " & Str(Err.Number) & vbCr & vbLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		Err.Clear()
		
	End Sub
End Class

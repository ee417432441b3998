' Event handlers for the main window of the sorted-garbage-day calendar maker: startup, menu
' commands and closing. Load first sets up the application data folder and reads the settings,
' holiday and none-term data from it. It then fills the week-name, week-number and year/month
' tables and clears the unsaved-change state. Handlers that edit the document set blnChanged and
' enable Save only when strGcmFile holds a path. New, Open and closing ask CheckChanged first and
' stop on Cancel. GetWeek and GetDayCount are date helpers that return 999 when their input fails.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form

	Private Sub cmb月_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb月.SelectedIndexChanged
		'カレンダーの月を選択した時のイベント
		
		If bytSelectSetDate = 1 Then
			' The calendar month counts as a document change only in the bytSelectSetDate = 1
			' mode; in other modes, picking a month just changes the view.
			blnChanged = True
			' Comparing a String with Nothing in VB treats Nothing and "" as equal, so Save is
			' enabled only when a .gcm path is set. The same test recurs in the other handlers.
			If strGcmFile <> Nothing Then
				Me.mnuSave.Enabled = True
			End If
		End If
	End Sub
	
	Private Sub cmdQuit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdQuit.Click
		'終了ボタンClick
		Close()
	End Sub
	
	Private Sub cmd作成_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd作成.Click
		'カレンダー作成ボタンClick
		MakeCal()
	End Sub
	
	Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' GetWinIni runs before the splash and the Try block, so an exception here is not caught
		' by the message below.
		GetWinIni()
		
		Try
			' Each helper dialog is closed in its own Try, so a failure on one does not stop the
			' others or the load.
			dlgRegist.Close()
		Catch tmp As Exception
		End Try
		
		Try
			dlgInfo.Close()
		Catch tmp As Exception
		End Try
		
		Try
			dlgReReg.Close()
		Catch tmp As Exception
		End Try
		
		dlgSplash.Show()
		
		Try
			' The form stays disabled while the data loads. The error path below re-enables it and
			' closes the splash so the user is not left with a dead window.
			Me.Enabled = False
			
			'INIファイルがあるか調べ、読み込み
			GetSpecialFolder()
			MakeSpecialFolder()
			
			'環境設定ファイルの読み込み
			GetInitial()
			
			' Every path below is built from strAppDataPath, so the folder lookup, folder creation
			' and file copy must come before it.
			AppDataFilesCopy()
			
			strTargetFolder = strAppDataPath & "\img\"
			
			' Both paths must be assigned before GetHoliday and GetNoneTerm, which read from them.
			strHolidayPath = strAppDataPath & "\holiday.csv"
			strNonePath = strAppDataPath & "\noneterm.csv"
			
			'祝祭日データがあれば読み込み
			GetHoliday()
			
			'なしデータがあれば読み込み
			GetNoneTerm()
			
			'曜日名(日本語)を格納
			strWeekList(0) = "(なし)"
			strWeekList(1) = "日"
			strWeekList(2) = "月"
			strWeekList(3) = "火"
			strWeekList(4) = "水"
			strWeekList(5) = "木"
			strWeekList(6) = "金"
			strWeekList(7) = "土"
			
			ToolStripButton1.Checked = True
			intTabNumber = 1
			ChangePanel(1)
			
			SetWeekNameToCmb()
			
			'カテゴリーのコンボボックスに項目をセット
			SetList()
			
			'設置が決まっているイメージファイルをセット
			SetImage()
			SetWeekNameToCmb()
			
			' Indices form blocks of five: 0-4 get 10, and block k (5k to 5k+4) gets k. For
			' example, index 12 is in block 2, so it gets 2.
			For I As Short = 0 To 4
				intWeekNum(I) = 10
			Next
			For I As Short = 5 To 9
				intWeekNum(I) = 1
			Next
			For I As Short = 10 To 14
				intWeekNum(I) = 2
			Next
			For I As Short = 15 To 19
				intWeekNum(I) = 3
			Next
			For I As Short = 20 To 24
				intWeekNum(I) = 4
			Next
			For I As Short = 25 To 29
				intWeekNum(I) = 5
			Next
			
			tempFileName = strAppDataPath & "\temp.html"
			'年コンボの初期化
			With ComboYear
				' Builds 21 entries from the current year minus 10 to plus 10. Index 10 is
				' therefore always the current year, and mnuNew relies on that.
				.Items.Clear()
				.Items.Add(CStr(Year(Today) - 10))
				.Items.Add(CStr(Year(Today) - 9))
				.Items.Add(CStr(Year(Today) - 8))
				.Items.Add(CStr(Year(Today) - 7))
				.Items.Add(CStr(Year(Today) - 6))
				.Items.Add(CStr(Year(Today) - 5))
				.Items.Add(CStr(Year(Today) - 4))
				.Items.Add(CStr(Year(Today) - 3))
				.Items.Add(CStr(Year(Today) - 2))
				.Items.Add(CStr(Year(Today) - 1))
				.Items.Add(CStr(Year(Today)))
				.Items.Add(CStr(Year(Today) + 1))
				.Items.Add(CStr(Year(Today) + 2))
				.Items.Add(CStr(Year(Today) + 3))
				.Items.Add(CStr(Year(Today) + 4))
				.Items.Add(CStr(Year(Today) + 5))
				.Items.Add(CStr(Year(Today) + 6))
				.Items.Add(CStr(Year(Today) + 7))
				.Items.Add(CStr(Year(Today) + 8))
				.Items.Add(CStr(Year(Today) + 9))
				.Items.Add(CStr(Year(Today) + 10))
				' Setting SelectedIndex raises the combo's change event.
				.SelectedIndex = 10
			End With
			'月コンボのデフォルト設定
			cmb月.SelectedIndex = Month(Today) - 1
			
			' Resetting the file path and dirty flag after the combos are set cancels any
			' blnChanged that the month handler set during loading.
			Me.mnuSave.Enabled = False
			strGcmFile = ""
			blnChanged = False
			
			'メモファイル関連付けの無効化
			strMemoFile = ""
			ReadMemo()
			StatusBar1.Items(0).Text = "メモファイル : (関連付けなし)"
			Me.mnuCancelR.Enabled = False
			
			' This flag is set only after a load with no exception.
			blnAfterComboYearSetted = True
		Catch objException As Exception
			Try
				dlgSplash.Close()
			Catch
			End Try
			Me.Enabled = True
			MsgBox("エラーが発生しました(Form.Load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		End Try
	End Sub
	
	
	Private Sub frmMain_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Starts from the incoming Cancel value, so a cancel already requested by other code is
		' kept unless CheckChanged also cancels.
		Dim Cancel As Boolean = eventArgs.Cancel
		
		Dim answer As Short = CheckChanged()
		If answer = vbCancel Then
			Cancel = True
		End If
		eventArgs.Cancel = Cancel
		
		' These three calls run on every close attempt, including one the user cancelled.
		SetInitial()
		SetHoliday()
		SetNoneTerm()
	End Sub
	
	Private Sub frmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Ends the whole application, not just this form, so any other open forms close too.
		System.Windows.Forms.Application.Exit()
	End Sub
	
	Private Function GetWeek(ByVal Y As Integer, ByVal m As Integer, ByVal d As Integer) As Integer
		'曜日を数字で返す（チちょっと改造）
		On Error GoTo L0
		' January and February are counted as part of the previous year. For example, February
		' 2024 uses Y = 2023, which gives 2023 + 505 - 20 + 5 = 2513 before the month digit and
		' the day are added.
		If m < 3 Then Y = Y - 1
		' Takes the m-th digit of the table string as a month offset. The Mod 7 keeps the result
		' between 0 and 6. If m is out of range, Mid or CShort fails and the handler returns 999.
		Return (Y + Y \ 4 - Y \ 100 + Y \ 400 + CShort(Mid("032503514624", m, 1)) + d) Mod 7
' This label is reached only through On Error, because the Return above leaves on success.
L0:
		GetWeek = 999
		Err.Clear()
	End Function
	
	Private Function GetDayCount(ByVal Y As Integer, ByVal m As Integer) As Integer
		'指定月の日数を返す
		On Error GoTo L0
		' Gregorian leap rule: divisible by 4 and not by 100, or divisible by 400. So 2000 is a
		' leap year and 1900 is not.
		If Y Mod 4 = 0 And (Y Mod 100 <> 0 Or Y Mod 400 = 0) Then
			' Each month is a two-character pair starting at m*2-1; for example, m = 2 reads
			' characters 3 and 4. The two tables differ only in that second pair. A month outside
			' 1-12 makes CShort fail and the function return 999.
			Return CShort(Mid("312931303130313130313031", (m * 2 - 1), 2))
		Else
			Return CShort(Mid("312831303130313130313031", (m * 2 - 1), 2))
		End If
L0:
		GetDayCount = 999
		
		Err.Clear()
	End Function
	
	Public Sub mnuCancelR_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCancelR.Click
		'メモファイル関連付け解除
		Dim ans As Short = MsgBox("メモファイルの関連付けを解除しますか?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "関連付けの解除")
		If ans = MsgBoxResult.Yes Then
			'はい
			strMemoFile = ""
			ReadMemo()
			StatusBar1.Items(0).Text = "メモファイル : (関連付けなし)"
			Me.mnuCancelR.Enabled = False
			blnChanged = True
			If strGcmFile <> Nothing Then
				Me.mnuSave.Enabled = True
			End If
		End If
	End Sub
	
	Public Sub mnuCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCategory.Click
		dlgSet.ShowDialog()
	End Sub
	
	Public Sub mnuClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClose.Click
		Me.Close()
	End Sub
	
	Public Sub mnuDateOption_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDateOption.Click
		dlgDateOption.ShowDialog()
	End Sub
	
	Public Sub mnuDesign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDesign.Click
		Call frmDesign.ShowDialog()
		' Not binds tighter than And here, so a design change marks the document dirty only when a
		' .gcm file is already open.
		If Not strGcmFile = "" And blnDesignIsChanged Then
			blnChanged = True
			If strGcmFile <> Nothing Then
				Me.mnuSave.Enabled = True
			End If
		End If
	End Sub
	
	Public Sub mnuEveryOther_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEveryOther.Click
		VB6.ShowForm(dlgEveryOther, VB6.FormShowConstants.Modal, Me)
	End Sub
	
	Public Sub mnuFileOption_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOption.Click
		VB6.ShowForm(dlgSelectSetDate, VB6.FormShowConstants.Modal, Me)
	End Sub
	
	Public Sub mnuHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelp.Click
		Dim chmPath As String = My.Application.Info.DirectoryPath & "\GomicalEx.chm"
		Dim r As Integer
		
		On Error GoTo L0
		' The handler below runs only if this call raises an error; the returned value r is not
		' checked.
		r = ShellExecute(Me.Handle.ToInt32, "open", chmPath, "", "", SW_SHOWNORMAL)
		Exit Sub
L0:
		MsgBox("ヘルプファイル(GomicalEx.chm)が存在しないか" & vbCrLf & "もしくはシステムが HTMLヘルプに対応していません", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "ヘルプファイルエラー")
		Err.Clear()
	End Sub
	
	Public Sub mnuHoliday_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHoliday.Click
		'祝祭日ファイルがあるか調べる
		If Dir(strHolidayPath) = Nothing Then
			MsgBox("祝祭日データが見つかりませんでした." & vbCrLf & "WebSite(http://www.holiday-calendar.example/)" & vbCrLf & "からダウンロードして下さい.", MsgBoxStyle.Information, "祝祭日の設定")
		End If
		dlgHoliday.ShowDialog()
	End Sub
	
	Public Sub mnuImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuImage.Click
		dlgImageSet.ShowDialog()
	End Sub
	
	Public Sub mnuMemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMemo.Click
		' The memo path is saved before the dialog so that a change of linked file can be detected
		' afterward. ReadMemo reloads the memo either way.
		Dim strM As String = strMemoFile
		dlgMemo.ShowDialog()
		ReadMemo()
		If strM <> strMemoFile Then
			blnChanged = True
			If strGcmFile <> Nothing Then
				Me.mnuSave.Enabled = True
			End If
		End If
	End Sub
	
	Public Sub mnuMRelation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMRelation.Click
		
		'メモファイルをファイルを開く関連付け
		Try
			With OpenFileDialog1
				.FileName = ""
				.InitialDirectory = strMyDocPath
				.Filter = "テキストファイル(*.mmo)|*.mmo"
				.Title = "ファイルを開く"
				.CheckFileExists = True
				.CheckPathExists = True
				.CheckPathExists = True
				.ShowReadOnly = False
			End With
			
			If OpenFileDialog1.ShowDialog = DialogResult.OK Then
				strMemoFile = OpenFileDialog1.FileName
				' Dir returns only the file name of an existing path, so the status bar shows the
				' name without the folder.
				StatusBar1.Items(0).Text = "メモファイル : " & Dir(strMemoFile)
				Me.mnuCancelR.Enabled = True
				blnChanged = True
				If strGcmFile <> Nothing Then
					Me.mnuSave.Enabled = True
				End If
				ReadMemo()
			End If
			
		Catch ex As Exception
			MsgBox("ご迷惑をおかけしています.(frmMain.mnuMR)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
			Err.Clear()
		End Try
		
	End Sub
	
	Public Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
		On Error GoTo L0
		'作業変数初期化
		Dim ans As Short = CheckChanged()
		If ans = vbCancel Then
			Exit Sub
		End If
		
		' The array bounds are fixed here (0-54, 0-59, 0-4), so they must match how the arrays are
		' declared. DoEvents keeps the window responsive while clearing.
		For I As Short = 0 To 54
			strCmbWeekName(I) = ""
			System.Windows.Forms.Application.DoEvents()
		Next
		
		For I As Short = 0 To 59 '基本の数にする(旧localNum→intDateOption)
			strCmbText(I) = ""
			strCmbImage(I) = ""
			strPicColor(I) = ""
			System.Windows.Forms.Application.DoEvents()
		Next
		
		For I As Short = 0 To 4
			strCmbSpecial(I) = ""
			System.Windows.Forms.Application.DoEvents()
		Next
		
		Me.Text = "分別ゴミの日カレンダー作成 EX [新規]"
		
		Me.mnuSave.Enabled = False
		strGcmFile = ""
		
		'表示をアイコン/指定月にする
		ToolStripButton1.Checked = True
		intTabNumber = 1
		SetTabColor(1)
		CheckPanelMenu(1)
		SetComboText()
		
		'年月をデフォルトに
		ComboYear.SelectedIndex = 10
		cmb月.SelectedIndex = Month(Today) - 1
		
		'メモファイル関連付けの無効化
		strMemoFile = ""
		ReadMemo()
		StatusBar1.Items(0).Text = "メモファイル : (関連付けなし)"
		Me.mnuCancelR.Enabled = False
		
		strLocalName = ""
		bytShowLocalName = 0
		bytMOutput = 0
		strTitleString = "分別ゴミの日カレンダー"
		
		'作成ボタンにフォーカスを移す
		cmd作成.Select()
		
		' Cleared last, because setting the combos above can raise the month handler, which sets
		' blnChanged.
		blnChanged = False
		
		Exit Sub
L0:
		MsgBox("エラーが発生しました(mnuNew)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
	End Sub
	
	Public Sub mnuNone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNone.Click
		VB6.ShowForm(dlgNone, VB6.FormShowConstants.Modal, Me)
	End Sub
	
	Public Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
		'ファイルの[開く]
		
		Dim ans As Short = CheckChanged()
		If ans = vbCancel Then
			Exit Sub
		End If
		
		Try
			With OpenFileDialog1
				.FileName = ""
				.InitialDirectory = strMyDocPath
				.Filter = "ゴミカレンダーファイル(*.gcm)|*.gcm"
				.Title = "ファイルを開く"
				.CheckFileExists = True
				.CheckPathExists = True
				.CheckPathExists = True
				.ShowReadOnly = False
			End With
			
			If OpenFileDialog1.ShowDialog = DialogResult.OK Then
				strGcmFile = OpenFileDialog1.FileName
				
				' The file is read before the category and image checks and before SetComboText,
				' which work on the loaded data.
				ReadGcmFile()
				
				
				'設定表示
				Me.Text = "分別ゴミの日カレンダー作成 EX [" & Dir(strGcmFile) & "]"
				' Save stays disabled until the first edit after opening.
				Me.mnuSave.Enabled = False
				ToolStripButton1.Checked = True
				CheckPanelMenu(1)
				intTabNumber = 1
				SetTabColor(1)
				
				CheckExistStrCategory()
				CheckExistImage()
				
				SetComboText()
				
				blnChanged = False
				
				'ボタンにフォーカスを移す
				Me.ToolStripButton1.Select()
				
			End If
		Catch ex As Exception
			MsgBox("エラーが発生しました(mnuOpen)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		End Try
	End Sub
	
	Public Sub mnuReadme_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReadme.Click
		On Error GoTo L0
		Dim txtPath As String = My.Application.Info.DirectoryPath & "\readme.txt"
		Dim r As Integer
		
		r = ShellExecute(Me.Handle.ToInt32, "open", txtPath, "", "", SW_SHOWNORMAL)
		Exit Sub
L0:
		MsgBox("readme.txt が存在しないか" & vbCrLf & "もしくはシステム対応していません", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Readme.txtを開く")
		Err.Clear()
	End Sub
	
	Public Sub mnuReg_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReg.Click
		'登録?
		blnRegisted = False
		dlgRegist.ShowDialog()
		If blnRegisted = True Then
			Me.Text = "分別ゴミの日カレンダー作成 EX ご登録ありがとうございました"
			Me.mnuReg.Enabled = False
		End If
	End Sub
	
	Public Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
		'環境の上書き保存
		If strGcmFile = Nothing Then Exit Sub
		WriteGcmFile()
		blnChanged = False
	End Sub
End Class

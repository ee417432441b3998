Option Strict Off
Option Explicit On
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	'\ /*●
	'\ *
	'\ * iniファイルへ初期化
	'\ *
	'\ ●*/
	Private Sub SetInitial()
		
		' Any failing write jumps to Err_Renamed, so the keys after it are not written while
		' earlier ones stay saved.
		On Error GoTo Err_Renamed
		
		Dim All_Ok As Short
		Dim strRst As Integer
		
		
		'表示項目のカテゴリー
		For All_Ok = 0 To 39
			' Keys are the indexes "0" to "39", so strCategory needs at least 40 elements or the
			' write raises an error.
			strRst = SetIniFile(myIniPath, "category", CStr(All_Ok), strCategory(All_Ok))
		Next 
		
		
		'起動初期の設定内容
		For All_Ok = 0 To 6
			' Name, size and style share index keys 0 to 6, so each font slot spans three
			' sections.
			strRst = SetIniFile(myIniPath, "FontName", CStr(All_Ok), strFontName(All_Ok))
			strRst = SetIniFile(myIniPath, "FontSize", CStr(All_Ok), strFontSize(All_Ok))
			strRst = SetIniFile(myIniPath, "FontStyle", CStr(All_Ok), strFontStyle(All_Ok))
		Next 
		
		For All_Ok = 0 To 1
			strRst = SetIniFile(myIniPath, "FontAlign", CStr(All_Ok), strFontAlign(All_Ok))
		Next 
		
		For All_Ok = 0 To 2
			strRst = SetIniFile(myIniPath, "FontColor", CStr(All_Ok), strFontColor(All_Ok))
		Next 
		
		strRst = SetIniFile(myIniPath, "Cell", "Style", strCellStyle)
		strRst = SetIniFile(myIniPath, "Cell", "Border", strBorder)
		strRst = SetIniFile(myIniPath, "Cell", "Color", strCellColor)
		strRst = SetIniFile(myIniPath, "Title", "String", strTitleString)
		' Byte options are written as decimal text, e.g. 3 becomes "3".
		strRst = SetIniFile(myIniPath, "Option", "SP", CStr(bytDateOption))
		strRst = SetIniFile(myIniPath, "Option", "HD", CStr(bytHolidayLetter))
		
		strRst = SetIniFile(myIniPath, "Table", "WC", CStr(bytTableWidth))
		strRst = SetIniFile(myIniPath, "Table", "HC", CStr(bytCellHeight))
		strRst = SetIniFile(myIniPath, "Table", "TW", strTableWidth)
		strRst = SetIniFile(myIniPath, "Table", "CH", strCellHeight)
		strRst = SetIniFile(myIniPath, "Table", "CW", CStr(bytCellWidth))
		strRst = SetIniFile(myIniPath, "Table", "CM", strCellMinimumWidth)
		
		strRst = SetIniFile(myIniPath, "Memo", "FN", strMFontName)
		strRst = SetIniFile(myIniPath, "Memo", "FSZ", strMFontSize)
		strRst = SetIniFile(myIniPath, "Memo", "FST", strMFontStyle)
		strRst = SetIniFile(myIniPath, "Memo", "FC", strMFontColor)
		strRst = SetIniFile(myIniPath, "Memo", "CS", strMCellStyle)
		strRst = SetIniFile(myIniPath, "Memo", "CW", strMBorder)
		strRst = SetIniFile(myIniPath, "Memo", "CC", strMCellColor)
		strRst = SetIniFile(myIniPath, "Memo", "OP", CStr(bytMOutput))
		strRst = SetIniFile(myIniPath, "Memo", "HC", CStr(bytMemoHeight))
		strRst = SetIniFile(myIniPath, "Memo", "MH", strMemoHeight)
		
		strRst = SetIniFile(myIniPath, "EOD", "Base", strEveryOther)
		strRst = SetIniFile(myIniPath, "File", "Date", CStr(bytSelectSetDate))
		
		strRst = SetIniFile(myIniPath, "LN", "Name", strLocalName)
		strRst = SetIniFile(myIniPath, "LN", "Show", CStr(bytShowLocalName))
		strRst = SetIniFile(myIniPath, "BR", "Used", CStr(bytUsedBrowser))
		strRst = SetIniFile(myIniPath, "BR", "Path", strBrowserPath)
		
		Exit Sub
		
Err_Renamed: 
		' Str keeps a leading space for non-negative numbers, so error 5 shows as " 5".
		MsgBox("エラーが発生しました(SetInitial)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
	End Sub
End Class

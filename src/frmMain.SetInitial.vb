' Saves the form's current settings to the ini file at myIniPath through SetIniFile, one key per
' value in fixed sections and in a fixed order. Indexed arrays are written in loops whose loop
' index becomes the key name, and single values go under short fixed keys. Byte settings are
' turned into text with CStr, while string settings are written as they are.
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
		
		' Any failing write jumps to ErrorHandler, so the keys after it are not written while
		' earlier ones stay saved.
		On Error GoTo ErrorHandler
		
		Dim i As Short
		Dim intRc As Integer
		
		
		'表示項目のカテゴリー
		For i = 0 To 39
			' The loop reads strCategory(0) to strCategory(39), so the array needs at least 40
			' elements; a smaller one raises an error that goes to ErrorHandler.
			intRc = SetIniFile(myIniPath, "category", CStr(i), strCategory(i))
		Next 
		
		
		'起動初期の設定内容
		For i = 0 To 6
			' One index feeds three sections, so i = 2 writes key "2" under FontName, FontSize and
			' FontStyle, each from its own array.
			intRc = SetIniFile(myIniPath, "FontName", CStr(i), strFontName(i))
			intRc = SetIniFile(myIniPath, "FontSize", CStr(i), strFontSize(i))
			intRc = SetIniFile(myIniPath, "FontStyle", CStr(i), strFontStyle(i))
		Next 
		
		For i = 0 To 1
			intRc = SetIniFile(myIniPath, "FontAlign", CStr(i), strFontAlign(i))
		Next 
		
		For i = 0 To 2
			intRc = SetIniFile(myIniPath, "FontColor", CStr(i), strFontColor(i))
		Next 
		
		' The Cell and Title values are strings and are written unchanged.
		intRc = SetIniFile(myIniPath, "Cell", "Style", strCellStyle)
		intRc = SetIniFile(myIniPath, "Cell", "Border", strBorder)
		intRc = SetIniFile(myIniPath, "Cell", "Color", strCellColor)
		intRc = SetIniFile(myIniPath, "Title", "String", strTitleString)
		' CStr writes the byte as decimal text, so a value of 3 is stored as "3".
		intRc = SetIniFile(myIniPath, "Option", "SP", CStr(bytDateOption))
		intRc = SetIniFile(myIniPath, "Option", "HD", CStr(bytHolidayLetter))
		
		' The Table section pairs byte settings (WC, HC, CW) with string settings (TW, CH, CM).
		intRc = SetIniFile(myIniPath, "Table", "WC", CStr(bytTableWidth))
		intRc = SetIniFile(myIniPath, "Table", "HC", CStr(bytCellHeight))
		intRc = SetIniFile(myIniPath, "Table", "TW", strTableWidth)
		intRc = SetIniFile(myIniPath, "Table", "CH", strCellHeight)
		intRc = SetIniFile(myIniPath, "Table", "CW", CStr(bytCellWidth))
		intRc = SetIniFile(myIniPath, "Table", "CM", strCellMinimumWidth)
		
		intRc = SetIniFile(myIniPath, "Memo", "FN", strMFontName)
		intRc = SetIniFile(myIniPath, "Memo", "FSZ", strMFontSize)
		intRc = SetIniFile(myIniPath, "Memo", "FST", strMFontStyle)
		intRc = SetIniFile(myIniPath, "Memo", "FC", strMFontColor)
		intRc = SetIniFile(myIniPath, "Memo", "CS", strMCellStyle)
		intRc = SetIniFile(myIniPath, "Memo", "CW", strMBorder)
		intRc = SetIniFile(myIniPath, "Memo", "CC", strMCellColor)
		intRc = SetIniFile(myIniPath, "Memo", "OP", CStr(bytMOutput))
		intRc = SetIniFile(myIniPath, "Memo", "HC", CStr(bytMemoHeight))
		intRc = SetIniFile(myIniPath, "Memo", "MH", strMemoHeight)
		
		intRc = SetIniFile(myIniPath, "EOD", "Base", strEveryOther)
		intRc = SetIniFile(myIniPath, "File", "Date", CStr(bytSelectSetDate))
		
		intRc = SetIniFile(myIniPath, "LN", "Name", strLocalName)
		intRc = SetIniFile(myIniPath, "LN", "Show", CStr(bytShowLocalName))
		intRc = SetIniFile(myIniPath, "BR", "Used", CStr(bytUsedBrowser))
		intRc = SetIniFile(myIniPath, "BR", "Path", strBrowserPath)
		
		Exit Sub
		
ErrorHandler: 
		MsgBox("エラーが発生しました(SetInitial)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		' The error is cleared and the sub returns normally, so the caller cannot tell that the
		' save stopped partway.
		Err.Clear()
	End Sub
End Class

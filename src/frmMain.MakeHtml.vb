' Builds one month's calendar as an HTML page and writes it to tempFileName. MakeHtml reads the
' year and month from the form's combo boxes and reads formatting, holiday, entry and exclusion
' settings from mdlVirgo. It turns the stored font and layout codes into CSS values, then fills
' three 42-slot cell arrays (date, images, labels) through a date pass and eight entry-placement
' passes. It then builds the document line by line in a buffer and writes it out in one go. Day d
' of the month sits in cell d plus the number GetWeek returns for day 1, cells run left to right
' in rows of seven under a header starting with 日, and Option Strict Off lets the code convert
' freely between strings, numbers and dates.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Runs in a fixed order: style translation, reading the date, laying out day numbers and
	''' holidays, the entry passes, then output. The entry passes must come after the date layout
	''' because they test strDayArr for the placeholder to skip padding cells. DoEvents is called
	''' throughout so the form keeps processing messages while the page is built.
	''' </summary>
	Private Sub MakeHtml()
		
		' Every failure below, including a failed conversion of combo text or a date string and an
		' out-of-range array index, jumps to ErrorHandler at the end.
		On Error GoTo ErrorHandler
		
		' Output buffer with one HTML line per slot, 0 to 120; intLineCounter indexes it. The
		' fullest page, with six week rows and the memo, uses slots 0 to 100.
		Dim strOutputSTR(120)  As String
		
		Dim intMonthLength As Integer
		Dim intYearP As Integer
		
		Dim intMonthNum As Integer
		
		Dim dtHolidayDate As Date
		' Short loop counters; intHLoop serves the holiday scan and later the output cells,
		' intNLoop the exclusion scan and intMLoop the entry number.
		Dim intHLoop, intMLoop, intNLoop As Short

		' Used first as the cell index while clearing the arrays, then as the index into
		' strOutputSTR.
		Dim intLineCounter As Short
		
		' Date of the cell currently being checked against the exclusion periods.
		Dim datNowTime As Date
		
		' intWeekCount is the number of blank cells before day 1. Day d goes in cell d +
		' intWeekCount, and a cell's day is recovered as cell - intWeekCount.
		Dim intCellNum, intWeekCount, intFirstDate As Integer
		' Cell that the current entry lands on, or 0 when it has none.
		Dim intMPlace As Integer
		
		' Per-cell arrays used at indices 1 to 42 (six rows of seven); slot 0 is never filled.
		' strDayArr holds the date markup, strPicArr the images placed side by side and strNameArr
		' the labels separated by <br>.
		Dim strDayArr(42) As String
        Dim strNameArr(42) As String
		Dim strPicArr(42) As String
		
		' CSS fragments derived from the settings and spliced into the style sheet below.
		Dim strMemoHeightStyle As String
		
		
		
		Dim strTableWidthStyle As String
		' Index 0 aligns the title cell, index 1 the month cell.
		Dim strTitlePosition(1) As String
		' The seven font slots feed the style sheet as 0 title, 1 month, 2 name, 3 week row, 4
		' day, 5 holiday span, 6 local name; the Memo variables feed the memo box.
		Dim strFontName(6), strMemoFontName As String
		Dim strFontSize(6), strMemoFontSize As String
		Dim strFontStyle(6), strMemoFontStyle As String
		
		' strWeekName ends up holding the width rule for td.week and strWeekPic the optional
		' height rule for td.cal.
		Dim strWeekName, strWeekPic As String
		
		' Label text and image file chosen for each entry, indexed by entry number 0 to 59 rather
		' than by cell.
		Dim strPicString(59) As String
		Dim strPicStringC(59) As String
		
	
		Dim i As Short
		' Size codes 1 to 7 become the CSS keywords xx-small to xx-large. The trailing space
		' separates the size from the family in the font shorthand. A code outside 1 to 7 leaves
		' the slot empty.
		For i = 0 To 6
			
			Select Case mdlVirgo.strFontSize(i)
				
				Case "1"
					strFontSize(i) = "xx-small "
				Case "2"
					strFontSize(i) = "x-small "
				Case "3"
					strFontSize(i) = "small "
				Case "4"
					strFontSize(i) = "medium "
				Case "5"
					strFontSize(i) = "large "
				Case "6"
					strFontSize(i) = "x-large "
				Case "7"
                    strFontSize(i) = "xx-large "
			End Select
		Next 
		
		' Same size mapping, applied to the memo font.
		Select Case mdlVirgo.strMFontSize
			
			Case "1"
				strMemoFontSize = "xx-small "
			Case "2"
				strMemoFontSize = "x-small "
			Case "3"
				strMemoFontSize = "small "
			Case "4"
				strMemoFontSize = "medium "
			Case "5"
				strMemoFontSize = "large "
			Case "6"
				strMemoFontSize = "x-large "
			Case "7"
                strMemoFontSize = "xx-large "
		End Select
		
		' Each stored style label becomes the style, variant and weight parts of the font
		' shorthand; for example 太字 gives normal normal bold. An unlisted label leaves the slot
		' empty.
		For i = 0 To 6
			
			Select Case mdlVirgo.strFontStyle(i)
				
				Case "通常"
					strFontStyle(i) = "normal normal normal "
				Case "太字"
					strFontStyle(i) = "normal normal bold "
				Case "斜体"
					strFontStyle(i) = "italic normal normal "
				Case "両方"
					strFontStyle(i) = "italic normal bold "
			End Select
		Next 
		
		' Alignment labels 右, 左 and 中央 become right, left and center for the title (0) and month
		' (1) cells.
		For i = 0 To 1
			
			Select Case mdlVirgo.strFontAlign(i)
				
				Case "右"
					strTitlePosition(i) = "right"
				Case "左"
					strTitlePosition(i) = "left"
				Case "中央"
					strTitlePosition(i) = "center"
			End Select
		Next 
		
		' The three bracketed placeholders map to the CSS generic families. Any other stored name
		' is wrapped in double quotes, so a name such as Foo Bar is emitted as "Foo Bar" and stays
		' one family even with spaces.
		For i = 0 To 6
			
			Select Case mdlVirgo.strFontName(i)
				
				Case "[Generic(ゴシック体)]"
					strFontName(i) = "sans-serif"
				Case "[Generic(明朝体)]"
					strFontName(i) = "serif"
				Case "[Generic(等幅フォント)]"
					strFontName(i) = "monospace"
				Case Else
					strFontName(i) = """" & mdlVirgo.strFontName(i) & """"
			End Select
		Next 
		' The memo font name follows the same rule as the seven slots above.
		Select Case mdlVirgo.strMFontName
			
			Case "[Generic(ゴシック体)]"
				strMemoFontName = "sans-serif"
			Case "[Generic(明朝体)]"
				strMemoFontName = "serif"
			Case "[Generic(等幅フォント)]"
				strMemoFontName = "monospace"
			Case Else
				strMemoFontName = """" & mdlVirgo.strMFontName & """"
		End Select
		
		' The memo style label uses the same mapping as the seven slots above.
		Select Case mdlVirgo.strMFontStyle
			
			Case "通常"
				strMemoFontStyle = "normal normal normal "
			Case "太字"
				strMemoFontStyle = "normal normal bold "
			Case "斜体"
				strMemoFontStyle = "italic normal normal "
			Case "両方"
				strMemoFontStyle = "italic normal bold "
		End Select
		
		' The calendar table gets a fixed width in millimetres when bytTableWidth is 1, and the
		' full page width otherwise.
		If mdlVirgo.bytTableWidth = 1 Then
			strTableWidthStyle = mdlVirgo.strTableWidth & "mm"
		Else
			strTableWidthStyle = "100%"
		End If
		
		' Cell height is forced only when bytCellHeight is 1; otherwise rows size to their
		' content.
		If mdlVirgo.bytCellHeight = 1 Then
			strWeekPic = "height:" & mdlVirgo.strCellHeight & "mm; "
		Else
			strWeekPic = ""
		End If
		
		' The test here is on 0. bytCellWidth 0 selects the minimum width in mm; any other value
		' gives seven equal 14.2% columns.
		If mdlVirgo.bytCellWidth = 0 Then
			strWeekName = "width:" & mdlVirgo.strCellMinimumWidth & "mm;"
		Else
			strWeekName = "width:14.2%;"
		End If
		' A fixed memo height also hides memo text that does not fit.
		If mdlVirgo.bytMemoHeight = 1 Then
			strMemoHeightStyle = "height:" & mdlVirgo.strMemoHeight & "mm; overflow:hidden; "
		Else
			strMemoHeightStyle = ""
		End If
			
		' The year text is converted implicitly, so non-numeric text raises an error that lands in
		' ErrorHandler.
		intYearP = ComboYear.Text

		' The month is the combo's zero-based index plus one, so the combo has to list the months
		' in order from 1.
		intMonthNum = cmb月.SelectedIndex + 1
		' GetWeek's result for day 1 is the count of leading blank cells and is also copied to gw.
		' A result of 999 means failure, and the method then ends without writing a file.
		intWeekCount = GetWeek(intYearP, intMonthNum, 1)
		gw = intWeekCount
		
		If intWeekCount = 999 Then
			Exit Sub
		End If
		
		' Every cell starts as "&nbsp;". The placement code tests for this exact value to spot
		' padding cells and a cell's first entry, so the literal must match everywhere.
		For intLineCounter = 1 To 42
            strDayArr(intLineCounter) = "&nbsp;"
            strNameArr(intLineCounter) = "&nbsp;"
			strPicArr(intLineCounter) = "&nbsp;"
			
			' Keeps the form responsive while the cells are cleared.
			System.Windows.Forms.Application.DoEvents()
		Next 
		
		' Month length from GetDayCount; 999 again means failure and ends the method early.
		intMonthLength = GetDayCount(intYearP, intMonthNum)
		If intMonthLength = 999 Then
			Exit Sub
		End If
		' intFirstDate is the day of the month and moves forward one per cell in the loop below.
		intFirstDate = 1

		' Walks cells intWeekCount+1 through intWeekCount+days. For example, with 3 leading blanks
		' and 30 days, day 1 lands in cell 4 and day 30 in cell 33.
		For intCellNum = (GetWeek(intYearP, intMonthNum, 1) + 1) To ((GetDayCount(intYearP, intMonthNum) + GetWeek(intYearP, intMonthNum, 1)))
			
			' Cells 1, 8, 15, 22, 29 and 36 form the first column, under the red 日 header, so
			' their numbers are drawn in red. With 3 leading blanks, day 5 is cell 8 and turns
			' red.
			If intCellNum Mod 7 = 1 Then
				
                strDayArr(intCellNum) = "<font color=""red"">" & intFirstDate & "</font>"
				
			Else

                strDayArr(intCellNum) = intFirstDate

			End If
			
			' Checks every holiday row. The year/month/day string is converted to a Date for the
			' comparison. The loop does not stop on a match, so when two rows share a date the
			' later row's markup is the one kept.
			For intHLoop = 0 To (mdlVirgo.intHolidayLines - 1)
				
				dtHolidayDate = mdlVirgo.argHoliday(intHLoop).dtHDate
				
                If (dtHolidayDate = (CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr(intFirstDate))) Then
					
					' bytHolidayLetter 0 only reddens the number. Any other value also appends the
					' holiday name in span.holiday, which uses font slot 5.
					Select Case mdlVirgo.bytHolidayLetter
						
					Case 0

                        strDayArr(intCellNum) = "<font color=""red"">" & intFirstDate & "</font>"
							
					Case Else
                        strDayArr(intCellNum) = "<font color=""red"">" & intFirstDate & "</font><span class=""holiday"">&nbsp;" & mdlVirgo.argHoliday(intHLoop).strHName & "</span>"

					End Select
					
				End If
				
				System.Windows.Forms.Application.DoEvents()
			Next 
			
			intFirstDate = intFirstDate + 1
			
			System.Windows.Forms.Application.DoEvents()
		Next 
		
		' Entries 5 to 29 are placed once each: GetPlace takes intWeekNum for the entry and the
		' entry's weekday name and returns one cell, with 0 meaning no cell this month. The passes
		' run in the order 5–29, 50–54, 55–59, 40–44, 45–49, 0–4, 35–39, 30–34, and that is the
		' order in which labels and images appear within a cell.
		For intMLoop = 5 To 29
			
			intMPlace = GetPlace(intWeekNum(intMLoop), mdlVirgo.strCmbWeekName(intMLoop))
			
			If intMPlace <> 0 Then
				
				' Only cells that hold a date take entries; padding cells still hold the
				' placeholder.
				If strDayArr(intMPlace) <> "&nbsp;" Then
					
					' With exclusions on, the cell's date is rebuilt from its index. For example,
					' cell 10 with 3 leading blanks is day 7. That date is checked against each
					' exclusion period, with both start and end inclusive.
					If mdlVirgo.bytNoneSet = 1 Then
						
						datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
						
						For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
							
							If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
								
								' If a period covering the date applies to all categories ([すべて])
								' or to the entry's own text, the label is blanked and gcmnone.gif
								' is used. Exit For then stops the scan so no later row can
								' restore the normal text.
								If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								' A covering period for another category, like a row whose period
								' misses the date, leaves the entry's normal text and image in
								' place, and the scan continues.
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							Else
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							End If
							
							System.Windows.Forms.Application.DoEvents()
						Next 
					Else
						
						strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
						strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
					End If
					
					' An empty colour defaults to black and is written back into mdlVirgo, so the
					' default stays after this call.
					If mdlVirgo.strPicColor(intMLoop) = "" Then
						mdlVirgo.strPicColor(intMLoop) = "#000000"
					End If
					
					' The first entry in a cell replaces the placeholder. Later entries are
					' appended after a <br>, so labels stack in pass order.
					If strNameArr(intMPlace) = "&nbsp;" Then
                        strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					Else
                        strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					End If
					
					' Images go side by side at a fixed 42 by 40 pixels, loaded from an img folder
					' relative to the page.
					If strPicArr(intMPlace) = "&nbsp;" Then
						strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					Else
						strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					End If
					
				End If
			End If
			
			System.Windows.Forms.Application.DoEvents()
		Next 

		' Entries 50 to 54 repeat weekly from the cell SetFirstDay returns. The weekday name comes
		' from slot intMLoop - 5, which means from entries 45 to 49 rather than the entry's own
		' slot.
		For intMLoop = 50 To 54
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop - 5))
			
			Do While intMPlace<>0
				
				' The walk stops above cell 40, so no weekly pass reaches cells 41 and 42.
				If intMPlace > 40 Then
					Exit Do
				End If
				
				' Only days for which InspectOmote returns 1 get this entry; the next pass takes
				' the days for which it returns 0.
				If InspectOmote(intYearP, intMonthNum, (intMPlace - intWeekCount)) = 1 Then
					
					If strDayArr(intMPlace) <> "&nbsp;" Then
						
						If mdlVirgo.bytNoneSet = 1 Then
							
							datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
							
							For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
								
								If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
									
									If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								Else
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								End If
								
								System.Windows.Forms.Application.DoEvents()
							Next 
						Else
							
							strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
							strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
						End If
						
						If mdlVirgo.strPicColor(intMLoop) = "" Then
							mdlVirgo.strPicColor(intMLoop) = "#000000"
						End If
						
						If strNameArr(intMPlace) = "&nbsp;" Then
                            strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						Else
                            strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						End If
						
						If strPicArr(intMPlace) = "&nbsp;" Then
							strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						Else
							strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						End If
						
					End If
				End If
				
				' Steps down one row, to the same weekday in the next week.
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
			System.Windows.Forms.Application.DoEvents()
		Next 

		' Entries 55 to 59 work like 50 to 54, but take weekday names from entries 50 to 54 and
		' keep the days for which InspectOmote returns 0.
		For intMLoop = 55 To 59
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop - 5))
			
			Do While intMPlace<>0
				
				If intMPlace > 40 Then
					Exit Do
				End If
				
				If InspectOmote(intYearP, intMonthNum, (intMPlace - intWeekCount)) = 0 Then
					
					If strDayArr(intMPlace) <> "&nbsp;" Then
						
						If mdlVirgo.bytNoneSet = 1 Then
							
							datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
							
							For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
								
								If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
									
									If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								Else
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								End If
								
								System.Windows.Forms.Application.DoEvents()
							Next 
						Else
							
							strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
							strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
						End If
						
						If mdlVirgo.strPicColor(intMLoop) = "" Then
							mdlVirgo.strPicColor(intMLoop) = "#000000"
						End If
						
						If strNameArr(intMPlace) = "&nbsp;" Then
                            strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						Else
                            strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						End If
						
						If strPicArr(intMPlace) = "&nbsp;" Then
							strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						Else
							strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						End If
						
					End If
				End If
				
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
			System.Windows.Forms.Application.DoEvents()
		Next 

		' Entries 40 to 44 take weekday names from entries 35 to 39 and keep only cells that pass
		' the parity test.
		For intMLoop = 40 To 44
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop - 5))
			
			Do While intMPlace<>0
				
				If intMPlace > 40 Then
					Exit Do
				End If
				
				' (cell + offset) has the same parity as (cell - offset), the day of the month, so
				' this keeps even days. With offset 3, cell 5 (day 2) is kept, cell 12 (day 9) is
				' skipped and cell 19 (day 16) is kept, so weeks alternate.
				If (intMPlace + intWeekCount) Mod 2 = 0 Then
					
					If strDayArr(intMPlace) <> "&nbsp;" Then
						
						If mdlVirgo.bytNoneSet = 1 Then
							
							datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
							
							For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
								
								If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
									
									If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								Else
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								End If
								
								System.Windows.Forms.Application.DoEvents()
							Next 
						Else
							
							strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
							strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
						End If
						
						If mdlVirgo.strPicColor(intMLoop) = "" Then
							mdlVirgo.strPicColor(intMLoop) = "#000000"
						End If
						
						If strNameArr(intMPlace) = "&nbsp;" Then
                            strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						Else
                            strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						End If
						
						If strPicArr(intMPlace) = "&nbsp;" Then
							strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						Else
							strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						End If
						
					End If
				End If
				
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
			System.Windows.Forms.Application.DoEvents()
		Next 
		
		' Entries 45 to 49 are the odd-day counterpart of the pass above, with weekday names from
		' entries 40 to 44.
		For intMLoop = 45 To 49
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop - 5))
			
			Do While intMPlace<>0
				
				If intMPlace > 40 Then
					Exit Do
				End If
				
				' For example, with offset 3, cell 12 is day 9; 12 + 3 = 15 is odd, so the cell is
				' kept.
				If (intMPlace + intWeekCount) Mod 2 = 1 Then
					
					If strDayArr(intMPlace) <> "&nbsp;" Then
						
						If mdlVirgo.bytNoneSet = 1 Then
							
							datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
							
							For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
								
								If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
									
									If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
										
										strPicStringC(intMLoop) = "&nbsp;"
										strPicString(intMLoop) = "gcmnone.gif"
										Exit For
									End If
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								Else
									
									strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
									strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
								End If
								
								System.Windows.Forms.Application.DoEvents()
							Next 
						Else
							
							strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
							strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
						End If
						
						If mdlVirgo.strPicColor(intMLoop) = "" Then
							mdlVirgo.strPicColor(intMLoop) = "#000000"
						End If
						
						If strNameArr(intMPlace) = "&nbsp;" Then
                            strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						Else
                            strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
						End If
						
						If strPicArr(intMPlace) = "&nbsp;" Then
							strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						Else
							strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
						End If
						
					End If
				End If
				
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
			System.Windows.Forms.Application.DoEvents()
		Next 
		
		' Entries 0 to 4 appear in every week of their weekday, and unlike the other weekly passes
		' they read the weekday from their own slot.
		For intMLoop = 0 To 4
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop))
			
			Do While intMPlace<>0
				
				If intMPlace > 40 Then
					Exit Do
				End If
				
				If strDayArr(intMPlace) <> "&nbsp;" Then
					
					If mdlVirgo.bytNoneSet = 1 Then
						
						datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
						
						For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
							
							If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
								
								If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							Else
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							End If
							
							System.Windows.Forms.Application.DoEvents()
						Next 
					Else
						
						strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
						strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
					End If
					
					If mdlVirgo.strPicColor(intMLoop) = "" Then
						mdlVirgo.strPicColor(intMLoop) = "#000000"
					End If
					
					If strNameArr(intMPlace) = "&nbsp;" Then
                        strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					Else
                        strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					End If
					
					If strPicArr(intMPlace) = "&nbsp;" Then
						strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					Else
						strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					End If
					
				End If
				
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
		Next 
		
		' Entries 35 to 39 also repeat every week, but take weekday names from entries 30 to 34.
		For intMLoop = 35 To 39
			
			intMPlace = SetFirstDay(mdlVirgo.strCmbWeekName(intMLoop - 5))
			
			Do While intMPlace<>0
				
				If intMPlace > 40 Then
					Exit Do
				End If
				
				If strDayArr(intMPlace) <> "&nbsp;" Then
					
					If mdlVirgo.bytNoneSet = 1 Then
						
						datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
						
						For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
							
							If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
								
								If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							Else
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							End If
							
							System.Windows.Forms.Application.DoEvents()
						Next 
					Else
						
						strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
						strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
					End If
					
					If mdlVirgo.strPicColor(intMLoop) = "" Then
						mdlVirgo.strPicColor(intMLoop) = "#000000"
					End If
					
					If strNameArr(intMPlace) = "&nbsp;" Then
                        strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					Else
                        strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					End If
					
					If strPicArr(intMPlace) = "&nbsp;" Then
						strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					Else
						strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					End If
					
				End If
				
				intMPlace = intMPlace + 7
				
				System.Windows.Forms.Application.DoEvents()
			Loop 
			
		Next 

        ' Entries 30 to 34 are placed once each, at the cell GetSpecialPlace derives from
        ' strCmbSpecial 0 to 4; 0 means no cell this month.
        For intMLoop = 30 To 34
			
			intMPlace = GetSpecialPlace(mdlVirgo.strCmbSpecial(intMLoop - 30))
			
			If intMPlace <> 0 Then
				
				If strDayArr(intMPlace) <> "&nbsp;" Then
					
					If mdlVirgo.bytNoneSet = 1 Then
						
						datNowTime = CStr(intYearP) & "/" & CStr(intMonthNum) & "/" & CStr((intMPlace - intWeekCount))
						
						For intNLoop = 0 To (mdlVirgo.intNoneLines - 1)
							
							If ((datNowTime >= mdlVirgo.argNone(intNLoop).dtNStartDate) And (datNowTime <= mdlVirgo.argNone(intNLoop).dtNEndDate)) Then
								
								If mdlVirgo.argNone(intNLoop).strNCategory = "[すべて]" Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								If mdlVirgo.strCmbText(intMLoop) = mdlVirgo.argNone(intNLoop).strNCategory Then
									
									strPicStringC(intMLoop) = "&nbsp;"
									strPicString(intMLoop) = "gcmnone.gif"
									Exit For
								End If
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							Else
								
								strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
								strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
							End If
							
							System.Windows.Forms.Application.DoEvents()
						Next 
					Else
						
						strPicStringC(intMLoop) = mdlVirgo.strCmbText(intMLoop)
						strPicString(intMLoop) = mdlVirgo.strCmbImage(intMLoop)
					End If
					
					If mdlVirgo.strPicColor(intMLoop) = "" Then
						mdlVirgo.strPicColor(intMLoop) = "#000000"
					End If
					
					If strNameArr(intMPlace) = "&nbsp;" Then
                            strNameArr(intMPlace) = "<font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					Else
                            strNameArr(intMPlace) = strNameArr(intMPlace) & "<br><font color=""" & mdlVirgo.strPicColor(intMLoop) & """>" & strPicStringC(intMLoop) & "</font>"
					End If
					
					If strPicArr(intMPlace) = "&nbsp;" Then
						strPicArr(intMPlace) = "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					Else
						strPicArr(intMPlace) = strPicArr(intMPlace) & "<img src=""img/" & strPicString(intMLoop) & """ width=""42"" height=""40"">"
					End If
					
				End If
			End If
			
			System.Windows.Forms.Application.DoEvents()
		Next 

        ' Gets a free file number and resets the counter. The whole page is built in the buffer
        ' before the file is opened.
        intFileNum = FreeFile()
        intLineCounter = 0

        'ファイル作成プロセス

        strOutputSTR(intLineCounter) = "<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.01 Transitional//EN"">"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "<html>"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "<head>"
        intLineCounter = intLineCounter + 1
        ' Asks Internet Explorer to render the page in IE7 mode.
        strOutputSTR(intLineCounter) = "<meta http-equiv=""X-UA-Compatible"" content=""IE=EmulateIE7"">"
        intLineCounter = intLineCounter + 1
        ' Declares the encoding that FileOpen writes the file in (the system's), so the Japanese labels
        ' display.
        strOutputSTR(intLineCounter) = "<meta http-equiv=""content-type"" content=""text/html; charset=" & System.Text.Encoding.Default.WebName & """>"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "<title>" & mdlVirgo.strTitleString & "</title>"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "<meta http-equiv=""content-style-type"" content=""text/css"">"
        intLineCounter = intLineCounter + 1
        ' The style sheet is wrapped in an HTML comment that closes with --></style>.
        strOutputSTR(intLineCounter) = "<style type=""text/css""><!--"
        intLineCounter = intLineCounter + 1
        ' table.cal styles the calendar grid. Its border settings are repeated for td.week and
        ' td.cal so every cell border matches.
        strOutputSTR(intLineCounter) = "table.cal   {width:" & strTableWidthStyle & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-collapse:collapse;"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-style:" & mdlVirgo.strCellStyle & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-width:" & mdlVirgo.strBorder & "pt;"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-color:" & mdlVirgo.strCellColor & ";}"
        intLineCounter = intLineCounter + 1
        ' Each font rule joins style, variant, weight, size and family from the arrays built
        ' above, for example normal normal bold large "Foo Bar".
        strOutputSTR(intLineCounter) = "td.title    {font:" & strFontStyle(0) & strFontSize(0) & strFontName(0) & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             color:" & mdlVirgo.strFontColor(0) & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             text-align:" & strTitlePosition(0) & ";}"
        intLineCounter = intLineCounter + 1
        ' The local-name cell uses font slot 6 but colour slot 2.
        strOutputSTR(intLineCounter) = "td.local    {font:" & strFontStyle(6) & strFontSize(6) & strFontName(6) & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             color:" & mdlVirgo.strFontColor(2) & ";}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "td.month    {font:" & strFontStyle(1) & strFontSize(1) & strFontName(1) & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             color:" & mdlVirgo.strFontColor(1) & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             text-align:" & strTitlePosition(1) & ";}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "td.name     {font:" & strFontStyle(2) & strFontSize(2) & strFontName(2) & ";}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "tr.week     {font:" & strFontStyle(3) & strFontSize(3) & strFontName(3) & ";}"
        intLineCounter = intLineCounter + 1
        ' strWeekName already ends in a semicolon, so the border lines follow directly.
        strOutputSTR(intLineCounter) = "td.week     {" & strWeekName
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-style:" & mdlVirgo.strCellStyle & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-width:" & mdlVirgo.strBorder & "pt;"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-color:" & mdlVirgo.strCellColor & ";}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "td.day      {font:" & strFontStyle(4) & strFontSize(4) & strFontName(4) & ";}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "span.holiday{font:" & strFontStyle(5) & strFontSize(5) & strFontName(5) & ";}"
        intLineCounter = intLineCounter + 1
        ' strWeekPic is either empty or a height rule ending in "; ", so it can sit directly in
        ' front of the border rule.
        strOutputSTR(intLineCounter) = "td.cal      {" & strWeekPic & "border-style:" & mdlVirgo.strCellStyle & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-width:" & mdlVirgo.strBorder & "pt;"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             border-color:" & mdlVirgo.strCellColor & ";}"
        intLineCounter = intLineCounter + 1
        ' The memo box has its own border and font settings, with fixed left alignment and 2mm
        ' padding.
        strOutputSTR(intLineCounter) = "div#memo    {" & strMemoHeightStyle & "border-style:" & mdlVirgo.strMCellStyle & "; border-width:" & mdlVirgo.strMBorder & "pt; border-color:" & mdlVirgo.strMCellColor & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             font:" & strMemoFontStyle & strMemoFontSize & strMemoFontName & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             color:" & mdlVirgo.strMFontColor & ";"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "             text-align:left;padding:2mm;}"
        intLineCounter = intLineCounter + 1
        strOutputSTR(intLineCounter) = "--></style></head><body>"
        intLineCounter = intLineCounter + 1
		
		' With bytShowLocalName 1, the heading is two columns with the local name beside the
		' month; otherwise the title and month stack in one column.
		If (mdlVirgo.bytShowLocalName = 1) Then
            strOutputSTR(intLineCounter) = "<table border=""0"" width=""100%""><tr><td class=""title"" colspan=""2"">" & mdlVirgo.strTitleString & "</td></tr><tr><td class=""local"">" & mdlVirgo.strLocalName & "</td><td class=""month"">" & intYearP & "年" & intMonthNum & "月</td></tr></table>"
            intLineCounter = intLineCounter + 1
        Else
            strOutputSTR(intLineCounter) = "<table border=""0"" width=""100%""><tr><td class=""title"">" & mdlVirgo.strTitleString & "</td></tr><tr><td class=""month"">" & intYearP & "年" & intMonthNum & "月</td></tr></table>"
            intLineCounter = intLineCounter + 1
        End If

		strOutputSTR(intLineCounter) = "<table class=""cal"">"
		intLineCounter = intLineCounter + 1
		
		' The header row starts with 日 in red, matching the red day numbers in the first column.
		strOutputSTR(intLineCounter) = "<tr class=""week""><td class=""week""><font color =""red"">日</font></td><td class=""week"">月</td><td class=""week"">火</td><td class=""week"">水</td><td class=""week"">木</td><td class=""week"">金</td><td class=""week"">土</td></tr>"
		intLineCounter = intLineCounter + 1
		' The second increment leaves one buffer slot unassigned before the first <tr>, and that
		' slot still falls inside the range written out.
		intLineCounter = intLineCounter + 1
		strOutputSTR(intLineCounter) = "<tr>"
		intLineCounter = intLineCounter + 1
		
		' Rows one to five always emit seven cells. Each cell is a nested table holding the date,
		' then the images, then the labels.
		For intHLoop = 1 To 7
            strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
			intLineCounter = intLineCounter + 1
		Next 
		
		strOutputSTR(intLineCounter) = "</tr>"
		intLineCounter = intLineCounter + 1
		
		strOutputSTR(intLineCounter) = "<tr>"
		intLineCounter = intLineCounter + 1
		
		For intHLoop = 8 To 14
            strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
            intLineCounter = intLineCounter + 1
		Next 
		
		strOutputSTR(intLineCounter) = "</tr>"
		intLineCounter = intLineCounter + 1
		
		strOutputSTR(intLineCounter) = "<tr>"
		intLineCounter = intLineCounter + 1
		
		For intHLoop = 15 To 21
            strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
            intLineCounter = intLineCounter + 1
		Next 
		
		strOutputSTR(intLineCounter) = "</tr>"
		intLineCounter = intLineCounter + 1
		
		strOutputSTR(intLineCounter) = "<tr>"
		intLineCounter = intLineCounter + 1
		
		For intHLoop = 22 To 28
            strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
            intLineCounter = intLineCounter + 1
		Next 
		
		strOutputSTR(intLineCounter) = "</tr>"
		intLineCounter = intLineCounter + 1
		
		strOutputSTR(intLineCounter) = "<tr>"
		intLineCounter = intLineCounter + 1
		
		For intHLoop = 29 To 35
            strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
            intLineCounter = intLineCounter + 1
		Next 
		
		strOutputSTR(intLineCounter) = "</tr>"
		intLineCounter = intLineCounter + 1
		
		' A sixth row is written only if cell 36 holds a date. For example, 5 leading blanks and a
		' 31-day month put day 31 in cell 36.
		If (strDayArr(36) <> "&nbsp;") Then
			strOutputSTR(intLineCounter) = "<tr>"
			intLineCounter = intLineCounter + 1
			
			For intHLoop = 36 To 42
                strOutputSTR(intLineCounter) = "<td class=""cal"" valign=""top""><table border=""0"" cellpadding=""0""><tr><td class=""day"" valign=top>" & strDayArr(intHLoop) & "</td></tr><tr><td>" & strPicArr(intHLoop) & "</td></tr><tr><td class=""name"">" & strNameArr(intHLoop) & "</td></tr></table></td>"
                intLineCounter = intLineCounter + 1
			Next 
			
			strOutputSTR(intLineCounter) = "</tr>"
			intLineCounter = intLineCounter + 1
		End If
		
		strOutputSTR(intLineCounter) = "</table>"
		intLineCounter = intLineCounter + 1
		
		' Memo CRLFs become <br>, and the converted text is stored back into mdlVirgo.strMemo; the
		' memo goes in as HTML, so tags in it take effect.
		If (mdlVirgo.bytMOutput = 1) Then
			
			mdlVirgo.strMemo = Replace(mdlVirgo.strMemo, vbCrLf, "<br>")
			
			strOutputSTR(intLineCounter) = "<br>"
			intLineCounter = intLineCounter + 1
			strOutputSTR(intLineCounter) = "<div id=""memo"">"
			intLineCounter = intLineCounter + 1
			strOutputSTR(intLineCounter) = mdlVirgo.strMemo
			intLineCounter = intLineCounter + 1
			strOutputSTR(intLineCounter) = "</div>"
			intLineCounter = intLineCounter + 1
		End If
		
		strOutputSTR(intLineCounter) = "</body></html>"
		
		' intPrintLine records the last used slot so intLineCounter can be reused to drive the
		' write loop.
		Dim intPrintLine As Short
		
		intPrintLine = intLineCounter
		
		' Output mode creates or overwrites tempFileName, and each buffer slot from 0 to
		' intPrintLine becomes one line.
		FileOpen(intFileNum, tempFileName, OpenMode.Output)
		
		For intLineCounter = 0 To intPrintLine
			
			PrintLine(intFileNum, strOutputSTR(intLineCounter))
			
			System.Windows.Forms.Application.DoEvents()
		Next 
		
		FileClose(intFileNum)
		
		Exit Sub
		
		
' Restores the normal cursor and re-enables cmd作成, then shows the error number and description.
ErrorHandler: 
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		cmd作成.Enabled = True
		
		MsgBox("ご迷惑をおかけしています.(MakeHtml)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		
		' The file may not be open yet, so close errors are ignored before error handling is
		' switched off and the error is cleared.
		On Error Resume Next
		
		FileClose(intFileNum)
		
		On Error GoTo 0
		Err.Clear()
	End Sub
End Class

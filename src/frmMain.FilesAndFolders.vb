' Loads and saves the calendar form's settings and side files. It builds the per-user folder paths
' and creates them, reads gomical.ini into form fields, reads and writes the none-term file and
' the memo text, and asks whether to save unsaved gcm changes. GetSpecialFolder must run first,
' because MakeSpecialFolder and GetOldIni both use the paths it sets. GetOldIni first fills in any
' missing ini group, detected by one empty marker key per group, and only then reads the values.
' SetNoneTerm writes the first intNoneLines entries of argNone, the same array and count that
' GetNoneTerm fills.
Imports System.IO
Imports Microsoft.VisualBasic.Compatibility

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes defaults for the Cell/Style key and the whole Memo group (font, colors, border,
    ''' output flag, empty path). GetOldIni calls it only when Cell/Style is empty, so an existing
    ''' ini keeps the values it already has.
    ''' </summary>
    Private Sub PlusV017ini(ByVal sIniPath As String)
        On Error GoTo ErrorHandler

        Dim intRc As Integer       'API return value

        intRc = SetIniFile(sIniPath, "Cell", "Style", "solid")
        intRc = SetIniFile(sIniPath, "Memo", "FN", "ＭＳ Ｐゴシック")
        intRc = SetIniFile(sIniPath, "Memo", "FSZ", "4")
        intRc = SetIniFile(sIniPath, "Memo", "FST", "通常")
        intRc = SetIniFile(sIniPath, "Memo", "FC", "#000000")
        intRc = SetIniFile(sIniPath, "Memo", "CS", "solid")
        intRc = SetIniFile(sIniPath, "Memo", "CW", "1")
        intRc = SetIniFile(sIniPath, "Memo", "CC", "#000000")
        intRc = SetIniFile(sIniPath, "Memo", "OP", "0")
        intRc = SetIniFile(sIniPath, "Memo", "Path", "")

        Exit Sub

' A failure in any write shows the error and returns, and the keys written before it stay in the
' file.
ErrorHandler:
        MsgBox("エラーが発生しました(PlusV017ini)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Loads the file named by strMemoFile into strMemo one line at a time, ending every line (the
    ''' last one included) with vbCrLf. When the name is empty or Dir finds no file, strMemo becomes
    ''' a one-line heading instead.
    ''' </summary>
    Private Sub ReadMemo()
        Dim intTemp As Short
        Dim strW As String
        Dim strFullData As String = ""

        On Error GoTo ErrorHandler

        ' Dir returns an empty string when no file matches, so a missing file takes the
        ' default-text branch instead of raising an error.
        If strMemoFile <> "" And Dir(strMemoFile) <> "" Then
            intTemp = FreeFile()
            FileOpen(intTemp, strMemoFile, OpenMode.Input)

            Do Until EOF(intTemp)
                strW = LineInput(intTemp)
                strFullData = strFullData & strW & vbCrLf
                ' DoEvents lets the window repaint while a long memo is read.
                Application.DoEvents()
            Loop

            strMemo = strFullData

            FileClose(intTemp)
        Else
            strMemo = "メモ:" & vbCrLf
        End If

        Exit Sub

' Error 53 is the runtime's file-not-found code, which can still occur if the file disappears
' between the Dir check and FileOpen. strMemo is assigned only after the loop, so after an error
' it keeps its earlier text.
ErrorHandler:
        If dlgSplash.Visible = True Then
            dlgSplash.Close()
        End If
        If Err.Number = 53 Then
            MsgBox("ファイルが見つかりませんでした." & vbCrLf _
                    & strMemoFile, vbOKOnly + vbCritical + vbMsgBoxSetForeground, "メモの編集")
        Else
            MsgBox("ご迷惑をおかけしています.(frmMain.Readmemo)" & vbCrLf _
            & "想定外の事象が発生しました。" & vbCrLf _
            & "番号: " & Str(Err.Number) & vbCrLf _
            & "内容: " & Err.Description, vbOKOnly + vbCritical + vbMsgBoxSetForeground, "エラー情報")
        End If
        Err.Clear()

        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns vbYes to let the caller go on, or vbCancel to stop it. vbYes is returned when nothing
    ''' changed, when the user answers No, and after a save; vbCancel also when the user answers
    ''' Yes but gives no file name.
    ''' </summary>
    Private Function CheckChanged() As Short
        Dim intAns As Short
        Try
            ' The default is to proceed, and only the branches below change the result to
            ' vbCancel.
            CheckChanged = vbYes
            If blnChanged Then
                intAns = MsgBox("ゴミカレンダーファイルは更新されています.変更を保存しますか?", _
                                MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, _
                                "変更保存の確認")
                If intAns = MsgBoxResult.Yes Then
                    ' With no current gcm file, a Save dialog supplies the name. After a
                    ' successful pick strGcmFile holds that name, so later saves go straight to
                    ' WriteGcmFile.
                    If strGcmFile = "" Then
                        With SaveFileDialog1
                            .FileName = ""
                            .InitialDirectory = strMyDocPath
                            .Filter = "ゴミカレンダーファイル(*.gcm)|*.gcm"
                            .DefaultExt = "gcm"
                            .Title = "ファイルの保存"
                            .OverwritePrompt = True
                            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                                strGcmFile = SaveFileDialog1.FileName
                                WriteGcmFile()
                            Else
                                CheckChanged = vbCancel
                            End If
                        End With
                    Else
                        WriteGcmFile()
                    End If
                ElseIf intAns = vbCancel Then
                    CheckChanged = vbCancel
                End If
            End If
        Catch ex As Exception
            MsgBox("ご迷惑をおかけしています.(frmMain.CheckChanged)" & vbCrLf _
            & "想定外の事象が発生しました。" & vbCrLf _
            & "番号: " & Str(Err.Number) & vbCrLf _
            & "内容: " & Err.Description, vbOKOnly + vbCritical + vbMsgBoxSetForeground, "エラー情報")
            CheckChanged = vbCancel
        End Try
    End Function

    ''' <summary>
    ''' Adds font slot 5 and the Table group (WC, TW, HC, CH), and GetOldIni calls it only when
    ''' Table/TW is empty. GetOldIni later passes the WC and HC values to CByte, which fails on an
    ''' empty string.
    ''' </summary>
    Public Sub PlusV108ini(ByVal sIniPath As String)
        On Error GoTo ErrorHandler

        Dim intRc As Integer       'API return value

        intRc = SetIniFile(sIniPath, "FontName", "5", "ＭＳ Ｐゴシック")
        intRc = SetIniFile(sIniPath, "FontSize", "5", "3")
        intRc = SetIniFile(sIniPath, "FontStyle", "5", "通常")

        intRc = SetIniFile(sIniPath, "Table", "WC", "0")
        intRc = SetIniFile(sIniPath, "Table", "TW", "180")
        intRc = SetIniFile(sIniPath, "Table", "HC", "0")
        intRc = SetIniFile(sIniPath, "Table", "CH", "35")

        Exit Sub

ErrorHandler:
        MsgBox("エラーが発生しました(PlusPlusV108Ini)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Rewrites strNonePath from the first intNoneLines entries of argNone, one record per line:
    ''' start date, end date, then category. With no records it deletes the file instead, so a later
    ''' GetNoneTerm finds nothing and sets bytNoneSet to 0.
    ''' </summary>
    Private Sub SetNoneTerm()
        On Error GoTo ErrorHandler

        Dim intFilenumber As Short
        Dim strW1, strW2, strW3 As String
        Dim i As Short

        If intNoneLines <> 0 Then
            intFilenumber = FreeFile()
            FileOpen(intFilenumber, strNonePath, OpenMode.Output)

            For i = 0 To (intNoneLines - 1) Step 1
                strW1 = "#" & VB6.Format(argNone(i).dtNStartDate, "yyyy/MM/dd") & "#"
                strW2 = "#" & VB6.Format(argNone(i).dtNEndDate, "yyyy/MM/dd") & "#"
                strW3 = argNone(i).strNCategory

                ' WriteLine quotes each string and separates the fields with commas, giving lines
                ' like "#yyyy/MM/dd#","#yyyy/MM/dd#","category". Input in GetNoneTerm splits these
                ' back into three fields.
                WriteLine(intFilenumber, strW1, strW2, strW3)
                Application.DoEvents()
            Next

            FileClose(intFilenumber)

        Else
            If File.Exists(strNonePath) Then
                Kill(strNonePath)
            End If
        End If

        Exit Sub

ErrorHandler:
        MsgBox("エラーが発生しました(SetNoneTerm)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")

        ' Resume Next lets the close run even when the file was never opened, so the handler
        ' itself cannot raise again.
        On Error Resume Next
        FileClose(intFilenumber)

        Err.Clear()
    End Sub

    ''' <summary>
    ''' Reads strNonePath in two passes. The first only counts three-field records so that argNone
    ''' can be sized to exactly intNoneLines, and the second fills it by index.
    ''' </summary>
    Private Sub GetNoneTerm()
        Dim intBinNumber, intFilenumber As Short
        Dim strW1, strW2, strW3, strW4, strW5 As String
        Dim i As Short

        strW1 = "" : strW2 = "" : strW3 = "" : strW4 = "" : strW5 = ""

        On Error GoTo ErrorHandler

        ' A missing file only clears bytNoneSet, and intNoneLines and argNone keep their earlier
        ' contents.
        If Dir(strNonePath) = "" Then
            bytNoneSet = 0
            Exit Sub
        End If

        intBinNumber = FreeFile()
        FileOpen(intBinNumber, strNonePath, OpenMode.Input)

        intNoneLines = 0
        Do Until EOF(intBinNumber)
            Input(intBinNumber, strW1)
            Input(intBinNumber, strW2)
            Input(intBinNumber, strW3)
            intNoneLines += 1
        Loop
        FileClose(intBinNumber)

        ' An empty file gives zero records and argNone is not resized. The second pass then ends
        ' at once because the file is already at EOF.
        If intNoneLines = 0 Then
            bytNoneSet = 0
        Else
            bytNoneSet = 1
            ReDim argNone(intNoneLines - 1)
        End If

        intFilenumber = FreeFile()
        FileOpen(intFilenumber, strNonePath, OpenMode.Input)

        i = 0
        Do Until EOF(intFilenumber)
            Input(intFilenumber, strW4)
            Input(intFilenumber, strW5)
            Input(intFilenumber, argNone(i).strNCategory)
            ' Mid from position 2 for 10 characters drops the leading # and keeps the date part,
            ' so "#yyyy/MM/dd#" becomes "yyyy/MM/dd", which is then converted to a Date.
            argNone(i).dtNStartDate = Mid(strW4, 2, 10)
            argNone(i).dtNEndDate = Mid(strW5, 2, 10)
            i += 1
            Application.DoEvents()
        Loop

        FileClose(intFilenumber)

        Exit Sub

ErrorHandler:
        If dlgSplash.Visible = True Then
            dlgSplash.Close()
        End If
        MsgBox("エラーが発生しました(GetNoneTerm)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        On Error Resume Next
        FileClose(intFilenumber)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Classifies the week of the given date against the every-other-week base date in
    ''' strEveryOther. It returns 1 for the base week and every second week from it, and 0 for the
    ''' weeks in between. It returns 99 when strEveryOther is not a date, and 9 when the year, month
    ''' and day are not a valid date or any step raises an error.
    ''' </summary>
    Private Function InspectOmote(ByVal myY As Integer, ByVal myM As Integer, ByVal myD As Integer) As Short
        On Error GoTo ErrorHandler

        Dim dtBaseDate As Date
        Dim dtThisDate As Date

        If IsDate(strEveryOther) = False Then
            Return 99
        End If

        If IsDate(CStr(myY) & "/" & CStr(myM) & "/" & CStr(myD)) = True Then
        Else
            Return 9
        End If

        ' Both dates are moved back to the Sunday that starts their week. Weekday counts Sunday as
        ' 1, so subtracting Weekday and adding 1 lands on that Sunday, and OLE day numbers keep
        ' the arithmetic in whole days.
        dtBaseDate = System.DateTime.FromOADate(DateValue(strEveryOther).ToOADate - Weekday(DateValue(strEveryOther)) + 1)

        dtThisDate = System.DateTime.FromOADate(DateSerial(myY, myM, myD).ToOADate - Weekday(DateSerial(myY, myM, myD)) + 1)

        ' Both values are Sundays, so their gap is a multiple of 7, and Abs makes dates before the
        ' base work the same way. Example: if the base is a Wednesday whose Sunday is S, a date 10
        ' days later has Sunday S+7, a gap of 7, and returns 0. A date 15 days later has Sunday
        ' S+14, a gap of 14, and returns 1.
        If (Math.Abs(dtThisDate.ToOADate - dtBaseDate.ToOADate) Mod 14) = 0 Then
            Return 1
        End If

        ' Because the gap is always a multiple of 7, every valid date that reaches this test
        ' returns 0.
        If (Math.Abs(dtThisDate.ToOADate - dtBaseDate.ToOADate) Mod 7) = 0 Then
            Return 0
        Else
            Return 9
        End If

ErrorHandler:
        Err.Clear()

        Return 9
    End Function

    ''' <summary>
    ''' Creates the document and application-data folders from the paths set by GetSpecialFolder,
    ''' each parent before its subfolder. It has no error handler, so an I/O error goes to the
    ''' caller.
    ''' </summary>
    Private Sub MakeSpecialFolder()
        If Directory.Exists(strMyDocumentPath) = False Then
            Directory.CreateDirectory(strMyDocumentPath)
        End If

        If Directory.Exists(strMyDocPath) = False Then
            Directory.CreateDirectory(strMyDocPath)
        End If

        If Directory.Exists(strApplicationDataPath) = False Then
            Directory.CreateDirectory(strApplicationDataPath)
        End If

        If Directory.Exists(strAppDataPath) = False Then
            Directory.CreateDirectory(strAppDataPath)
        End If
    End Sub

    ''' <summary>
    ''' Builds the four folder paths: a BelleTo folder under My Documents with a calendar subfolder,
    ''' and a BelleTo folder under the roaming ApplicationData folder with a Gomical subfolder. It
    ''' creates nothing itself.
    ''' </summary>
    Private Sub GetSpecialFolder()
        Dim strM As String

        On Error GoTo ErrorHandler

        strM = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        strMyDocumentPath = strM & "\BelleTo"
        strMyDocPath = strMyDocumentPath & "\分別ゴミカレンダー"
        strM = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        strApplicationDataPath = strM & "\BelleTo"
        strAppDataPath = strApplicationDataPath & "\Gomical"

        Exit Sub

ErrorHandler:
        If dlgSplash.Visible = True Then
            dlgSplash.Close()
        End If
        MsgBox("エラーが発生しました(GetSpecialFolder)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Each upgrade writer below runs only when its group's marker key is empty. This lets an older
    ''' ini gain the missing groups before any value is read.
    ''' </summary>
    Private Sub GetOldIni()
        On Error GoTo ErrorHandler

        Dim intC As Short
        Dim sIniPath, strM As String

        sIniPath = strAppDataPath & "\gomical.ini"

        strM = GetIniFile(sIniPath, "Title", "String")

        If strM = "" Then
            PlusMyIni(sIniPath)
        End If

        If GetIniFile(sIniPath, "Option", "SP") = "" Then
            MorePlusMyIni(sIniPath)
        End If

        If GetIniFile(sIniPath, "FontName", "0") = "" Then
            PlusPlusMyIni(sIniPath)
        End If

        If GetIniFile(sIniPath, "Option", "HD") = "" Then
            HolidayMyIni(sIniPath)
        End If

        If GetIniFile(sIniPath, "Cell", "Style") = "" Then
            PlusV017ini(sIniPath)
        End If

        If GetIniFile(sIniPath, "Table", "TW") = "" Then
            PlusV108ini(sIniPath)
        End If

        ' Reads forty category names, 0 to 39, turning each comma into "・" so that no stored
        ' category name contains a comma.
        For intC = 0 To 39 Step 1
            strCategory(intC) = GetIniFile(sIniPath, "category", CStr(intC))
            strCategory(intC) = Replace(strCategory(intC), ",", "・")
            Application.DoEvents()
        Next intC

        For intC = 0 To 5 Step 1
            strFontName(intC) = GetIniFile(sIniPath, "FontName", CStr(intC))
            strFontSize(intC) = GetIniFile(sIniPath, "FontSize", CStr(intC))
            strFontStyle(intC) = GetIniFile(sIniPath, "FontStyle", CStr(intC))
        Next
        ' When slot 6 is missing from the ini, it falls back to a built-in font name, size and
        ' style. Slots 0 to 5 have no fallback and stay empty.
        strM = GetIniFile(sIniPath, "FontName", "6")
        If strM <> "" Then
            strFontName(6) = strM
        Else
            strFontName(6) = "ＭＳ Ｐゴシック"
        End If
        strM = GetIniFile(sIniPath, "FontSize", "6")
        If strM <> "" Then
            strFontSize(6) = strM
        Else
            strFontSize(6) = "5"
        End If
        strM = GetIniFile(sIniPath, "FontStyle", "6")
        If strM <> "" Then
            strFontStyle(6) = strM
        Else
            strFontStyle(6) = "太字"
        End If

        strLocalName = GetIniFile(sIniPath, "LN", "Name")
        strM = GetIniFile(sIniPath, "LN", "Show")

        If IsNumeric(strM) = True Then
            bytShowLocalName = CByte(strM)
        Else
            bytShowLocalName = 0
        End If

        For intC = 0 To 1 Step 1
            strFontAlign(intC) = GetIniFile(sIniPath, "FontAlign", CStr(intC))
        Next
        For intC = 0 To 2 Step 1
            strFontColor(intC) = GetIniFile(sIniPath, "FontColor", CStr(intC))
        Next

        strCellStyle = GetIniFile(sIniPath, "Cell", "Style")
        strBorder = GetIniFile(sIniPath, "Cell", "Border")
        strCellColor = GetIniFile(sIniPath, "Cell", "Color")
        strTitleString = GetIniFile(sIniPath, "Title", "String")
        ' These CByte conversions have no fallback. An empty or non-numeric value, or one outside
        ' 0 to 255, raises an error that jumps to the handler and skips every setting read after
        ' it.
        bytDateOption = CByte(GetIniFile(sIniPath, "Option", "SP"))
        bytHolidayLetter = CByte(GetIniFile(sIniPath, "Option", "HD"))
        bytTableWidth = CByte(GetIniFile(sIniPath, "Table", "WC"))
        bytCellHeight = CByte(GetIniFile(sIniPath, "Table", "HC"))

        strTableWidth = GetIniFile(sIniPath, "Table", "TW")
        strCellHeight = GetIniFile(sIniPath, "Table", "CH")

        ' The remaining optional numeric keys are checked with IsNumeric first. When a key is
        ' missing they get defaults: cell width 1, memo height flag 0, memo height "40", date
        ' selection 0.
        strM = GetIniFile(sIniPath, "Table", "CW")
        If Not strM = "" And IsNumeric(strM) = True Then
            bytCellWidth = CByte(strM)
        Else
            bytCellWidth = 1
        End If

        strMFontName = GetIniFile(sIniPath, "Memo", "FN")
        strMFontSize = GetIniFile(sIniPath, "Memo", "FSZ")
        strMFontStyle = GetIniFile(sIniPath, "Memo", "FST")
        strMFontColor = GetIniFile(sIniPath, "Memo", "FC")
        strMCellStyle = GetIniFile(sIniPath, "Memo", "CS")
        strMBorder = GetIniFile(sIniPath, "Memo", "CW")
        strMCellColor = GetIniFile(sIniPath, "Memo", "CC")
        bytMOutput = GetIniFile(sIniPath, "Memo", "OP")

        ' InspectOmote uses strEveryOther as its base date, and an empty or invalid value makes it
        ' return 99.
        strEveryOther = GetIniFile(sIniPath, "EOD", "Base")

        strM = GetIniFile(sIniPath, "Memo", "HC")
        If Not strM = "" And IsNumeric(strM) = True Then
            bytMemoHeight = CByte(GetIniFile(sIniPath, "Memo", "HC"))
        Else
            bytMemoHeight = 0
        End If

        strM = GetIniFile(sIniPath, "Memo", "MH")
        If Not strM = "" And IsNumeric(strM) = True Then
            strMemoHeight = GetIniFile(sIniPath, "Memo", "MH")
        Else
            strMemoHeight = "40"
        End If

        strM = GetIniFile(sIniPath, "File", "Date")
        If IsNumeric(strM) = True Then
            bytSelectSetDate = CByte(strM)
        Else
            bytSelectSetDate = 0
        End If

        Exit Sub

ErrorHandler:
        If dlgSplash.Visible = True Then
            dlgSplash.Close()
        End If
        MsgBox("エラーが発生しました(GetOldIni)" & vbCrLf _
             & "エラー番号: " & Str(Err.Number) & vbCrLf _
             & "内容: " & Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub

End Class

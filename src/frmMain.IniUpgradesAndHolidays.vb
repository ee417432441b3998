' Holds the form's initialization-file and holiday-file routines. Three routines write fixed
' defaults into an ini file through SetIniFile. GetHoliday and SetHoliday share strHolidayPath,
' argHoliday and intHolidayLines: GetHoliday reads the file into the array and sets the count, and
' SetHoliday writes that many entries back. SetHoliday therefore depends on GetHoliday having run
' first. On any error, each routine shows a message box and returns instead of raising.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
    '祝日ファイルパス

    ''' <summary>
    ''' 初期化ファイルを更新する(Ver3.*以降で追加されたセクション)
    ''' </summary>
    Private Sub MorePlusMyIni(ByVal sIniPath As String)
        On Error GoTo PROC_ERR

        ''全画面で表示
        Dim sRet As Integer
        ' Sets key SP in section Option to "0".
        sRet = SetIniFile(sIniPath, "Option", "SP", "0")

PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox("エラーが発生しました(MorePlusMyIni)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, _
               MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
        Resume PROC_EXIT

    End Sub

    ''' <summary>
    ''' 初期化ファイルを更新する(Ver3.*以降で追加されたセクション)
    ''' </summary>
    Private Sub PlusPlusMyIni(ByVal sIniPath As String)
        On Error GoTo PROC_ERR

        ''フォント名初期化ファイル未作成
        Dim sRet As Integer
        ' Sets keys 0 through 4 of section FontName to the same font name, one call per key.
        sRet = SetIniFile(sIniPath, "FontName", "0", "ＭＳ Ｐゴシック")
        sRet = SetIniFile(sIniPath, "FontName", "1", "ＭＳ Ｐゴシック")
        sRet = SetIniFile(sIniPath, "FontName", "2", "ＭＳ Ｐゴシック")
        sRet = SetIniFile(sIniPath, "FontName", "3", "ＭＳ Ｐゴシック")
        sRet = SetIniFile(sIniPath, "FontName", "4", "ＭＳ Ｐゴシック")

PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox("エラーが発生しました(PlusPlusMyIni)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, _
               MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
        Resume PROC_EXIT

    End Sub


    ''' <summary>
    ''' 祝日判定ファイルから祝日を設定
    ''' </summary>
    Private Sub GetHoliday()
        On Error GoTo PROC_ERR
        Dim lHolidayCount As Short
        Dim lHoliday As Short
        Dim strHDate As String
        Dim strName As String
        Dim strTmpBuf As String
        Dim i As Integer

        strTmpBuf = ""
        strName = ""
        strHDate = ""

        ' If the holiday file does not exist, bytHolidayLetter is set to 0 and the routine returns
        ' without touching argHoliday or intHolidayLines.
        If Dir(strHolidayPath) = "" Then
            bytHolidayLetter = 0
            GoTo PROC_EXIT
        End If

        ''祝日行数チェック
        lHolidayCount = FreeFile()
        FileOpen(lHolidayCount, strHolidayPath, OpenMode.Input)

        ' The first pass only counts records, two fields each. Starting at 1 and subtracting 1
        ' after the loop leaves the record count, which is 0 for an empty file.
        intHolidayLines = 1
        While Not EOF(lHolidayCount)
            Input(lHolidayCount, strTmpBuf)
            Input(lHolidayCount, strName)

            intHolidayLines = intHolidayLines + 1

        End While

        intHolidayLines = intHolidayLines - 1
        FileClose(lHolidayCount)

        ' ReDim takes an upper bound, so the array gets one slot more than the record count.
        ReDim argHoliday(intHolidayLines)

        lHoliday = FreeFile()
        FileOpen(lHoliday, strHolidayPath, OpenMode.Input)
        i = 0
        While Not EOF(lHoliday)
            Input(lHoliday, strHDate)
            ' Names are read straight into the array with all spaces removed.
            Input(lHoliday, argHoliday(i).strHName)
            argHoliday(i).strHName = Replace(argHoliday(i).strHName, " ", "")
            ' Takes ten characters starting at the second, which drops the leading "#" of the
            ' "#yyyy/MM/dd#" form that SetHoliday writes.
            argHoliday(i).dtHDate = CDate(Mid(strHDate, 2, 10))

            i = i + 1

            ' DoEvents keeps the form responsive while the file loads.
            System.Windows.Forms.Application.DoEvents()
        End While

        FileClose(lHoliday)

PROC_EXIT:
        Exit Sub

PROC_ERR:
        ' Closes the splash dialog, if it is visible, before any message is shown.
        If dlgSplash.Visible Then dlgSplash.Close()
        Select Case Err.Number

            Case 53 '” ファイルが見つかりません。
                MsgBox("holiday.csv が見つかりませんでした", MsgBoxStyle.Information, "ファイルチェック")

            Case Else
                MsgBox("エラーが発生しました(GetHoliday)" & vbCrLf & _
                       "エラー番号: " & Str(Err.Number) & vbCrLf & _
                       "内容: " & Err.Description, _
                       MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Select

        ' After any error, bytHolidayLetter is cleared just as it is when the file is missing.
        bytHolidayLetter = 0
        ' Ignores errors here so that closing an unopened handle cannot raise again inside the
        ' handler.
        On Error Resume Next
        FileClose(lHoliday)
        Err.Clear()
        Resume PROC_EXIT

    End Sub

    ''' <summary>
    ''' 祝日ファイルに祝日を設定
    ''' </summary>
    Private Sub SetHoliday()
        On Error GoTo PROC_ERR
        Dim lHoliday As Short
        Dim strHDateTime As String
        Dim strHName As String
        Dim i As Short

        ' With a count of 0 the routine returns before opening the file. Output mode would
        ' otherwise empty the existing file.
        If intHolidayLines = 0 Then Exit Sub

        lHoliday = FreeFile()
        FileOpen(lHoliday, strHolidayPath, OpenMode.Output)

        ' Writes only the counted entries, never the spare top slot.
        For i = 0 To intHolidayLines - 1
            ' Wraps the date in "#" so GetHoliday's Mid call can recover the ten date characters.
            strHDateTime = "#" & VB6.Format(argHoliday(i).dtHDate, "yyyy/MM/dd") & "#"
            strHName = argHoliday(i).strHName
            WriteLine(lHoliday, strHDateTime, strHName)
            System.Windows.Forms.Application.DoEvents()
        Next i

        FileClose(lHoliday)

PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox("エラーが発生しました(SetHoliday)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, _
               MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        On Error Resume Next
        FileClose(lHoliday)
        Err.Clear()
        Resume PROC_EXIT

    End Sub


    ''' <summary>
    ''' 初期化ファイルを更新する(Ver3.*以降で追加されたセクション)
    ''' </summary>
    Private Sub HolidayMyIni(ByVal sIniPath As String)
        On Error GoTo PROC_ERR

        ''祝日
        Dim sRet As Integer
        ' Sets key HD in section Option to "1".
        sRet = SetIniFile(sIniPath, "Option", "HD", "1")


PROC_EXIT:
        Exit Sub

PROC_ERR:
        MsgBox("エラーが発生しました(HolidayMyIni)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, _
               MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
        Resume PROC_EXIT

    End Sub
End Class

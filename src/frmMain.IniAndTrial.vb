Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    '初期化ファイルを読む
    Private Sub GetInitial()

        ' Any runtime error jumps to ERR_GetInitial, which reports it and returns. Settings after
        ' the failing line keep whatever values they had before this call.
        On Error GoTo ERR_GetInitial

        Dim i As Short
        Dim strWork As String
        Dim strIniPath As String
        Const MYNAME = "gomical-ex.ini"

        ' Legacy settings file name, used only to detect an older installation when the current
        ' file is missing.
        strIniPath = strAppDataPath & "\gomical.ini" 'Ver1.07まで使用
        myIniPath = strAppDataPath & "\" & MYNAME

        If Not System.IO.File.Exists(myIniPath) Then
            If System.IO.File.Exists(strIniPath) Then
                ' With only the legacy file present, GetOldIni handles the settings and the method
                ' returns here. None of the upgrade checks or reads below run on that startup.
                GetOldIni()
                Exit Sub

            Else
                '設定ファイルが無ければ作成する
                MakeMyIni()

            End If

        End If

        '新しいファイルが古い物ではないかをチェック
        'Ver.2.05以降対応として、新しい設定が無ければ足す
        strWork = GetIniFile(myIniPath, "Title", "String")
        ' Each check below treats an empty value for one key as a file that predates that key, and
        ' appends the matching group of defaults. The checks run before the reads so the reads see
        ' the new keys. A file fresh from MakeMyIni has no Option/HD key, so HolidayMyIni adds
        ' HD=1 on that same startup.
        If strWork = "" Then
            PlusMyIni(myIniPath)

        End If

        'Ver.2.18対応
        If GetIniFile(myIniPath, "Option", "SP") = "" Then
            MorePlusMyIni(myIniPath)
        End If

        'Ver.2.19対応
        If GetIniFile(myIniPath, "FontName", "0") = "" Then
            PlusPlusMyIni(myIniPath)

        End If

        'Ver.2.20以降対応
        If GetIniFile(myIniPath, "Option", "HD") = "" Then
            '２０２１年対応
            HolidayMyIni(myIniPath)

        End If

        'Ver.3.03以降対応
        If GetIniFile(myIniPath, "Cell", "Style") = "" Then
            '追加項目がある場合呼び出し
            PlusV017ini(myIniPath)

        End If

        'Ver.7.00以降対応
        If GetIniFile(myIniPath, "Table", "TW") = "" Then
            '追加項目がある場合呼び出し
            PlusV108ini(myIniPath)

        End If


        '項目分類の読み込み
        For i = 0 To 39
            ' Keys 0-39 are read, while MakeMyIni writes only 0-19, with 12-19 empty. Commas in a
            ' name are turned into ・ before it is kept.
            strCategory(i) = GetIniFile(myIniPath, "category", i)

            'Ver.2.04対応
            strCategory(i) = Replace(strCategory(i), ",", "・")

            System.Windows.Forms.Application.DoEvents()

        Next

        'フォントの読み込み
        For i = 0 To 5
            ' Slots 0-5 take the file values as they are, with no fallback. Only slot 6 below gets
            ' defaults, because none of the ini writers here create key 6.
            strFontName(i) = GetIniFile(myIniPath, "FontName", i)
            strFontSize(i) = GetIniFile(myIniPath, "FontSize", i)
            strFontStyle(i) = GetIniFile(myIniPath, "FontStyle", i)

        Next

        'Version17 対応
        strWork = GetIniFile(myIniPath, "FontName", "6")
        If strWork <> "" Then
            strFontName(6) = strWork
        Else
            strFontName(6) = "ＭＳ Ｐゴシック"
        End If

        strWork = GetIniFile(myIniPath, "FontSize", "6")
        If strWork <> "" Then
            strFontSize(6) = strWork
        Else
            strFontSize(6) = "5"
        End If

        strWork = GetIniFile(myIniPath, "FontStyle", "6")
        If strWork <> "" Then
            strFontStyle(6) = strWork
        Else
            strFontStyle(6) = "太字"
        End If

        strLocalName = GetIniFile(myIniPath, "LN", "Name")

        strWork = GetIniFile(myIniPath, "LN", "Show")
        If IsNumeric(strWork) Then
            ' The IsNumeric test keeps the implicit string conversion from raising an error; any
            ' other text gives 0.
            bytShowLocalName = strWork
        Else
            bytShowLocalName = 0
        End If

        For i = 0 To 1
            strFontAlign(i) = GetIniFile(myIniPath, "FontAlign", i)
        Next

        'FontColorを読む
        For i = 0 To 2
            strFontColor(i) = GetIniFile(myIniPath, "FontColor", i)
        Next

        'Cell
        strCellStyle = GetIniFile(myIniPath, "Cell", "Style")
        strBorder = GetIniFile(myIniPath, "Cell", "Border")

        strCellColor = GetIniFile(myIniPath, "Cell", "Color")
        'CellSpase削除

        'Title
        strTitleString = GetIniFile(myIniPath, "Title", "String")

        'Option
        bytDateOption = GetIniFile(myIniPath, "Option", "SP")
        bytHolidayLetter = GetIniFile(myIniPath, "Option", "HD")

        'Table
        bytTableWidth = GetIniFile(myIniPath, "Table", "WC")
        ' MakeMyIni writes WC=0 and HC=0. In MakeHtml, 1 in either turns on the fixed table width
        ' (TW, mm) or the fixed cell height (CH, mm); other values ignore those keys.
        bytCellHeight = GetIniFile(myIniPath, "Table", "HC") 'Ver.3.12

        'Ver5.00追加
        strTableWidth = GetIniFile(myIniPath, "Table", "TW")
        strCellHeight = GetIniFile(myIniPath, "Table", "CH")

        strWork = GetIniFile(myIniPath, "Table", "CW")
        ' The CW key is absent from files MakeMyIni writes, so the default 1 applies. MakeHtml
        ' treats 0 as a fixed cell width of strCellMinimumWidth mm and any other value as 14.2%
        ' per column.
        If strWork <> "" And IsNumeric(strWork) Then
            bytCellWidth = strWork
        Else
            bytCellWidth = 1
        End If

        'セルの最小幅追加7.41
        strWork = GetIniFile(myIniPath, "Table", "CM")
        If strWork <> "" And IsNumeric(strWork) Then
            strCellMinimumWidth = strWork
        Else
            ' Default minimum cell width of 30 mm, used only when bytCellWidth is 0.
            strCellMinimumWidth = "30"
        End If

        'Memo
        strMFontName = GetIniFile(myIniPath, "Memo", "FN")
        strMFontSize = GetIniFile(myIniPath, "Memo", "FSZ")
        strMFontStyle = GetIniFile(myIniPath, "Memo", "FST")

        strMFontColor = GetIniFile(myIniPath, "Memo", "FC")

        strMCellStyle = GetIniFile(myIniPath, "Memo", "CS")
        ' Memo/CW is the memo border width in points, unrelated to Table/CW.
        strMBorder = GetIniFile(myIniPath, "Memo", "CW")

        strMCellColor = GetIniFile(myIniPath, "Memo", "CC")

        bytMOutput = GetIniFile(myIniPath, "Memo", "OP")

        '隔日設定、Ver.3.11
        strEveryOther = GetIniFile(myIniPath, "EOD", "Base")

        strWork = GetIniFile(myIniPath, "Memo", "HC")
        If strWork <> "" And IsNumeric(strWork) Then
            ' MakeHtml gives the memo a fixed height with overflow hidden only when this is 1; the
            ' default 0 lets the memo box grow.
            bytMemoHeight = GetIniFile(myIniPath, "Memo", "HC")
        Else
            bytMemoHeight = 0
        End If

        '7.05対応
        strWork = GetIniFile(myIniPath, "Memo", "MH")
        If strWork <> "" And IsNumeric(strWork) Then
            strMemoHeight = GetIniFile(myIniPath, "Memo", "MH")
        Else
            ' Height in mm applied when bytMemoHeight is 1; it is 40 when the key is absent or not
            ' numeric.
            strMemoHeight = "40"
        End If


        'File
        strWork = GetIniFile(myIniPath, "File", "Date")
        If IsNumeric(strWork) Then
            bytSelectSetDate = strWork
        Else
            bytSelectSetDate = 0
        End If

        'ブラウザースクリーンショット用
        '使用ブラウザー
        strWork = GetIniFile(myIniPath, "BR", "Used")
        If strWork <> "" And IsNumeric(strWork) Then
            bytUsedBrowser = strWork
        Else
            bytUsedBrowser = 0
        End If

        'ブラウザーPath
        strWork = GetIniFile(myIniPath, "BR", "Path")
        If strWork <> "" Then
            strBrowserPath = strWork
        Else
            strBrowserPath = ""
            ' An empty browser path also forces bytUsedBrowser back to 0, overriding the value
            ' read above. A browser choice only stands together with a path.
            bytUsedBrowser = 0
        End If

        Exit Sub

ERR_GetInitial:

        'エラー
        If dlgSplash.Visible = True Then
            ' The splash dialog is closed before the message box is shown.
            dlgSplash.Close()

        End If

        MsgBox("エラーが発生しました(GetInitial)" & vbCrLf &
             "エラー番号: " & Str(Err.Number) & vbCrLf &
             "内容: " & Err.Description, _
             vbCritical + vbMsgBoxSetForeground, "エラー情報")

        ' The error is cleared and not raised again, so startup continues with a partly loaded
        ' configuration.
        Err.Clear()

    End Sub

    '設定ファイルの作成 Ver1.05以降
    Private Sub MakeMyIni()

        On Error GoTo ERR_MMI

        Dim i As Short
        Dim intFileNum As Short

        Dim ini() As String
        Dim sInipath As String

        ' 72 entries, indexes 0-71, matching the write loop below; adding a line means raising
        ' both bounds.
        ReDim ini(71)

        sInipath = myIniPath

        '初期値
        ini(0) = "[category]"
        ini(1) = "0=燃やせるごみ"
        ini(2) = "1=粗大ごみ"
        ini(3) = "2=空きかん"
        ini(4) = "3=空きびん"
        ini(5) = "4=不燃廃プラスチック・ビニール"
        ini(6) = "5=古紙・古着類"
        ini(7) = "6=発泡スチロール・発泡トレイ"
        ini(8) = "7=ペットボトル"
        ini(9) = "8=その他のプラスチック類"
        ini(10) = "9=ガラス類"
        ini(11) = "10=牛乳パック"
        ini(12) = "11=乾電池"
        ini(13) = "12="
        ini(14) = "13="
        ini(15) = "14="
        ini(16) = "15="
        ini(17) = "16="
        ini(18) = "17="
        ini(19) = "18="
        ini(20) = "19="

        ini(21) = "[FontSize]"
        ini(22) = "0=6"
        ini(23) = "1=6"
        ini(24) = "2=3"
        ini(25) = "3=5" 'Ver2.05の初期値
        ini(26) = "4=5" 'Ver2.05の初期値
        ini(27) = "5=3"

        ini(28) = "[FontStyle]"
        ini(29) = "0=太字"
        ini(30) = "1=太字" 'Ver2.05の初期値
        ini(31) = "2=通常"
        ini(32) = "3=通常"
        ini(33) = "4=通常"
        ini(34) = "5=通常"

        ini(35) = "[FontAlign]"
        ini(36) = "0=中央"
        ini(37) = "1=右"

        ini(38) = "[FontColor]"
        ini(39) = "0=#0000FF"
        ini(40) = "1=#008000"
        ini(41) = "2=#000000"

        ini(42) = "[Cell]"
        ini(43) = "Style=solid"
        ini(44) = "Border=1"
        ini(45) = "Color=#000000"

        ini(46) = "[Title]"
        'Ver.1.06以降
        ini(47) = "String=分別ゴミの日カレンダー"

        ini(48) = "[Option]"
        ' No HD, CW, CM, memo height, LN or BR keys are written here. The upgrade checks or the
        ' defaults in GetInitial supply them.
        ini(49) = "SP=0"

        'Ver.2.19対応
        ini(50) = "[FontName]" 'Ver2.19
        ini(51) = "0=ＭＳ Ｐゴシック" '2.19
        ini(52) = "1=ＭＳ Ｐゴシック" '2.19
        ini(53) = "2=ＭＳ Ｐゴシック" '2.19
        ini(54) = "3=ＭＳ Ｐゴシック" '2.19
        ini(55) = "4=ＭＳ Ｐゴシック" '2.19
        ini(56) = "5=ＭＳ Ｐゴシック" '2.19

        'Ver3.03
        ini(57) = "[Memo]" '3.03
        ini(58) = "FN=ＭＳ Ｐゴシック" '3.03
        ini(59) = "FSZ=4" '3.03
        ini(60) = "FST=通常" '3.03
        ini(61) = "FC=#000000" '3.03
        ini(62) = "CS=solid" '3.03
        ini(63) = "CW=1" '3.03
        ini(64) = "CC=#000000" '3.03
        ini(65) = "OP=0" '3.03
        ' This key lands in the [Memo] section, since it follows the memo keys.
        ini(66) = "Path=" 'Ver.3.09

        'Table
        ini(67) = "[Table]"
        ini(68) = "WC=0"
        ini(69) = "TW=180"
        ini(70) = "HC=0"
        ini(71) = "CH=35"

        intFileNum = FreeFile()

        ' Output mode creates the file or replaces any existing contents.
        FileOpen(intFileNum, sInipath, OpenMode.Output)

        For i = 0 To 71

            PrintLine(intFileNum, ini(i))

            System.Windows.Forms.Application.DoEvents()

        Next

        FileClose(intFileNum)

        Exit Sub

ERR_MMI:

        MsgBox("初期化ファイルの作成に失敗しました(MMI)", _
            vbOKOnly, "エラー情報")

        ' The file may not be open yet when the error occurred, so failures from this FileClose
        ' are ignored.
        On Error Resume Next
        FileClose(intFileNum)

        Err.Clear()

    End Sub


    Private Sub GetWinIni()

        Const HKEY_CURRENT_USER As Integer = -2147483647

        Try


            Dim stReg As String
            Dim Flag As Boolean

            'フラグの読み込み レジストリから
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\MQ SolmeLor\Gomical", _
                    "Flag", Nothing) Is Nothing Then
                ' When the Flag value is missing, Flag, S and D are seeded as "1", "0" and "0".
                ' The returned results are not checked.
                Flag = SetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "Flag", "1")
                'S値
                Flag = SetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "S", "0")
                'D値
                Flag = SetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "D", "0")
            End If

            'データを読み込み、Flagを取得
            stReg = GetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "Flag")

            ' Only the listed values let startup continue. Any other Flag value shows a message
            ' and ends the process.
            Select Case stReg
                Case "HR45SR876" '正規登録済み

                    'Registration Menu stop 正規登録後の処置
                    mnuReg.Enabled = False
                    Text = "分別ゴミの日カレンダー作成 EX [新規]"

                Case "1" 'Flagの確認 Trial中
                    ' Flag "1" shows dlgInfo modally, and the method returns after it closes.
                    dlgInfo.ShowDialog()

                Case "7"
                    '試用期間内かどうかを調べる
                    GetTrialDate()

                Case Else

                    MsgBox("初期化に失敗しました(SelectF)", vbOKOnly, "初期化")
                    ' Close followed by End stops the whole application at once, so code after
                    ' this call never runs.
                    Close()
                    End

            End Select

        Catch ee As Exception
            MsgBox("エラーが発生しました(GWI)" & vbCrLf & _
                 "エラー番号: " & Str(Err.Number) & vbCrLf & _
                 "内容: " & Err.Description, _
                 vbCritical + vbMsgBoxSetForeground, "エラー情報")
            Err.Clear()

            Close()
            End
        End Try

    End Sub

    Private Sub GetTrialDate()
        On Error GoTo ERR_GetTrialDate

        Const HKEY_CURRENT_USER As Integer = -2147483647

        Dim stReg As String

        Dim Flag As Object

        Dim Diff As Integer

        ' Cleared first, so only a choice made in dlgReReg during this call can set it.
        blnOneTime = False

        'S値を取得
        stReg = GetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "S")
        'D値を取得
        Dim stWork As String
        stWork = GetReg(HKEY_CURRENT_USER, "Software\MQ SolmeLor\Gomical", "D")

        'フラグが"7"の場合に試用期間内かどうか
        'S->D変換
        Flag = String2Date(stReg)
        ' S is converted with String2Date and must equal D as a date. A mismatch ends the
        ' application, and so does a D that CDate cannot parse, by way of the error handler.
        If Flag <> CDate(stWork) Then '不一致
            'カウンターの値が異常
            MsgBox("初期化に失敗しました", vbCritical + vbMsgBoxSetForeground, "初期化(GTD)")
            Close()
            End
        End If
        '比較
        If IsDate(Flag) Then

            If Flag > Today Then
                '毎日起動の悪用を阻止するための処置
                dlgReReg.ShowDialog()
                ' If dlgReReg sets neither blnOneTime nor blnRegisted, the code falls through to
                ' the day count below.
                If blnOneTime Then
                    Text = "分別ゴミの日カレンダー作成 EX　ワンタイム試用中です"
                    Exit Sub
                ElseIf blnRegisted Then
                    Text = "分別ゴミの日カレンダー作成 EX" & " ご登録ありがとうございました"

                    '[Registration] を無効に
                    mnuReg.Enabled = False
                    Exit Sub

                End If
            End If
            '7日間未満なら
            Diff = CInt(7 - DateDiff(DateInterval.Day, CDate(Flag), Today))
            ' Diff is 7 minus the days since the S date. Example: a start 3 days ago gives 4,
            ' shown as 4 days left. A start 7 days ago gives 0, still shown. A start 8 days ago
            ' gives -1, and dlgReReg opens. Diff exceeds 8 only when the S date is at least 2 days
            ' ahead of today.
            If (Diff >= 0) = False Or Diff > 8 Then
                dlgReReg.ShowDialog()
                If blnOneTime Then
                    Text = "分別ゴミの日カレンダー作成 EX　ワンタイム試用中です"
                    Exit Sub
                ElseIf blnRegisted Then
                    Text = "分別ゴミの日カレンダー作成 EX" & " ご登録ありがとうございました"
                    '[Registration] を無効に
                    mnuReg.Enabled = False
                End If

            Else
                '試用期間を表示
                Text = "分別ゴミの日カレンダー作成 EX　試用期間はあと" & CInt(Diff) & "日です"

            End If
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("初期化に失敗しました", vbCritical + vbMsgBoxSetForeground, "初期化(GTD)")
            Close()
            End

        End If

        Exit Sub

ERR_GetTrialDate:

        ' Any error here ends the application after the message, unlike the ini handlers, which
        ' return.
        System.Windows.Forms.Cursor.Current = Cursors.Default

        MsgBox("エラーが発生しました(GTD)" & vbCrLf &
             "エラー番号: " & Str(Err.Number) & vbCrLf &
             "内容: " & Err.Description, _
             vbCritical + vbMsgBoxSetForeground, "エラー情報")

        Err.Clear()
        Close()
        End

    End Sub

    '設定ファイルへ新しいパラメータを追加 Ver2.05
    Private Sub PlusMyIni(ByVal sIniPath As String)


        On Error GoTo ERR_PMI


        Dim intRc As Integer

        '新しい設定を足す
        intRc = SetIniFile(sIniPath, "FontSize", "0", "6")
        intRc = SetIniFile(sIniPath, "FontSize", "1", "6")
        intRc = SetIniFile(sIniPath, "FontSize", "2", "3")
        intRc = SetIniFile(sIniPath, "FontSize", "3", "5")
        intRc = SetIniFile(sIniPath, "FontSize", "4", "5")
        intRc = SetIniFile(sIniPath, "FontStyle", "0", "太字")
        intRc = SetIniFile(sIniPath, "FontStyle", "1", "太字")
        intRc = SetIniFile(sIniPath, "FontStyle", "2", "通常")
        intRc = SetIniFile(sIniPath, "FontStyle", "3", "通常")
        intRc = SetIniFile(sIniPath, "FontStyle", "4", "通常")
        intRc = SetIniFile(sIniPath, "FontAlign", "0", "中央")
        intRc = SetIniFile(sIniPath, "FontAlign", "1", "右")
        intRc = SetIniFile(sIniPath, "FontColor", "0", "#0000FF")
        intRc = SetIniFile(sIniPath, "FontColor", "1", "#008000")
        intRc = SetIniFile(sIniPath, "FontColor", "2", "#000000")
        intRc = SetIniFile(sIniPath, "Cell", "Border", "1")
        intRc = SetIniFile(sIniPath, "Cell", "Space", "0")
        intRc = SetIniFile(sIniPath, "Cell", "Color", "#000000")
        ' Title/String is written last, and GetInitial uses its emptiness as the trigger. A
        ' failure before this line leaves it empty, so the next startup repeats the whole group.
        intRc = SetIniFile(sIniPath, "Title", "String", "分別ゴミの日カレンダー")


        Exit Sub

ERR_PMI:

        MsgBox("エラーが発生しました(PlusMyIni)" & vbCrLf & _
             "エラー番号: " & Str(Err.Number) & vbCrLf & _
             "内容: " & Err.Description, _
             vbCritical + vbMsgBoxSetForeground, "エラー情報")

        ' The handler reports the error and returns, and GetInitial then continues reading.
        Err.Clear()

    End Sub

End Class

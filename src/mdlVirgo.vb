Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' State shared by every form (the rows of the 12 panels, categories, design, holidays,
''' no-collection periods and paths) and the helpers they call.
''' </summary>
Module mdlVirgo

#Region " 共有データ "

    Public Structure HolidayData
        Public dtHDate As Date
        Public strHName As String
    End Structure

    Public Structure NoneData
        Public dtNStartDate As Date
        Public dtNEndDate As Date
        Public strNCategory As String
    End Structure

    '各パネルの行
    Public strCmbWeekName(54) As String
    ''' <summary>
    ''' Each bound is the highest index, so this array and the two below hold 60 entries each (0 to
    ''' 59); strCmbWeekName above holds 55 and strCmbSpecial 5.
    ''' </summary>
    Public strCmbText(59) As String
    Public strCmbImage(59) As String
    Public strPicColor(59) As String
    Public strCmbSpecial(4) As String

    '分別の種類
    Public strCategory(39) As String

    'デザイン
    Public strFontName(6) As String
    Public strFontSize(6) As String
    Public strFontStyle(6) As String
    Public strFontAlign(1) As String
    Public strFontColor(2) As String
    ''' <summary>
    ''' The As clause types every name in the list, so each of these is a String; the same holds for
    ''' the Byte, Integer and Boolean lists below.
    ''' </summary>
    Public strCellStyle, strBorder, strCellColor, strTitleString As String
    Public strTableWidth, strCellHeight, strCellMinimumWidth As String
    Public strMFontName, strMFontSize, strMFontStyle, strMFontColor As String
    Public strMCellStyle, strMBorder, strMCellColor, strMemoHeight As String
    Public strEveryOther, strLocalName, strBrowserPath, strMemoFile, strMemo As String

    'パス
    Public myIniPath, strMyDocumentPath, strMyDocPath As String
    Public strApplicationDataPath, strAppDataPath, strTargetFolder As String

    'オプション
    Public bytDateOption, bytHolidayLetter, bytTableWidth, bytCellHeight, bytCellWidth As Byte
    Public bytMOutput, bytMemoHeight, bytSelectSetDate, bytUsedBrowser, bytShowLocalName As Byte
    Public bytNoneSet, bytWhoCallCal As Byte

    Public intHolidayLines, intNoneLines, intWhichFont, intWhoCallPalette As Integer
    Public blnRegisted, blnOneTime, blnDesignIsChanged As Boolean

    '祝祭日と回収のない期間
    Public argHoliday() As HolidayData
    ''' <summary>
    ''' Like argHoliday above, this array is declared without bounds, so it is Nothing until a ReDim
    ''' sizes it, and indexing it before then throws a NullReferenceException.
    ''' </summary>
    Public argNone() As NoneData

#End Region

#Region " 初期化ファイル "

    ''' <summary>
    ''' Reads key in [section] of a Windows-style ini file; a missing file, section or key
    ''' reads as "".
    ''' </summary>
    Public Function GetIniFile(ByVal strPath As String, ByVal strSection As String, ByVal strKey As String) As String
        If Not File.Exists(strPath) Then Return ""
        Dim blnIn As Boolean = False
        ' The file is read whole with the system's default encoding, the same one SetIniFile
        ' writes with, so text written there reads back the same on that system.
        For Each strLine As String In File.ReadAllLines(strPath, System.Text.Encoding.Default)
            Dim strName As String = IniSection(strLine)
            If strName IsNot Nothing Then
                ' Every header line switches blnIn, and section names are compared without case.
                ' Keys are matched only between a header naming strSection and the next header.
                ' Lines before the first header are never matched, and a repeated section is
                ' searched again.
                blnIn = String.Compare(strName, strSection, True) = 0
            ElseIf blnIn AndAlso String.Compare(IniKey(strLine), strKey, True) = 0 Then
                ' The first matching key wins. The value is everything after the first "=",
                ' trimmed, so "Name = a=b" gives "a=b".
                Return strLine.Substring(strLine.IndexOf("="c) + 1).Trim()
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Writes key=value in [section], keeping every other line; the section or key is added
    ''' where missing. Returns 1, or 0 with nothing written when there is no path (a quit before
    ''' the settings folder is known).
    ''' </summary>
    Public Function SetIniFile(ByVal strPath As String, ByVal strSection As String, ByVal strKey As String, ByVal strValue As String) As Integer
        If String.IsNullOrEmpty(strPath) Then Return 0
        Dim lines As New List(Of String)
        ' Existing lines are kept in order. A missing file starts as an empty list, so the first
        ' write creates the file with just this section and key.
        If File.Exists(strPath) Then lines.AddRange(File.ReadAllLines(strPath, System.Text.Encoding.Default))
        ' intSection is the first header matching strSection, intKey is the matching key line
        ' inside it, and intEnd is where that section stops (the next header, or the end of the
        ' file).
        Dim intSection As Integer = -1
        Dim intKey As Integer = -1
        Dim intEnd As Integer = lines.Count
        For i As Integer = 0 To lines.Count - 1
            Dim strName As String = IniSection(lines(i))
            If strName IsNot Nothing Then
                ' Once inside the wanted section, the next header closes it, so a later header
                ' with the same name is never searched or written.
                If intSection >= 0 Then
                    intEnd = i
                    Exit For
                End If
                If String.Compare(strName, strSection, True) = 0 Then intSection = i
            ElseIf intSection >= 0 AndAlso String.Compare(IniKey(lines(i)), strKey, True) = 0 Then
                intKey = i
                Exit For
            End If
        Next
        ' An existing line is replaced whole by strKey=strValue, so its old spacing is lost and
        ' the key takes the caller's casing.
        If intKey >= 0 Then
            lines(intKey) = strKey & "=" & strValue
        Else
            ' A missing section is appended as a header at the end, and intEnd then points just
            ' past it, so the key lands right under it.
            If intSection < 0 Then
                lines.Add("[" & strSection & "]")
                intSection = lines.Count - 1
                intEnd = lines.Count
            End If
            ' Added after the section's last entry, before any blank lines that close it.
            Do While intEnd - 1 > intSection AndAlso lines(intEnd - 1).Trim() = ""
                intEnd -= 1
            Loop
            ' Example: the lines are [A], x=1, a blank line, [B], and y is added to A. Then
            ' intSection is 0 and intEnd is 3. The loop backs over the blank line to 2, so y goes
            ' after x=1 and the blank line stays before [B].
            lines.Insert(intEnd, strKey & "=" & strValue)
        End If
        ' Written as FileOpen/PrintLine write: the system's encoding, no byte order mark.
        File.WriteAllBytes(strPath, System.Text.Encoding.Default.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
        Return 1
    End Function

    ''' <summary>The section a "[section]" line opens, else Nothing.</summary>
    Private Function IniSection(ByVal strLine As String) As String
        Dim strT As String = strLine.Trim()
        ' Text inside the brackets is trimmed, so "[ Title ]" opens Title; "[]" gives an empty
        ' name, not Nothing.
        If strT.StartsWith("[") And strT.EndsWith("]") Then Return strT.Substring(1, strT.Length - 2).Trim()
        Return Nothing
    End Function

    ''' <summary>The key of a "key=value" line, else Nothing.</summary>
    Private Function IniKey(ByVal strLine As String) As String
        ' Lines without "=" (blank lines, comments) give Nothing, which String.Compare never finds
        ' equal to a non-null key, so they are skipped. Only the first "=" splits the line.
        Dim intEq As Integer = strLine.IndexOf("="c)
        If intEq < 0 Then Return Nothing
        Return strLine.Substring(0, intEq).Trim()
    End Function

#End Region

#Region " 色 "

    ''' <summary>OLE colour (&amp;H00BBGGRR) to "#RRGGBB".</summary>
    Public Function HexColor(ByVal lngColor As Integer) As String
        ' Example: &H00332211 gives R 11, G 22 and B 33, so "#112233". Masking each byte drops the
        ' top byte, which also keeps negative inputs in range.
        Return "#" & (lngColor And &HFF).ToString("X2") & ((lngColor >> 8) And &HFF).ToString("X2") & ((lngColor >> 16) And &HFF).ToString("X2")
    End Function

    ''' <summary>"#RRGGBB" to an OLE colour; "" gives 0 (black).</summary>
    Public Function DecBGR(ByVal strColor As String) As Integer
        strColor = Replace(strColor, "#", "")
        If strColor = "" Then Return 0
        ' Any text that is not hexadecimal makes Convert.ToInt32 throw a FormatException.
        Dim intRGB As Integer = Convert.ToInt32(strColor, 16)
        ' Swaps the red and blue bytes: "#112233" is &H112233, which gives &H330000 Or &H2200 Or
        ' &H11 = &H332211, the value HexColor turns back into "#112233".
        Return ((intRGB And &HFF) << 16) Or (intRGB And &HFF00) Or ((intRGB >> 16) And &HFF)
    End Function

#End Region

#Region " レジストリ "

    Private Function RegRoot(ByVal hKey As Integer) As Microsoft.Win32.RegistryKey
        ' Only the root that maps to Registry.CurrentUser is accepted; any other hKey throws
        ' ArgumentException before the registry is touched.
        If hKey = -2147483647 Then Return Microsoft.Win32.Registry.CurrentUser
        Throw New ArgumentException("hKey")
    End Function

    Public Function SetReg(ByVal hKey As Integer, ByVal strSubKey As String, ByVal strName As String, ByVal strValue As String) As Integer
        ' CreateSubKey opens the key, or creates it along with any missing parents, and Using
        ' closes it after the write.
        Using key As Microsoft.Win32.RegistryKey = RegRoot(hKey).CreateSubKey(strSubKey)
            key.SetValue(strName, strValue)
        End Using
        Return 1
    End Function

    Public Function GetReg(ByVal hKey As Integer, ByVal strSubKey As String, ByVal strName As String) As String
        ' OpenSubKey gives Nothing when the key is missing, which reads as "". A missing value
        ' also reads as "" through GetValue's default, and CStr turns a non-string value into
        ' text.
        Using key As Microsoft.Win32.RegistryKey = RegRoot(hKey).OpenSubKey(strSubKey)
            If key Is Nothing Then Return ""
            Return CStr(key.GetValue(strName, ""))
        End Using
    End Function

    ''' <summary>The trial start date as kept in "S".</summary>
    Public Function Date2String(ByVal dtDate As Date) As String
        ' The result is eight digits, year then month then day, zero-padded. The invariant culture
        ' keeps it independent of the user's regional settings.
        Return dtDate.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Function String2Date(ByVal strDate As String) As Date
        ' Anything other than exactly that eight-digit form, "" included, makes ParseExact throw a
        ' FormatException.
        Return Date.ParseExact(strDate, "yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture)
    End Function

#End Region

#Region " 外部プログラム "

    Public Const SW_SHOWNORMAL As Integer = 1

    Public ReadOnly Property PersonalPath() As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End Get
    End Property

    Public ReadOnly Property ProgramFilesPath() As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        End Get
    End Property

    ''' <summary>
    ''' Opens a document with the desktop's program; a missing file raises an error.
    ''' </summary>
    Public Function ShellExecute(ByVal hWnd As Integer, ByVal strVerb As String, ByVal strFile As String, ByVal strParameters As String, ByVal strDirectory As String, ByVal nShowCmd As Integer) As Integer
        ' Only strFile is used; the other arguments are accepted and ignored. File.Exists is false
        ' for a folder or a URL as well as for a missing file, so those raise too.
        If Not File.Exists(strFile) Then Err.Raise(53)
        OpenWithDesktop(strFile)
        ' Returns 33 whenever the opener was started; a start that fails throws from Process.Start
        ' instead.
        Return 33
    End Function

    ''' <summary>Opens the URL in the desktop's browser.</summary>
    Public Function f_OpenUrl(ByVal strUrl As String, ByVal owner As System.Windows.Forms.Form) As Boolean
        ' Any exception while starting the opener, of whatever kind, becomes a message box and a
        ' False result.
        Try
            OpenWithDesktop(strUrl)
            Return True
        Catch ex As Exception
            MsgBox("ブラウザを起動できませんでした" & vbCrLf & strUrl, MsgBoxStyle.Exclamation, "WebSite")
            Return False
        End Try
    End Function

    Private Sub OpenWithDesktop(ByVal strTarget As String)
        ' On Unix the target goes to xdg-open, which is found through PATH. Backslashes become
        ' slashes so a path written with them resolves, and the target is quoted so spaces keep it
        ' one argument. Elsewhere Process.Start is given the target itself.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start(New ProcessStartInfo("xdg-open", """" & strTarget.Replace("\", "/") & """") With {.UseShellExecute = False})
        Else
            Process.Start(strTarget)
        End If
    End Sub

#End Region

End Module

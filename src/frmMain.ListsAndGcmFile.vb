' Builds the choice lists for five category combo boxes and five image combo boxes, turns a
' weekday character into a number, works out a position for a special day, and loads and saves the
' gcm settings file through GetIniFile and SetIniFile. SetList and SetImage both put "(なし)" first
' in every list and an empty item last. ReadGcmFile fills the shared arrays, the date combos, the
' local-name, title and memo fields, and then calls ReadMemo. WriteGcmFile writes back the same
' sections and keys, so any key added to one should be added to the other.
Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region " リスト操作 "

    Private Sub SetList()

        Dim i As Int16

        Try

            ' "(なし)" goes in first in each list, so category items start at index 1.
            cmbText_0.Items.Add("(なし)")
            cmbText_1.Items.Add("(なし)")
            cmbText_2.Items.Add("(なし)")
            cmbText_3.Items.Add("(なし)")
            cmbText_4.Items.Add("(なし)")

            With cmbText_0

                ' The 40 slots are 0 to 39, and empty slots are skipped, so list positions can
                ' drift from array indices. For example, if slot 3 is empty, slot 4 becomes item
                ' 4: "(なし)" is item 0 and slots 0 to 2 are items 1 to 3.
                For i = 0 To 39
                    If strCategory(i) <> "" Then
                        ' The comma-to-"・" swap rewrites the shared strCategory array in place, so
                        ' by the later loops there are no commas left to replace.
                        strCategory(i) = Replace(strCategory(i), ",", "・")
                        .Items.Add(strCategory(i))
                    End If
                    ' DoEvents lets the form, and the splash dialog if shown, repaint while the
                    ' lists fill.
                    System.Windows.Forms.Application.DoEvents()
                Next i

            End With

            With cmbText_1
                For i = 0 To 39
                    If strCategory(i) <> "" Then
                        strCategory(i) = Replace(strCategory(i), ",", "・")
                        .Items.Add(strCategory(i))
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next i
            End With

            With cmbText_2
                For i = 0 To 39
                    If strCategory(i) <> "" Then
                        strCategory(i) = Replace(strCategory(i), ",", "・")
                        .Items.Add(strCategory(i))
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next i
            End With

            With cmbText_3
                For i = 0 To 39
                    If strCategory(i) <> "" Then
                        strCategory(i) = Replace(strCategory(i), ",", "・")
                        .Items.Add(strCategory(i))
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next i
            End With

            With cmbText_4
                For i = 0 To 39
                    If strCategory(i) <> "" Then
                        strCategory(i) = Replace(strCategory(i), ",", "・")
                        .Items.Add(strCategory(i))
                    End If
                    System.Windows.Forms.Application.DoEvents()
                Next i
            End With

            ' Each list ends with an empty item, added after all the categories.
            cmbText_0.Items.Add("")
            cmbText_1.Items.Add("")
            cmbText_2.Items.Add("")
            cmbText_3.Items.Add("")
            cmbText_4.Items.Add("")

        Catch Ex As Exception
            ' If the splash dialog is still visible it is closed before the error box is shown.
            If dlgSplash.Visible Then
                dlgSplash.Close()
            End If
            MsgBox("エラーが発生しました(SetList)" & vbNewLine & _
            "エラー番号: " & Str(Err.Number) & vbNewLine & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try

    End Sub

    ''' <summary>
    ''' 対象フォルダから画像供のリストを作成
    ''' </summary>
    Private Sub SetImage()

        Dim strTmp As String

        On Error GoTo Err

        ' Dir with an argument returns the first matching name, Dir() with no argument returns the
        ' next one, and an empty string ends the loop.
        strTmp = Dir(strTargetFolder, FileAttribute.Normal)

        cmbImage_0.Items.Add("(なし)")
        cmbImage_1.Items.Add("(なし)")

        cmbImage_2.Items.Add("(なし)")
        cmbImage_3.Items.Add("(なし)")
        cmbImage_4.Items.Add("(なし)")

        While strTmp <> ""

            ' gcmnone.gif is left out of every image list.
            If strTmp <> "gcmnone.gif" Then
                cmbImage_0.Items.Add(strTmp)
                cmbImage_1.Items.Add(strTmp)

                cmbImage_2.Items.Add(strTmp)
                cmbImage_3.Items.Add(strTmp)
                cmbImage_4.Items.Add(strTmp)
            End If
            strTmp = Dir()
            System.Windows.Forms.Application.DoEvents()
        End While

        cmbImage_0.Items.Add("")
        cmbImage_1.Items.Add("")

        cmbImage_2.Items.Add("")
        cmbImage_3.Items.Add("")
        cmbImage_4.Items.Add("")
        Exit Sub
Err:
        If dlgSplash.Visible Then
            dlgSplash.Close()
        End If
        MsgBox("エラーが発生しました(SetImage)" & vbNewLine & _
        "エラー番号: " & Str(Err.Number) & vbNewLine & _
        "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Maps a weekday character to 1 (日) through 7 (土), and any other text to 0.
    ''' </summary>
    Private Function SetFirstDay(ByRef r As String) As Integer

        Select Case r
            Case "日"
                SetFirstDay = 1
            Case "月"
                SetFirstDay = 2
            Case "火"
                SetFirstDay = 3
            Case "水"
                SetFirstDay = 4
            Case "木"
                SetFirstDay = 5
            Case "金"
                SetFirstDay = 6
            Case "土"
                SetFirstDay = 7
            Case Else
                SetFirstDay = 0
        End Select

    End Function

    ''' <summary>
    ''' Returns 0 when p is empty or not numeric, when reading the year fails, when GetWeek returns
    ''' 999, or when it returns a value not listed below.
    ''' </summary>
    Private Function GetSpecialPlace(ByRef p As String) As Integer

        On Error GoTo Err
        Dim intYear As Integer
        Dim intMonth As Integer

        intYear = CInt(ComboYear.Text)
        intMonth = cmb月.SelectedIndex + 1
        GetSpecialPlace = 0

        If p <> "" And IsNumeric(p) Then
            ' For example, with p = "15" and gw = 3, GetWeek returning 2 gives 18. If GetWeek
            ' returns 0, bytDateOption decides: 0 gives 18, 1 gives 19, and 2 gives 0.
            Select Case GetWeek(intYear, intMonth, CInt(p))
                Case 0
                    Select Case bytDateOption
                        Case 0
                            Return (CInt(p) + gw)
                        Case 1
                            Return (CInt(p) + gw + 1)
                        Case 2
                            Return 0
                    End Select
                Case 1, 2, 3, 4, 5, 6
                    Return (CInt(p) + gw)
                Case 999
                    GoTo Err
            End Select
        End If

        Exit Function
Err:
        GetSpecialPlace = 0
        Err.Clear()

    End Function

#End Region

#Region " gcmファイル操作 "

    ''' <summary>
    ''' gcmフォルダからgcmファイルを読み込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadGcmFile()

        Dim i As Int16
        Dim strTmp As String

        On Error GoTo Err

        ' Week names use keys 0 to 54, and categories use keys 0 to 59.
        For i = 0 To 54
            strCmbWeekName(i) = GetIniFile(strGcmFile, "WeekName", i)
            System.Windows.Forms.Application.DoEvents()
        Next i

        For i = 0 To 59
            strCmbText(i) = GetIniFile(strGcmFile, "Category", i)
            strCmbText(i) = Replace(strCmbText(i), ",", "・")
            strCmbImage(i) = GetIniFile(strGcmFile, "Image", i)

            ' A colour is read only for a slot whose category is filled in. An empty slot gets its
            ' colour cleared, which also hides any colour left in the file.
            If strCmbText(i) <> "" Then
                strPicColor(i) = GetIniFile(strGcmFile, "FColor", i)
            Else
                strPicColor(i) = ""
            End If
            System.Windows.Forms.Application.DoEvents()
        Next i

        For i = 0 To 4
            strCmbSpecial(i) = GetIniFile(strGcmFile, "Special", i)
            System.Windows.Forms.Application.DoEvents()
        Next

        strTmp = GetIniFile(strGcmFile, "Date", "Year")
        ' The saved year is used only if it is numeric, bytSelectSetDate is 1, and the combo
        ' already lists it. Otherwise the current year is used.
        If IsNumeric(strTmp) And bytSelectSetDate = 1 Then
            If ComboYear.Items.Contains(strTmp) Then
                ComboYear.Text = strTmp
            Else
                ComboYear.Text = CStr(Year(Today))
            End If
        Else
            ComboYear.Text = CStr(Year(Today))
        End If

        strTmp = GetIniFile(strGcmFile, "Date", "Month")
        If IsNumeric(strTmp) And bytSelectSetDate = 1 Then
            If cmb月.Items.Contains(strTmp) Then
                cmb月.Text = strTmp
            Else
                ' The fallback picks the month by index, so March selects index 2.
                cmb月.SelectedIndex = Month(Today) - 1
            End If
        Else
            cmb月.SelectedIndex = Month(Today) - 1
        End If

        strTmp = GetIniFile(strGcmFile, "Local", "Show")
        ' A Show value that isn't numeric leaves bytShowLocalName as it was. Likewise, an empty
        ' title keeps the current strTitleString.
        If IsNumeric(strTmp) Then
            bytShowLocalName = CByte(strTmp)
        End If

        strLocalName = GetIniFile(strGcmFile, "Local", "Name")

        strTmp = GetIniFile(strGcmFile, "Title", "String")
        If strTmp <> "" Then
            strTitleString = strTmp
        End If

        strTmp = GetIniFile(strGcmFile, "Memo", "Path")

        ' The memo path is kept only if a file exists there. The status bar shows only the name
        ' that Dir returns, not the full path.
        If strTmp <> "" And Dir(strTmp, FileAttribute.Normal) <> "" Then
            strMemoFile = strTmp
            StatusBar1.Items(0).Text = "メモファイル : " & Dir(strMemoFile, FileAttribute.Normal)
            mnuCancelR.Enabled = True
        Else
            strMemoFile = ""
            StatusBar1.Items(0).Text = "メモファイル : (関連付けなし)"
            mnuCancelR.Enabled = False
        End If

        strTmp = GetIniFile(strGcmFile, "Memo", "OP")
        If IsNumeric(strTmp) Then
            bytMOutput = CByte(strTmp)
        End If

        ' ReadMemo runs after strMemoFile is set, so it sees the path just loaded.
        ReadMemo()

        Exit Sub
' A failure stops the rest of the reads, and fields already loaded keep their new values.
Err:
        MsgBox("エラーが発生しました(ReadGcmFile)" & vbNewLine & _
                 "エラー番号: " & Str(Err.Number) & vbNewLine & _
                 "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' gcmファイルを書き込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteGcmFile()

        Dim i As Int16
        Dim n As Int32

        On Error GoTo Err

        ' Nothing is saved when there is no file name or only the bare extension.
        If strGcmFile = "" Or strGcmFile = ".gcm" Then
            Exit Sub
        End If

        For i = 0 To 54
            ' The return values of SetIniFile are put in n and never checked.
            n = SetIniFile(strGcmFile, "WeekName", i, strCmbWeekName(i))
            System.Windows.Forms.Application.DoEvents()
        Next i

        For i = 0 To 59
            n = SetIniFile(strGcmFile, "Category", i, strCmbText(i))
            n = SetIniFile(strGcmFile, "Image", i, strCmbImage(i))
            ' As in ReadGcmFile, colours are written only for filled-in categories. The colour of
            ' a cleared slot stays in the file, but reading ignores it.
            If strCmbText(i) <> "" Then
                n = SetIniFile(strGcmFile, "FColor", i, strPicColor(i))
            End If
            System.Windows.Forms.Application.DoEvents()
        Next i
        For i = 0 To 4
            n = SetIniFile(strGcmFile, "Special", i, strCmbSpecial(i))
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Year and month are saved only under the same bytSelectSetDate = 1 condition that reading
        ' uses.
        If bytSelectSetDate = 1 Then
            n = SetIniFile(strGcmFile, "Date", "Year", ComboYear.Text)
            n = SetIniFile(strGcmFile, "Date", "Month", cmb月.Text)
        End If
        n = SetIniFile(strGcmFile, "Memo", "OP", CStr(bytMOutput))
        n = SetIniFile(strGcmFile, "Memo", "Path", strMemoFile)
        n = SetIniFile(strGcmFile, "Local", "Show", CStr(bytShowLocalName))
        n = SetIniFile(strGcmFile, "Local", "Name", strLocalName)

        n = SetIniFile(strGcmFile, "Title", "String", strTitleString)

        Exit Sub
' A failure here leaves the file partly written, up to the key that failed.
Err:
        MsgBox("エラーが発生しました(WriteGcmFile)" & vbNewLine & _
        "エラー番号: " & Str(Err.Number) & vbNewLine & _
        "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

#End Region

End Class

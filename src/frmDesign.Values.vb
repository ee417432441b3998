' Copies the design settings shown on this form into module-level variables, and handles the small
' events that edit those settings. SetValue reads the current state of every font, colour, border
' and size control at the moment it runs. It turns the Japanese size labels into the digits "1" to
' "7" and the line-style labels into CSS border-style keywords, and it puts defaults in place of
' blank or zero numbers. The other handlers keep the four numeric boxes to digits and set
' blnDesignIsChanged when the title or local name is edited. The font buttons set intWhichFont and
' the colour swatches set intWhoCallPalette before they show dlgFont or dlgPalette, so that value
' must be assigned before ShowDialog.
Option Strict Off
Option Explicit On
#Region "Imports Statements"

Imports VB = Microsoft.VisualBasic

#End Region

Partial Friend Class frmDesign
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "
#End Region 

    '-------------------------------------------------------------------------------
    '    メソッド名  : SetValue()
    '    機能        : データをセット
    '-------------------------------------------------------------------------------
    Private Sub SetValue()
        ' If any step fails, control jumps to ErrorHandler and the assignments after that step are
        ' skipped. Variables already set keep their new values, and the rest keep whatever they
        ' held before.
        On Error GoTo ErrorHandler

        '---- フォント情報をモジュール変数にセット
        strFontName(0) = lblFontName_0.Text
        strFontName(1) = lblFontName_1.Text
        strFontName(2) = lblFontName_2.Text
        strFontName(3) = lblFontName_3.Text
        strFontName(4) = lblFontName_4.Text
        strFontName(5) = lblFontName_5.Text
        strFontName(6) = lblFontName_6.Text
        ' Style texts are copied exactly as the combo boxes show them, with no translation. Only
        ' sizes, line styles and colours are converted.
        strFontStyle(0) = cmbStyle_0.Text
        strFontStyle(1) = cmbStyle_1.Text
        strFontStyle(2) = cmbStyle_2.Text
        strFontStyle(3) = cmbStyle_3.Text
        strFontStyle(4) = cmbStyle_4.Text
        strFontStyle(5) = cmbStyle_5.Text
        strFontStyle(6) = cmbStyle_6.Text
        ' Each size combo maps its label to a digit string: 最小 gives "1", 中 gives "4" and 最大 gives
        ' "7". There is no Case Else, so text outside these seven labels leaves strFontSize(0) as
        ' it was. The same holds for the six blocks that follow.
        Select Case cmbSize_0.Text
            Case "最小"
                strFontSize(0) = "1"
            Case "特小"
                strFontSize(0) = "2"
            Case "小"
                strFontSize(0) = "3"
            Case "中"
                strFontSize(0) = "4"
            Case "大"
                strFontSize(0) = "5"
            Case "特大"
                strFontSize(0) = "6"
            Case "最大"
                strFontSize(0) = "7"
        End Select
        Select Case cmbSize_1.Text
            Case "最小"
                strFontSize(1) = "1"
            Case "特小"
                strFontSize(1) = "2"
            Case "小"
                strFontSize(1) = "3"
            Case "中"
                strFontSize(1) = "4"
            Case "大"
                strFontSize(1) = "5"
            Case "特大"
                strFontSize(1) = "6"
            Case "最大"
                strFontSize(1) = "7"
        End Select
        Select Case cmbSize_2.Text
            Case "最小"
                strFontSize(2) = "1"
            Case "特小"
                strFontSize(2) = "2"
            Case "小"
                strFontSize(2) = "3"
            Case "中"
                strFontSize(2) = "4"
            Case "大"
                strFontSize(2) = "5"
            Case "特大"
                strFontSize(2) = "6"
            Case "最大"
                strFontSize(2) = "7"
        End Select
        Select Case cmbSize_3.Text
            Case "最小"
                strFontSize(3) = "1"
            Case "特小"
                strFontSize(3) = "2"
            Case "小"
                strFontSize(3) = "3"
            Case "中"
                strFontSize(3) = "4"
            Case "大"
                strFontSize(3) = "5"
            Case "特大"
                strFontSize(3) = "6"
            Case "最大"
                strFontSize(3) = "7"
        End Select
        Select Case cmbSize_4.Text
            Case "最小"
                strFontSize(4) = "1"
            Case "特小"
                strFontSize(4) = "2"
            Case "小"
                strFontSize(4) = "3"
            Case "中"
                strFontSize(4) = "4"
            Case "大"
                strFontSize(4) = "5"
            Case "特大"
                strFontSize(4) = "6"
            Case "最大"
                strFontSize(4) = "7"
        End Select
        Select Case cmbSize_5.Text
            Case "最小"
                strFontSize(5) = "1"
            Case "特小"
                strFontSize(5) = "2"
            Case "小"
                strFontSize(5) = "3"
            Case "中"
                strFontSize(5) = "4"
            Case "大"
                strFontSize(5) = "5"
            Case "特大"
                strFontSize(5) = "6"
            Case "最大"
                strFontSize(5) = "7"
        End Select
        Select Case cmbSize_6.Text
            Case "最小"
                strFontSize(6) = "1"
            Case "特小"
                strFontSize(6) = "2"
            Case "小"
                strFontSize(6) = "3"
            Case "中"
                strFontSize(6) = "4"
            Case "大"
                strFontSize(6) = "5"
            Case "特大"
                strFontSize(6) = "6"
            Case "最大"
                strFontSize(6) = "7"
        End Select
        ' Only two alignments and three font colours are collected. The other font slots carry a
        ' name, a size and a style only.
        strFontAlign(0) = cmbAlign_0.Text
        strFontAlign(1) = cmbAlign_1.Text
        ' ColorTranslator.ToOle turns the swatch's BackColor into an OLE colour integer, and
        ' HexColor's result is stored as the colour string for that slot.
        strFontColor(0) = HexColor(System.Drawing.ColorTranslator.ToOle(picFontColor_0.BackColor))
        strFontColor(1) = HexColor(System.Drawing.ColorTranslator.ToOle(picFontColor_1.BackColor))
        strFontColor(2) = HexColor(System.Drawing.ColorTranslator.ToOle(picFontColor_2.BackColor))

        '---- ソースコードへの反映情報をモジュール変数にセット
        strBorder = cmbBorder.Text
        ' 実線 becomes "solid", 点線 becomes "dotted", and so on. Any other text falls to "solid", and
        ' that includes 凸線 and 凹線, which only the memo cell list below handles.
        Select Case cmbCellStyle.Text
            Case "実線"
                strCellStyle = "solid"
            Case "二重線"
                strCellStyle = "double"
            Case "点線"
                strCellStyle = "dotted"
            Case "破線"
                strCellStyle = "dashed"
            Case "稜線"
                strCellStyle = "ridge"
            Case "溝線"
                strCellStyle = "groove"
            Case "なし"
                strCellStyle = "none"
            Case Else
                strCellStyle = "solid"
        End Select
        strCellColor = HexColor(System.Drawing.ColorTranslator.ToOle(picCellColor.BackColor))
        strTitleString = txtTitle.Text
        strLocalName = txtLocalName.Text
        ' CheckState is stored directly, so Unchecked gives 0, Checked gives 1, and an
        ' Indeterminate box would give 2. The memo flags further down are set explicitly to 1 or 0
        ' instead.
        bytShowLocalName = CheckLocalName.CheckState
        bytTableWidth = CheckTableWidth.CheckState
        bytCellHeight = CheckTDHeight.CheckState
        ' An empty box fails IsNumeric and gives "180", and the text "0" also gives "180". The
        ' comparison is on strings, so "00" passes both tests and is stored unchanged, while "250"
        ' is stored as "250".
        If IsNumeric(txtTableWidth.Text) = True And txtTableWidth.Text <> "0" Then
            strTableWidth = txtTableWidth.Text
        Else
            strTableWidth = "180"
        End If
        ' The cell height uses the same rule, with "35" as the fallback for empty or "0".
        If IsNumeric(txtTDHeight.Text) = True And txtTDHeight.Text <> "0" Then
            strCellHeight = txtTDHeight.Text
        Else
            strCellHeight = "35"
        End If
        bytCellWidth = CheckCellWidth.CheckState
        ' There is no zero test here, so "0" is kept as the minimum width. Only text that is not
        ' numeric, such as an empty box, falls back to "30".
        If IsNumeric(txtMinimumWidth.Text) = True Then
            strCellMinimumWidth = txtMinimumWidth.Text
        Else
            strCellMinimumWidth = "30"
        End If
        ' Only the memo font in slot 2 is read, into single strM variables rather than arrays.
        strMFontName = lblMFontName_2.Text
        ' This is the same label-to-digit mapping as above, again with no Case Else, so unmatched
        ' text keeps the previous strMFontSize.
        Select Case cmbMSize_2.Text
            Case "最小"
                strMFontSize = "1"
            Case "特小"
                strMFontSize = "2"
            Case "小"
                strMFontSize = "3"
            Case "中"
                strMFontSize = "4"
            Case "大"
                strMFontSize = "5"
            Case "特大"
                strMFontSize = "6"
            Case "最大"
                strMFontSize = "7"
        End Select
        strMFontStyle = cmbMStyle_2.Text
        strMFontColor = HexColor(System.Drawing.ColorTranslator.ToOle(picMFontColor_2.BackColor))

        '---- ソースコードへの反映情報をモジュール変数にセット
        Select Case cmbMCellStyle.Text
            Case "実線"
                strMCellStyle = "solid"
            Case "二重線"
                strMCellStyle = "double"
            Case "点線"
                strMCellStyle = "dotted"
            Case "破線"
                strMCellStyle = "dashed"
            Case "稜線"
                strMCellStyle = "ridge"
            Case "溝線"
                strMCellStyle = "groove"
            Case "凸線"
                strMCellStyle = "outset"
            Case "凹線"
                strMCellStyle = "inset"
            Case "なし"
                strMCellStyle = "none"
            Case Else
                strMCellStyle = "solid"
        End Select
        strMBorder = cmbMBorder.Text
        strMCellColor = HexColor(System.Drawing.ColorTranslator.ToOle(picMCellColor.BackColor))
        ' Only Checked counts as 1. Unchecked and Indeterminate both give 0, and CheckMemoHeight
        ' below follows the same rule.
        If CheckOutput.CheckState = System.Windows.Forms.CheckState.Checked Then
            bytMOutput = 1
        Else
            bytMOutput = 0
        End If
        If CheckMemoHeight.CheckState = System.Windows.Forms.CheckState.Checked Then
            bytMemoHeight = 1
        Else
            bytMemoHeight = 0
        End If
        ' For example, empty text or "0" gives "40", and "60" is kept as it is.
        If IsNumeric(txtMemoHeight.Text) = True And txtMemoHeight.Text <> "0" Then
            strMemoHeight = txtMemoHeight.Text
        Else
            strMemoHeight = "40"
        End If

        Exit Sub
' Shows the error number and description with the routine's name, then clears Err so that nothing
' propagates to the caller.
ErrorHandler:
        MsgBox("エラーが発生しました(Design.SetValue)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
	End Sub
	
	''' <summary>
	''' Code 3 in intWhoCallPalette marks the table cell colour swatch as the one that opened the
	''' palette.
	''' </summary>
	Private Sub picCellColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picCellColor.Click
		intWhoCallPalette = 3
		dlgPalette.ShowDialog()
	End Sub

    ''' <summary>
    ''' Sends an F1 keystroke to the active window. On Error Resume Next ignores a failing SendKeys,
    ''' and On Error GoTo 0 then restores normal error handling.
    ''' </summary>
    Private Sub picHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        On Error Resume Next

        SendKeys.Send("{F1}")

        On Error GoTo 0
    End Sub
	
	''' <summary>
	''' Code 5 marks the memo cell colour swatch. The font swatches use 0, 1 and 2, and the memo
	''' font swatch uses 4.
	''' </summary>
	Private Sub picMCellColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picMCellColor.Click
		intWhoCallPalette = 5
		dlgPalette.ShowDialog()
	End Sub
	
	''' <summary>
	''' Any edit, including one made by code that sets Text, marks the design as changed through the
	''' shared blnDesignIsChanged flag.
	''' </summary>
	Private Sub txtLocalName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtLocalName.TextChanged
		blnDesignIsChanged = True
	End Sub
	
	''' <summary>
	''' Keeps backspace (code 8) and the digits 0 to 9 (codes 48 to 57). Any other key is turned
	''' into Chr(0) and marked Handled, so the box never receives it.
	''' </summary>
	Private Sub txtMemoHeight_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMemoHeight.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 8 Then
			If KeyAscii < 48 Or KeyAscii > 57 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' This applies the same digit-and-backspace filter as txtMemoHeight, so typed input can only
	''' be digits, which SetValue's IsNumeric test accepts.
	''' </summary>
	Private Sub txtMinimumWidth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtMinimumWidth.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 8 Then
			If KeyAscii < 48 Or KeyAscii > 57 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' This is the same digit filter for the table width box, whose blank or "0" value SetValue
	''' replaces with "180".
	''' </summary>
	Private Sub txtTableWidth_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTableWidth.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 8 Then
			If KeyAscii < 48 Or KeyAscii > 57 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' This is the same digit filter for the cell height box, whose blank or "0" value SetValue
	''' replaces with "35".
	''' </summary>
	Private Sub txtTDHeight_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtTDHeight.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 8 Then
			If KeyAscii < 48 Or KeyAscii > 57 Then
				KeyAscii = 0
			End If
		End If
		eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Marks the design as changed, as txtLocalName does.
	''' </summary>
	Private Sub txtTitle_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTitle.TextChanged
		blnDesignIsChanged = True
	End Sub
	
	''' <summary>
	''' intWhichFont picks the font slot, here 0, which matches strFontName(0). It is set before
	''' dlgFont is shown, and the wait cursor stays until ShowDialog returns.
	''' </summary>
	Private Sub Command1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_0.Click
        On Error GoTo ErrorHandler

        intWhichFont = 0
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
' Resets the cursor first so that a failed dialog does not leave the wait cursor showing, then
' reports the error and clears it.
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 1.
	''' </summary>
	Private Sub Command1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_1.Click
        On Error GoTo ErrorHandler

        intWhichFont = 1
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 6.
	''' </summary>
	Private Sub Command1_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_6.Click
        On Error GoTo ErrorHandler

        intWhichFont = 6
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 2.
	''' </summary>
	Private Sub Command1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_2.Click
        On Error GoTo ErrorHandler

        intWhichFont = 2
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 3.
	''' </summary>
	Private Sub Command1_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_3.Click
        On Error GoTo ErrorHandler

        intWhichFont = 3
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 5.
	''' </summary>
	Private Sub Command1_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_5.Click
        On Error GoTo ErrorHandler

        intWhichFont = 5
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' This is the same pattern for font slot 4.
	''' </summary>
	Private Sub Command1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1_4.Click
        On Error GoTo ErrorHandler

        intWhichFont = 4
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        MsgBox("エラーが発生しました(design.cmdFont)" & vbCrLf & _
               "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
		
    End Sub
	
	''' <summary>
	''' Uses code 9, not a slot from 0 to 6, for the memo font. Unlike the Command1 handlers, it has
	''' no On Error trap around the dialog.
	''' </summary>
	Private Sub cmdMFont_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMFont_2.Click
        intWhichFont = 9
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        dlgFont.ShowDialog()
        Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Code 0 marks the first font colour swatch, which SetValue reads into strFontColor(0).
	''' </summary>
	Private Sub picFontColor_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFontColor_0.Click
		intWhoCallPalette = 0
		dlgPalette.ShowDialog()
	End Sub
	
	''' <summary>
	''' Code 1 marks the second font colour swatch, which is read into strFontColor(1).
	''' </summary>
	Private Sub picFontColor_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFontColor_1.Click
		intWhoCallPalette = 1
		dlgPalette.ShowDialog()
	End Sub
	
	''' <summary>
	''' Code 2 marks the third font colour swatch, which is read into strFontColor(2).
	''' </summary>
	Private Sub picFontColor_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFontColor_2.Click
		intWhoCallPalette = 2
		dlgPalette.ShowDialog()
	End Sub
	
	''' <summary>
	''' Code 4 marks the memo font colour swatch, which is read into strMFontColor.
	''' </summary>
	Private Sub picMFontColor_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picMFontColor_2.Click
		intWhoCallPalette = 4
		dlgPalette.ShowDialog()
	End Sub
End Class

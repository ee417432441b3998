' Lets the user view, edit and reset the calendar page's design settings: fonts, sizes, styles,
' alignment, colours, cell borders, title, local name, table and cell sizes, and the print
' options. Load copies the shared setting variables into the controls, turning stored codes into
' the Japanese labels the combos show. The checkbox handlers keep each linked text box enabled or
' disabled. The Default button refills the controls with built-in values, OK calls SetValue and
' then closes, and Cancel closes without calling it. blnDesignIsChanged is set only by the
' local-name and output checkboxes, and Load clears it when it finishes.
Option Strict Off
Option Explicit On
Partial Friend Class frmDesign
	Inherits System.Windows.Forms.Form
	
#Region "Windows フォーム デザイナで生成されたコード "
#End Region 
	
	''' <summary>
	''' This works the opposite way to the other size checkboxes: checking it disables the
	''' minimum-width box, and unchecking it enables the box. It does not mark the design as
	''' changed.
	''' </summary>
	Private Sub CheckCellWidth_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckCellWidth.CheckStateChanged
		If CheckCellWidth.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtMinimumWidth.Enabled = False
		Else
			txtMinimumWidth.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Checking forces the alignment to "右" and locks that combo. Unchecking unlocks it but does
	''' not restore the earlier alignment.
	''' </summary>
	Private Sub CheckLocalName_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckLocalName.CheckStateChanged
		If CheckLocalName.CheckState = System.Windows.Forms.CheckState.Checked Then
			cmbAlign_1.Text = "右"
			cmbAlign_1.Enabled = False
		Else
			cmbAlign_1.Enabled = True
		End If
		blnDesignIsChanged = True
	End Sub
	
	''' <summary>
	''' Enables the memo-height box only while checked. The change flag is not touched.
	''' </summary>
	Private Sub CheckMemoHeight_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckMemoHeight.CheckStateChanged
		If CheckMemoHeight.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtMemoHeight.Enabled = True
		Else
			txtMemoHeight.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Only records that the design changed. The output setting itself is read from the checkbox
	''' elsewhere.
	''' </summary>
	Private Sub CheckOutput_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckOutput.CheckStateChanged
		blnDesignIsChanged = True
	End Sub
	
	''' <summary>
	''' Enables the table-width box only while checked. The change flag is not touched.
	''' </summary>
	Private Sub CheckTableWidth_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckTableWidth.CheckStateChanged
		If CheckTableWidth.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtTableWidth.Enabled = True
		Else
			txtTableWidth.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Enables the cell-height box only while checked. The change flag is not touched.
	''' </summary>
	Private Sub CheckTDHeight_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CheckTDHeight.CheckStateChanged
		If CheckTDHeight.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtTDHeight.Enabled = True
		Else
			txtTDHeight.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Closes without calling SetValue, so edits made in the controls are not applied here.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	
	''' <summary>
	''' Resets the controls only and saves nothing. The values take effect only if OK is pressed
	''' later.
	''' </summary>
	Private Sub cmdDefault_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefault.Click
		
		Dim Ans As Integer
		
		On Error GoTo cmdDefault_Click_Error
		' DefaultButton2 makes "No" the default, so pressing Enter at the prompt leaves everything
		' unchanged.
		Ans = MsgBox("よろしいですか?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "初期値に戻す")
		
		If Ans = MsgBoxResult.No Then
			Exit Sub
		End If
		
		'共通のフォント
		lblFontName_0.Text = "ＭＳ Ｐゴシック"
		lblFontName_1.Text = "ＭＳ Ｐゴシック"
		lblFontName_2.Text = "ＭＳ Ｐゴシック"
		lblFontName_3.Text = "ＭＳ Ｐゴシック"
		lblFontName_4.Text = "ＭＳ Ｐゴシック"
		lblFontName_5.Text = "ＭＳ Ｐゴシック"
		lblFontName_6.Text = "ＭＳ Ｐゴシック"
		
		' Size labels follow the same scale Load uses: "小" is code 3, "大" is code 5 and "特大" is
		' code 6.
		cmbSize_0.Text = "特大"
		cmbSize_1.Text = "特大"
		cmbSize_2.Text = "小"
		cmbSize_3.Text = "大"
		cmbSize_4.Text = "大"
		cmbSize_5.Text = "小"
		cmbSize_6.Text = "大"
		
		cmbStyle_0.Text = "太字"
		cmbStyle_1.Text = "太字"
		cmbStyle_2.Text = "通常"
		cmbStyle_3.Text = "通常"
		cmbStyle_4.Text = "通常"
		cmbStyle_5.Text = "通常"
		cmbStyle_6.Text = "太字"
		
		cmbAlign_0.Text = "中央"
		cmbAlign_1.Text = "右"
		
		' RGB packs red into the low byte, and FromOle reads it the same way. For example, RGB(0,
		' 0, 255) is 16711680, which FromOle turns into blue.
		picFontColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255))
		picFontColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 0))
		picFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
		
		cmbBorder.Text = "1"
		cmbCellStyle.Text = "実線"
		picCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
		
		txtTitle.Text = "分別ゴミの日カレンダー"
		txtLocalName.Text = ""
		
		' This does not set blnDesignIsChanged itself. The flag becomes True only if this line, or
		' CheckOutput below, actually changes a checkbox state.
		CheckLocalName.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		CheckTableWidth.CheckState = System.Windows.Forms.CheckState.Unchecked
		CheckTDHeight.CheckState = System.Windows.Forms.CheckState.Unchecked
		txtTableWidth.Text = "180"
		txtTDHeight.Text = "35"
		' Enabled is set directly because CheckStateChanged fires only when the state actually
		' changes. If the boxes were already unchecked, no handler would run.
		txtTableWidth.Enabled = False 
		txtTDHeight.Enabled = False
		
		' If this changes the state, its handler disables txtMinimumWidth. If the box was already
		' checked, the box keeps its current enabled state.
		CheckCellWidth.CheckState = System.Windows.Forms.CheckState.Checked
		txtMinimumWidth.Text = "30"
		
		
		'印刷オプション項目
		lblMFontName_2.Text = "ＭＳ Ｐゴシック"
		cmbMSize_2.Text = "中"
		cmbMStyle_2.Text = "通常"
		
		' DecBGR's result goes straight into FromOle, so it must return an OLE colour integer.
		picMFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR("#000000"))
		
		cmbMCellStyle.Text = "実線"
		cmbMBorder.Text = "1"
		picMCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR("#000000"))
		
		' If this unchecks a checked box, its handler sets blnDesignIsChanged.
		CheckOutput.CheckState = System.Windows.Forms.CheckState.Unchecked
		CheckMemoHeight.CheckState = System.Windows.Forms.CheckState.Unchecked
		txtMemoHeight.Text = "40"
		' Set directly for the same reason as the table and cell boxes above: an unchanged
		' CheckState fires no event.
		txtMemoHeight.Enabled = False
		
		Exit Sub
		
' Shows the error number and text, then clears the error. The form stays open, and any controls
' reset before the failure keep their new values.
cmdDefault_Click_Error: 
		MsgBox("エラーが発生しました(cmdDefault)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
		
	End Sub
	
	''' <summary>
	''' SetValue runs before Close, so it can still read every control.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		' 設定
		Call SetValue()
		
		Me.Close()
	End Sub
	
	''' <summary>
	''' If an error occurs, control jumps to the handler. Controls after the failing line keep their
	''' designer values, and the final reset of blnDesignIsChanged is skipped.
	''' </summary>
	Private Sub frmDesign_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Designの値を設定する
		' 通常の設定
		On Error GoTo frmDesign_Load_Error
		
		' Seven font entries, indexes 0 to 6, are read. An array shorter than that raises an error
		' here.
		lblFontName_0.Text = strFontName(0)
		lblFontName_1.Text = strFontName(1)
		lblFontName_2.Text = strFontName(2)
		lblFontName_3.Text = strFontName(3)
		lblFontName_4.Text = strFontName(4)
		lblFontName_5.Text = strFontName(5)
		lblFontName_6.Text = strFontName(6)
		
		cmbStyle_0.Text = strFontStyle(0)
		cmbStyle_1.Text = strFontStyle(1)
		cmbStyle_2.Text = strFontStyle(2)
		cmbStyle_3.Text = strFontStyle(3)
		cmbStyle_4.Text = strFontStyle(4)
		cmbStyle_5.Text = strFontStyle(5)
		cmbStyle_6.Text = strFontStyle(6)
		
		' Stored sizes are the codes "1" to "7", mapped to labels from "最小" to "最大". For example,
		' "5" shows as "大". Any other value leaves the combo's text as it was. The same mapping
		' repeats for each of the seven sizes and for the memo size.
		Select Case strFontSize(0)
			Case "1"
				cmbSize_0.Text = "最小"
			Case "2"
				cmbSize_0.Text = "特小"
			Case "3"
				cmbSize_0.Text = "小"
			Case "4"
				cmbSize_0.Text = "中"
			Case "5"
				cmbSize_0.Text = "大"
			Case "6"
				cmbSize_0.Text = "特大"
			Case "7"
				cmbSize_0.Text = "最大"
		End Select
		
		Select Case strFontSize(1)
			Case "1"
				cmbSize_1.Text = "最小"
			Case "2"
				cmbSize_1.Text = "特小"
			Case "3"
				cmbSize_1.Text = "小"
			Case "4"
				cmbSize_1.Text = "中"
			Case "5"
				cmbSize_1.Text = "大"
			Case "6"
				cmbSize_1.Text = "特大"
			Case "7"
				cmbSize_1.Text = "最大"
		End Select
		
		Select Case strFontSize(2)
			Case "1"
				cmbSize_2.Text = "最小"
			Case "2"
				cmbSize_2.Text = "特小"
			Case "3"
				cmbSize_2.Text = "小"
			Case "4"
				cmbSize_2.Text = "中"
			Case "5"
				cmbSize_2.Text = "大"
			Case "6"
				cmbSize_2.Text = "特大"
			Case "7"
				cmbSize_2.Text = "最大"
		End Select
		
		Select Case strFontSize(3)
			Case "1"
				cmbSize_3.Text = "最小"
			Case "2"
				cmbSize_3.Text = "特小"
			Case "3"
				cmbSize_3.Text = "小"
			Case "4"
				cmbSize_3.Text = "中"
			Case "5"
				cmbSize_3.Text = "大"
			Case "6"
				cmbSize_3.Text = "特大"
			Case "7"
				cmbSize_3.Text = "最大"
		End Select
		
		Select Case strFontSize(4)
			Case "1"
				cmbSize_4.Text = "最小"
			Case "2"
				cmbSize_4.Text = "特小"
			Case "3"
				cmbSize_4.Text = "小"
			Case "4"
				cmbSize_4.Text = "中"
			Case "5"
				cmbSize_4.Text = "大"
			Case "6"
				cmbSize_4.Text = "特大"
			Case "7"
				cmbSize_4.Text = "最大"
		End Select
		
		Select Case strFontSize(5)
			Case "1"
				cmbSize_5.Text = "最小"
			Case "2"
				cmbSize_5.Text = "特小"
			Case "3"
				cmbSize_5.Text = "小"
			Case "4"
				cmbSize_5.Text = "中"
			Case "5"
				cmbSize_5.Text = "大"
			Case "6"
				cmbSize_5.Text = "特大"
			Case "7"
				cmbSize_5.Text = "最大"
		End Select
		
		Select Case strFontSize(6)
			Case "1"
				cmbSize_6.Text = "最小"
			Case "2"
				cmbSize_6.Text = "特小"
			Case "3"
				cmbSize_6.Text = "小"
			Case "4"
				cmbSize_6.Text = "中"
			Case "5"
				cmbSize_6.Text = "大"
			Case "6"
				cmbSize_6.Text = "特大"
			Case "7"
				cmbSize_6.Text = "最大"
		End Select
		
		' Only two alignments and three font colours are stored, even though there are seven
		' fonts.
		cmbAlign_0.Text = strFontAlign(0)
		cmbAlign_1.Text = strFontAlign(1)
		
		picFontColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strFontColor(0)))
		picFontColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strFontColor(1)))
		picFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strFontColor(2)))
		
		
		' The border text is copied as it is, without the numeric check used for the sizes below.
		cmbBorder.Text = strBorder
		
		' An unknown or empty style falls back to solid ("実線"). The memo list below also accepts
		' outset and inset.
		Select Case strCellStyle
			Case "solid"
				cmbCellStyle.Text = "実線"
			Case "double"
				cmbCellStyle.Text = "二重線"
			Case "ridge"
				cmbCellStyle.Text = "稜線"
			Case "groove"
				cmbCellStyle.Text = "溝線"
			Case "dotted"
				cmbCellStyle.Text = "点線"
			Case "dashed"
				cmbCellStyle.Text = "破線"
			Case "none"
				cmbCellStyle.Text = "なし"
			Case Else
				cmbCellStyle.Text = "実線"
		End Select
		' The cell colour string goes through the same DecBGR conversion as the font colours.
		picCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strCellColor))
		
		txtTitle.Text = strTitleString
		txtLocalName.Text = strLocalName
		
		' bytShowLocalName is converted straight to a CheckState under Option Strict Off, so 0 is
		' Unchecked and 1 is Checked. This runs after cmbAlign_1 is filled above. When it is
		' checked, the handler overwrites that alignment with "右" and locks the combo.
		CheckLocalName.CheckState = bytShowLocalName
		
		' Only the value 1 counts as checked, and any other value unchecks. Enabled is set
		' explicitly because setting the same CheckState fires no handler.
		If bytTableWidth = 1 Then
			CheckTableWidth.CheckState = System.Windows.Forms.CheckState.Checked
			txtTableWidth.Enabled = True
		Else
			CheckTableWidth.CheckState = System.Windows.Forms.CheckState.Unchecked
			txtTableWidth.Enabled = False
		End If
		If bytCellHeight = 1 Then
			CheckTDHeight.CheckState = System.Windows.Forms.CheckState.Checked
			txtTDHeight.Enabled = True
		Else
			CheckTDHeight.CheckState = System.Windows.Forms.CheckState.Unchecked
			txtTDHeight.Enabled = False
		End If
		
		
		' The value must be numeric and at most 4 characters. For example, "1800" is kept, but
		' "12000" or "abc" falls back to "180". The cell height below uses the same rule.
		If IsNumeric(strTableWidth) And Len(strTableWidth) < 5 Then
			txtTableWidth.Text = strTableWidth
		Else
			txtTableWidth.Text = "180"
		End If
		If IsNumeric(strCellHeight) And Len(strCellHeight) < 5 Then
			txtTDHeight.Text = strCellHeight
		Else
			txtTDHeight.Text = "35"
		End If
		
		' Unlike the tests above, any nonzero value checks this box. A change of state runs the
		' handler, which disables txtMinimumWidth.
		If bytCellWidth = 0 Then
			CheckCellWidth.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			CheckCellWidth.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		' There is no length limit here, unlike the width and height checks. Any numeric string is
		' kept, and anything else becomes "30".
		If IsNumeric(strCellMinimumWidth) Then
			txtMinimumWidth.Text = strCellMinimumWidth
		Else
			txtMinimumWidth.Text = "30"
		End If
		
		'印刷オプション項目
		
		lblMFontName_2.Text = strMFontName
		
		' The memo has a single font and size set, shown in the index 2 controls.
		Select Case strMFontSize
			Case "1"
				cmbMSize_2.Text = "最小"
			Case "2"
				cmbMSize_2.Text = "特小"
			Case "3"
				cmbMSize_2.Text = "小"
			Case "4"
				cmbMSize_2.Text = "中"
			Case "5"
				cmbMSize_2.Text = "大"
			Case "6"
				cmbMSize_2.Text = "特大"
			Case "7"
				cmbMSize_2.Text = "最大"
		End Select
		
		' Any nonzero value checks the box. Enabled is set directly so that it stays correct even
		' when the state does not change.
		If bytMemoHeight = 0 Then
			CheckMemoHeight.CheckState = System.Windows.Forms.CheckState.Unchecked
			txtMemoHeight.Enabled = False
		Else
			CheckMemoHeight.CheckState = System.Windows.Forms.CheckState.Checked
			txtMemoHeight.Enabled = True
		End If
		
		' The limit is three characters here. For example, "999" is kept, but "1000" or "" becomes
		' "40".
		If IsNumeric(strMemoHeight) And Len(strMemoHeight) < 4 Then
			txtMemoHeight.Text = strMemoHeight
		Else
			txtMemoHeight.Text = "40"
		End If
		
		cmbMStyle_2.Text = strMFontStyle
		
		picMFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strMFontColor))
		
		' This list also includes outset ("凸線") and inset ("凹線"). Any other value falls back to
		' "実線".
		Select Case strMCellStyle
			Case "solid"
				cmbMCellStyle.Text = "実線"
			Case "double"
				cmbMCellStyle.Text = "二重線"
			Case "dotted"
				cmbMCellStyle.Text = "点線"
			Case "dashed"
				cmbMCellStyle.Text = "破線"
			Case "ridge"
				cmbMCellStyle.Text = "稜線"
			Case "groove"
				cmbMCellStyle.Text = "溝線"
			Case "outset"
				cmbMCellStyle.Text = "凸線"
			Case "inset"
				cmbMCellStyle.Text = "凹線"
			Case "none"
				cmbMCellStyle.Text = "なし"
			Case Else
				cmbMCellStyle.Text = "実線"
		End Select
		
		' The memo border text is copied unchecked, just like the main border.
		cmbMBorder.Text = strMBorder
		
		picMCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(strMCellColor))
		
		' Any nonzero value checks the box. A change of state runs the handler, which sets the
		' change flag until the reset below clears it.
		If bytMOutput = 0 Then
			CheckOutput.CheckState = System.Windows.Forms.CheckState.Unchecked
		Else
			CheckOutput.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		
		' Keep this reset last. Setting CheckLocalName and CheckOutput above can
		' fire their handlers, which set blnDesignIsChanged to True. Clearing it here means
		' loading saved values never counts as a user edit.
		blnDesignIsChanged = False
		
		Exit Sub
		
' Shows the error details and clears the error. The form still opens, with whatever values were
' loaded before the failure.
frmDesign_Load_Error: 
		MsgBox("エラーが発生しました(Design.load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
		Err.Clear()
		
	End Sub
End Class

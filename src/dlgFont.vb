' Runs a font picker dialog that edits one font name on frmDesign. The shared variable
' intWhichFont chooses which frmDesign label is edited, and it must be set before the dialog
' loads. On load, the dialog fills List1 with installed font families and copies the current name
' into lblFontName. Each pick in List1 updates a preview and lblFontName. Only OK writes
' lblFontName back to frmDesign; Cancel and other closes discard it.
Option Strict Off 
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class dlgFont
    Inherits System.Windows.Forms.Form
'#################################################################
'#　フォントダイアログ　　　　
'#################################################################
'
'
'概説)　ＧＯＭＩＣＡＬにおいて、文字のフォント指定は autoexec.mcr でのみ行います。
'　　　従来の Excel 用フォント指定(intWhichFont)は互換のため残しますが、マクロ操作
'　　　での場合は、  未定とします。文字上で、フォント名は、英数字は半角２バイトごと、
'　　　日本語かなは全角２バイトごとに定型的にマッピングされており、 VB/C のフォント名を
'　　　文字上にそのまま埋め込んでは指定できません。　autoexec.mcr でフォント名の置き換
'　　　えを行っています。
'
'
'#################################################################

    Private Sub SetList()
        Dim family As FontFamily
        Dim fontColl As System.Drawing.Text.InstalledFontCollection
        Dim fontfs() As FontFamily
        Dim i As Integer

        ' Any exception is reported and swallowed, so the list can be left partly filled.
        Try
            ' Clearing first keeps a repeated call from adding the same names twice.
            List1.Items.Clear()

            fontColl = New System.Drawing.Text.InstalledFontCollection
            fontfs = fontColl.Families()

            i = 0
            For Each family In fontfs
                ' Families that have no regular style are left out of the list.
                If family.IsStyleAvailable(FontStyle.Regular) Then
                    List1.Items.Add(family.Name)
                End If
            Next family
        Catch ex As Exception
            ' Inside a Catch block the Err object reflects the caught exception, so Err.Number and
            ' Err.Description describe it here.
            MsgBox("エラーが発生しました(font.SetList)" & vbCrLf & _
                    "エラー番号: " & Str(Err.Number) & vbCrLf & _
                    "内容: " & Err.Description, MsgBoxStyle.Critical, "エラー情報")
            Err.Clear()
        End Try
    End Sub

    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub

    Private Sub dlgFont_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrorHandler

        '-----------------------------------------------
        'フォントの選択　画面を初期化
        '-----------------------------------------------
        SetList()
        ' Values 0 to 6 map to lblFontName_0 to lblFontName_6, and 9 maps to lblMFontName_2. Any
        ' other value leaves lblFontName as designed. This mapping must stay identical to the one
        ' in OKButton_Click.
        Select Case intWhichFont
            Case 0
                Me.lblFontName.Text = frmDesign.lblFontName_0.Text
            Case 1
                Me.lblFontName.Text = frmDesign.lblFontName_1.Text
            Case 2
                Me.lblFontName.Text = frmDesign.lblFontName_2.Text
            Case 3
                Me.lblFontName.Text = frmDesign.lblFontName_3.Text
            Case 4
                Me.lblFontName.Text = frmDesign.lblFontName_4.Text
            Case 5
                Me.lblFontName.Text = frmDesign.lblFontName_5.Text
            Case 6
                Me.lblFontName.Text = frmDesign.lblFontName_6.Text
            Case 9
                Me.lblFontName.Text = frmDesign.lblMFontName_2.Text
        End Select
        ' When the text matches a listed name, that item becomes selected, which raises
        ' SelectedIndexChanged and so draws the preview.
        Me.List1.Text = Me.lblFontName.Text

DialogInit_End:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

ErrorHandler:
        MsgBox("エラーが発生しました(dlgFont.Load)" & vbCrLf & _
                "エラー番号: " & Str(Err.Number) & vbCrLf & _
                "内容: " & Err.Description, MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Critical, "エラー情報")
        Err.Clear()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

    End Sub

    Private Sub dlgFont_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Cancel is read and written back unchanged, so this handler never stops the form from
        ' closing; it only resets the cursor.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim CloseReason As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ''----------------------------------------------
        ''ダイアログを消去・処理破棄
        ''----------------------------------------------
        Me.Cursor = System.Windows.Forms.Cursors.Default
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub List1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.SelectedIndexChanged

        On Error GoTo ErrorHandler

        '================================================
        'フォント一覧リストから、選択アイテムが選択された時の動作
        '================================================
        With rtxtSample
            ' The preview starts from the System font, so each choice is applied to the same base
            ' rather than to the previous pick.
            .Font = VB6.FontChangeName(.Font, "System")
            Select Case List1.Text
                ' The bracketed generic entries are not family names, so for the preview only they
                ' are mapped to fixed fonts. lblFontName still receives the bracketed text itself.
                Case "[Generic(ゴシック体)]"
                    .Font = VB6.FontChangeName(.Font, "ＭＳ Ｐゴシック")
                Case "[Generic(明朝体)]"
                    .Font = VB6.FontChangeName(.Font, "ＭＳ Ｐ明朝")
                Case "[Generic(等幅フォント)]"
                    .Font = VB6.FontChangeName(.Font, "ＭＳ ゴシック")
                Case Else
                    .Font = VB6.FontChangeName(.Font, Me.List1.Text)
            End Select
            .Text = ""
            ' Italic and bold are cleared and the size is fixed at 12, so every choice is shown in
            ' the same regular 12-point style. The sample mixes digits, Latin letters, kana and
            ' kanji.
            .Font = VB6.FontChangeItalic(.Font, False)
            .Font = VB6.FontChangeBold(.Font, False)
            .Font = VB6.FontChangeSize(.Font, 12)
            .Text = "123ABあい月火"
        End With
        ' lblFontName holds the pending choice, and frmDesign is untouched until OK.
        lblFontName.Text = List1.Text

List_Click_End:
        Exit Sub

ErrorHandler:
        MsgBox("エラーが発生しました(dlgFont.List_Click)" & vbCrLf & _
                "エラー番号: " & Str(Err.Number) & vbCrLf & _
                "内容: " & Err.Description, MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.Critical, "エラー情報")
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Writes the pending name into the frmDesign label chosen by intWhichFont. For example, 9
    ''' updates lblMFontName_2, and an unmapped value writes nothing before the dialog closes.
    ''' </summary>
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        '--------------------------------------------------
        'フォントの設定を完了
        '--------------------------------------------------
        Select Case intWhichFont
            Case 0
                frmDesign.lblFontName_0.Text = lblFontName.Text
            Case 1
                frmDesign.lblFontName_1.Text = lblFontName.Text
            Case 2
                frmDesign.lblFontName_2.Text = lblFontName.Text
            Case 3
                frmDesign.lblFontName_3.Text = lblFontName.Text
            Case 4
                frmDesign.lblFontName_4.Text = lblFontName.Text
            Case 5
                frmDesign.lblFontName_5.Text = lblFontName.Text
            Case 6
                frmDesign.lblFontName_6.Text = lblFontName.Text
            Case 9
                frmDesign.lblMFontName_2.Text = lblFontName.Text
        End Select
      
        Me.Close()
    End Sub
End Class

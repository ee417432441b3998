' Provides a 16-colour palette dialog that edits one colour swatch on frmDesign or frmMain, chosen
' by the shared value intWhoCallPalette. On load it copies the target swatch's colour into
' lblSelectedColor as text via HexColor and previews it in picSelectedColor. Clicking a palette
' box, its name label or the custom colour dialog replaces that text and preview. OK converts the
' text back through DecBGR and writes it to the same target, so intWhoCallPalette must not change
' while the dialog is open.
Option Strict Off
Option Explicit On
Friend Class dlgPalette
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes without writing anything back, so the target swatch keeps its colour.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick any colour beyond the 16 fixed ones, with the palette name labels
    ''' un-highlighted because the result no longer matches a palette entry.
    ''' </summary>
    Private Sub cmdShowColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdShowColor.Click

        Dim N As Short

        Try
            ' Resets all 16 name labels to the same unselected colours used by the click handlers,
            ' clearing any highlight.
            For N = 0 To 15
                Me.lblColorName(N).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
                Me.lblColorName(N).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
            Next N

            ' FullOpen shows the custom-colour area at once, and starting from the current preview
            ' lets the user refine the colour already chosen.
            With Me.ColorDialog1
                .FullOpen = True
                ' If the dialog is cancelled, the text and preview stay as they were, but the
                ' label highlight has already been cleared.
                .Color = Me.picSelectedColor.BackColor
                If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(.Color))
                    Me.picSelectedColor.BackColor = .Color
                End If
            End With
        Catch ex As Exception
            ' Any failure here is dropped silently, unlike the other handlers, which show a
            ' message box.
            Err.Clear()
        End Try

    End Sub

    ''' <summary>
    ''' Seeds the selection from the caller's swatch, so opening and pressing OK without changes
    ''' writes back the same colour.
    ''' </summary>
    Private Sub dlgPalette_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Palette boxes are filled first so they are coloured even if reading the caller's swatch
        ' fails.
        SetColors()
        On Error GoTo L0

        ' Values 0 to 5 read swatches on frmDesign and 10 to 14 on frmMain; any other value leaves
        ' lblSelectedColor with its existing text.
        Select Case intWhoCallPalette
            Case 0
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picFontColor_0.BackColor))
            Case 1
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picFontColor_1.BackColor))
            Case 2
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picFontColor_2.BackColor))
            Case 3
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picCellColor.BackColor))
            Case 4
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picMFontColor_2.BackColor))
            Case 5
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmDesign.picMCellColor.BackColor))
            Case 10
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmMain.picColor_0.BackColor))
            Case 11
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmMain.picColor_1.BackColor))
            Case 12
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmMain.picColor_2.BackColor))
            Case 13
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmMain.picColor_3.BackColor))
            Case 14
                Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(frmMain.picColor_4.BackColor))
        End Select

        ' The preview is rebuilt from the label text rather than from the source control, so it
        ' shows exactly what OK will later write back.
        Me.picSelectedColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))

        Exit Sub
L0:
        ' Shows the error number and description in a foreground critical message box and then
        ' clears the error, so the form still opens.
        MsgBox("エラーが発生しました(Palette.load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Fills the 16 palette boxes; each index pairs with lblColorName at the same index, and both
    ''' click handlers rely on this.
    ''' </summary>
    Private Sub SetColors()
        On Error GoTo L0

        ' RGB packs red + green*256 + blue*65536, and FromOle reads that as an OLE colour. For
        ' example, RGB(0, 0, 255) at index 4 gives 16711680 and shows as pure blue.
        Me.PicPalete(0).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
        Me.PicPalete(1).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 128))
        Me.PicPalete(2).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(192, 192, 192))
        Me.PicPalete(3).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
        Me.PicPalete(4).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 255))
        Me.PicPalete(5).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 128))
        Me.PicPalete(6).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 128))
        Me.PicPalete(7).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 128, 0))
        Me.PicPalete(8).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 255))
        Me.PicPalete(9).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 255, 0))
        Me.PicPalete(10).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0))
        Me.PicPalete(11).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 255))
        Me.PicPalete(12).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 0))
        Me.PicPalete(13).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 0, 128))
        Me.PicPalete(14).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 0, 0))
        Me.PicPalete(15).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 0, 0))

        Exit Sub
L0:
        MsgBox("エラーが発生しました(Palette.SetColors)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Clicking a colour name selects the same entry as clicking its palette box; the body matches
    ''' PicPalete_Click.
    ''' </summary>
    Private Sub lblColorName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblColorName.Click

        Dim N As Short
        ' GetIndex maps the clicked label back to its control-array index, 0 to 15.
        Dim Index As Short = Me.lblColorName.GetIndex(eventSender)

        On Error GoTo L0

        ' Clears every highlight first, so exactly one label stays highlighted after the click.
        For N = 0 To 15
            Me.lblColorName(N).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
            Me.lblColorName(N).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
        Next N
        ' The text is blanked before being reassigned. If a later step fails, the label stays
        ' empty rather than showing the previous colour.
        Me.lblSelectedColor.Text = ""
        Me.lblColorName(Index).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 128))
        Me.lblColorName(Index).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
        ' The text comes from the palette box's own colour, so index 4 gives HexColor(16711680),
        ' and the preview is copied directly from the box.
        Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(Me.PicPalete(Index).BackColor))
        Me.picSelectedColor.BackColor = Me.PicPalete(Index).BackColor

        Exit Sub
L0:
        MsgBox("エラーが発生しました(Palette.lblColorName_Click)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Writes the selected colour to the swatch chosen by intWhoCallPalette, using the same case
    ''' values as the load handler.
    ''' </summary>
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click

        On Error GoTo L0

        ' Each branch decodes lblSelectedColor.Text with DecBGR. An unmatched value writes
        ' nothing, but the dialog still closes.
        Select Case intWhoCallPalette
            Case 0
                frmDesign.picFontColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 1
                frmDesign.picFontColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 2
                frmDesign.picFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 3
                frmDesign.picCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 4
                frmDesign.picMFontColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 5
                frmDesign.picMCellColor.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 10
                frmMain.picColor_0.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 11
                frmMain.picColor_1.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 12
                frmMain.picColor_2.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 13
                frmMain.picColor_3.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
            Case 14
                frmMain.picColor_4.BackColor = System.Drawing.ColorTranslator.FromOle(DecBGR(Me.lblSelectedColor.Text))
        End Select

        ' Closing happens only after a successful write. On error, the jump to L0 skips it and the
        ' dialog stays open.
        Me.Close()

        Exit Sub
L0:
        MsgBox("エラーが発生しました(Palette.OKButton)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Handles a click on one of the 16 colour boxes by highlighting its matching name label and
    ''' making its colour the current selection.
    ''' </summary>
    Private Sub PicPalete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PicPalete.Click

        Dim N As Short
        ' The same index selects both the clicked box and its paired name label.
        Dim Index As Short = Me.PicPalete.GetIndex(eventSender)

        '=========パレットを選択時=========

        On Error GoTo L0

        For N = 0 To 15
            Me.lblColorName(N).BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
            Me.lblColorName(N).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
        Next N
        Me.lblSelectedColor.Text = ""
        Me.lblColorName(Index).BackColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 128))
        Me.lblColorName(Index).ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
        ' HexColor receives the OLE integer from ToOle. For index 15, RGB(255, 0, 0) is 255.
        Me.lblSelectedColor.Text = HexColor(System.Drawing.ColorTranslator.ToOle(Me.PicPalete(Index).BackColor))
        Me.picSelectedColor.BackColor = Me.PicPalete(Index).BackColor

        Exit Sub
L0:
        MsgBox("エラーが発生しました(Palette.PicPalette)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()

    End Sub

End Class

' Extends the main form with the handlers that build the calendar page and open the print browser.
' MakeCal checks the year and month combo boxes, calls MakeHtml and reports success or any error.
' ShowOrgBrowser checks that temp.html exists under strAppDataPath, loads it into frmOrgBrowser's
' WebBrowser1 and shows that form owned by this one, or restores it if it is already visible. The
' show button and browser menu item both call ShowHtml, and the select-browser item opens
' dlgBrowser modally.
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub ShowOrgBrowser()
        ' Dir$ returns an empty string when the file is absent, so nothing is loaded and the user
        ' is told there is no data.
        If Dir$(strAppDataPath & "\temp.html") = "" Then
            MsgBox("表示すべきデータがありません", MsgBoxStyle.Information, "印刷用ブラウザ")
            Exit Sub
        End If
        Try
            frmOrgBrowser.WebBrowser1.Navigate(New Uri("file://" & strAppDataPath & "\temp.html"))
            frmOrgBrowser.ToolStripStatusLabel1.Text = strAppDataPath & "\temp.html"
            frmOrgBrowser.Text = "印刷用ブラウザ"
            If frmOrgBrowser.Visible = False Then
                frmOrgBrowser.Show(Me)
            Else
                MsgBox("印刷用ブラウザはすでに起動しています。", MsgBoxStyle.Information, "印刷用ブラウザ")
                frmOrgBrowser.WindowState = FormWindowState.Normal
            End If
        Catch exExp As Exception
            ' Err reflects the caught exception here; number 5 is handled like the already-visible
            ' case by restoring the window, and any other number is shown with its description.
            Select Case Err.Number
                Case 5
                    MsgBox("印刷用ブラウザはすでに起動しています。", MsgBoxStyle.Information, "印刷用ブラウザ")
                    frmOrgBrowser.WindowState = FormWindowState.Normal
                Case Else
                    MsgBox("ご迷惑をおかけしています.(frmMain.ShowOrgBrowser)" & vbCrLf & "想定外の事象が発生しました。" & vbCrLf & "番号: " & Str(Err.Number) & vbCrLf & "内容: " & Err.Description, _
                    MsgBoxStyle.Critical, "エラー情報")
            End Select
            Err.Clear()
        End Try
    End Sub

    Private Sub ButtonShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonShow.Click
        ShowHtml()
    End Sub

    Private Sub MenuItemSelectWB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSelectWB.Click
        dlgBrowser.ShowDialog()
    End Sub

    Private Sub MenuItemMakeCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemMakeCal.Click
        MakeCal()
    End Sub
    Private Sub MakeCal()
        ' Any error from here on, including one raised inside MakeHtml, jumps to ExCalMake, which
        ' restores the cursor and re-enables cmd作成 before reporting it.
        On Error GoTo ExCalMake
        If Not IsNumeric(ComboYear.Text) Or Not IsNumeric(cmb月.Text) Then
            MsgBox("年月の指定が不正です", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "作成")
            ComboYear.SelectedIndex = 2
            ' Month returns 1 to 12 while the list index is zero-based, so April gives index 3.
            cmb月.SelectedIndex = Month(Today) - 1
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        cmd作成.Enabled = False
        MakeHtml()
        MessageBox.Show("ゴミカレンダーを作成しました." & vbCrLf & _
                        "「表示(P)」をクリックするとブラウザが起動します.", _
                        "分別ゴミの日カレンダー作成 EX", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Cursor.Current = Cursors.Default
        cmd作成.Enabled = True
        Exit Sub
ExCalMake:
        Cursor.Current = Cursors.Default
        cmd作成.Enabled = True
        MsgBox("エラーが発生しました(カレンダー作成)" & vbCrLf & _
        "エラー番号: " & Str(Err.Number) & vbCrLf & _
        "内容: " & Err.Description, _
        MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
    End Sub

    Private Sub MenuItemBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemBrowser.Click
        ShowHtml()
    End Sub

End Class

Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
''' <summary>
''' Edits the no-collection periods (argNone, intNoneLines, bytNoneSet) on dlgHoliday's pattern.
''' Rows hold the start date, the end date as "yyyy/MM/dd" and the category, in that column
''' order. Only OK writes them back; frmMain keeps them in noneterm.csv.
''' </summary>
Friend Class dlgNone
    Inherits System.Windows.Forms.Form

    ' MakeHtml's word for a period that stops every category.
    Private Const ALL_CATEGORY As String = "[すべて]"

    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub

    Private Sub cmdDateStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateStart.Click
        ' dlgCalendar reads and writes lblDateStart when the flag is 1.
        bytWhoCallCal = 1
        VB6.ShowForm(dlgCalendar, VB6.FormShowConstants.Modal, Me)
    End Sub

    Private Sub cmdDateEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDateEnd.Click
        ' dlgCalendar reads and writes lblDateEnd when the flag is 2.
        bytWhoCallCal = 2
        VB6.ShowForm(dlgCalendar, VB6.FormShowConstants.Modal, Me)
    End Sub

    Private Sub cmd削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd削除.Click
        On Error GoTo local_err

        Dim ans As Short

        With ListView1
            If .SelectedItems.Count = 0 Then Exit Sub

            ' DefaultButton2 makes No the default, so pressing Enter does not delete.
            ans = MsgBox("「" & RowText(.SelectedItems(0)) & "」を削除してよろしいですか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "削除確認")

            If ans = MsgBoxResult.Yes Then
                .Items.Remove(.SelectedItems(0))
                ' Nothing stays selected, so the next 登録 appends.
                .SelectedItems.Clear()
                cmd削除.Enabled = False
                cmd新規.Enabled = False
                ClearBoxes()
            End If
        End With
        Exit Sub
local_err:
        MsgBox("エラーが発生しました(dlgNone.cmd削除)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
        "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Call Err.Clear()
    End Sub

    Private Sub cmd新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd新規.Click
        ' Deselecting makes the next 登録 append a row rather than overwrite the selected one.
        ListView1.SelectedItems.Clear()
        ClearBoxes()
        cmd削除.Enabled = False
        cmd新規.Enabled = False
    End Sub

    ''' <summary>
    ''' A selected row is overwritten after confirmation. Otherwise a new row is appended and
    ''' selected, so a second click offers to overwrite that row rather than add a duplicate.
    ''' </summary>
    Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
        Try
            Dim ans As Short
            Dim strStart, strEnd As String
            Dim itmX As System.Windows.Forms.ListViewItem

            If Not IsDate(lblDateStart.Text) Then
                MsgBox("開始日を正しく指定して下さい.", MsgBoxStyle.Information, "回収のない期間の設定")
                cmdDateStart.Focus()
                Exit Sub
            End If

            If Not IsDate(lblDateEnd.Text) Then
                MsgBox("終了日を正しく指定して下さい.", MsgBoxStyle.Information, "回収のない期間の設定")
                cmdDateEnd.Focus()
                Exit Sub
            End If

            If cmbCategory.Text = "" Then
                MsgBox("分別の種類を正しく指定して下さい.", MsgBoxStyle.Information, "回収のない期間の設定")
                cmbCategory.Focus()
                Exit Sub
            End If

            ' Stored as "yyyy/MM/dd", the form SetNoneTerm writes and OK reads back.
            strStart = VB6.Format(lblDateStart.Text, "yyyy/MM/dd")
            strEnd = VB6.Format(lblDateEnd.Text, "yyyy/MM/dd")

            With ListView1
                If .SelectedItems.Count <> 0 Then
                    itmX = .SelectedItems(0)
                    ans = MsgBox("「" & RowText(itmX) & "」を上書きしますか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "上書き確認")
                    If ans <> MsgBoxResult.Yes Then Exit Sub
                    itmX.Text = strStart
                    itmX.SubItems(1).Text = strEnd
                    itmX.SubItems(2).Text = cmbCategory.Text
                Else
                    itmX = .Items.Add(New System.Windows.Forms.ListViewItem(New String() {strStart, strEnd, cmbCategory.Text}))
                    Call .EnsureVisible(itmX.Index)
                    itmX.Selected = True
                    SetEditBox()
                End If
            End With
        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgNone.cmd登録)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    ''' <summary>
    ''' The default instance is reused, so the list and the category box are rebuilt from argNone
    ''' and strCategory every time the dialog opens.
    ''' </summary>
    Private Sub dlgNone_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Dim ii As Integer

            ListView1.Items.Clear()
            With ListView1
                Call .BeginUpdate()
                ' argNone may be Nothing while intNoneLines is 0; the loop then does not run.
                For ii = 0 To intNoneLines - 1
                    Call .Items.Add(New System.Windows.Forms.ListViewItem(New String() { _
                        VB6.Format(argNone(ii).dtNStartDate, "yyyy/MM/dd"), _
                        VB6.Format(argNone(ii).dtNEndDate, "yyyy/MM/dd"), _
                        argNone(ii).strNCategory}))
                Next
                Call .EndUpdate()
            End With

            With cmbCategory
                .Items.Clear()
                .Items.Add(ALL_CATEGORY)
                For ii = 0 To UBound(strCategory)
                    If strCategory(ii) <> "" Then
                        .Items.Add(strCategory(ii))
                    End If
                Next
            End With

            ' The dialog opens with no selection, empty boxes, and 削除 and 新規 disabled.
            Call ClearBoxes()
            cmd削除.Enabled = False
            cmd新規.Enabled = False

        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgNone.Form.Load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    Private Sub ClearBoxes()
        lblDateStart.Text = ""
        lblDateEnd.Text = ""
        cmbCategory.SelectedIndex = -1
    End Sub

    Private Function RowText(ByVal itmX As System.Windows.Forms.ListViewItem) As String
        Return itmX.SubItems(0).Text & "～" & itmX.SubItems(1).Text & " " & itmX.SubItems(2).Text
    End Function

    ''' <summary>
    ''' The rows are copied into a new array first, so a failure leaves argNone, intNoneLines and
    ''' bytNoneSet as they were.
    ''' </summary>
    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        Try
            Dim ii As Integer
            Dim ival As Integer
            Dim argW() As NoneData

            ival = ListView1.Items.Count
            ' With no rows this gives an empty array.
            ReDim argW(ival - 1)

            With ListView1
                For ii = 0 To ival - 1
                    ' With Option Strict Off, the "yyyy/MM/dd" text is converted to Date using the
                    ' current culture.
                    argW(ii).dtNStartDate = .Items.Item(ii).SubItems(0).Text
                    argW(ii).dtNEndDate = .Items.Item(ii).SubItems(1).Text
                    argW(ii).strNCategory = .Items.Item(ii).SubItems(2).Text
                Next
            End With

            argNone = argW
            intNoneLines = ival
            If ival = 0 Then
                bytNoneSet = 0
            Else
                bytNoneSet = 1
            End If

        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgNone.OK)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
                   "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
        ' The form closes even when copying failed, as dlgHoliday does.
        Me.Close()
    End Sub

    Private Sub SetEditBox()
        On Error GoTo local_err

        With ListView1
            ' With nothing selected, the boxes and buttons are left as they are.
            If .SelectedItems.Count = 0 Then Exit Sub
            lblDateStart.Text = .SelectedItems(0).SubItems(0).Text
            lblDateEnd.Text = .SelectedItems(0).SubItems(1).Text
            ' A category no longer in strCategory finds no item and leaves the box empty.
            cmbCategory.SelectedIndex = cmbCategory.FindStringExact(.SelectedItems(0).SubItems(2).Text)
        End With

        cmd削除.Enabled = True
        cmd新規.Enabled = True
        Exit Sub

local_err:
        MsgBox("エラーが発生しました(dlgNone.SetEditBox)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Call Err.Clear()
    End Sub

    Private Sub ListView1_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        ' Also fires on deselection; SetEditBox then leaves the boxes as they are.
        SetEditBox()
    End Sub
End Class

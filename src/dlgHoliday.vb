' Edits the holiday list held in shared module values. On load it copies each argHoliday entry
' with a non-empty name into ListView1 and sets CheckHLetter from bytHolidayLetter. Only OKButton
' writes the rows, row count and check state back, so closing any other way discards edits.
' Selecting a row copies its date and name into lblDate and txtName. 登録 then overwrites the
' focused, selected row after confirmation or appends a new one, 削除 removes it, and 新規 clears the
' boxes so the next 登録 appends. Rows hold the date as yyyy/MM/dd text, and names may not contain
' commas.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class dlgHoliday
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes without touching argHoliday, intHolidayLines or bytHolidayLetter, so every change
    ''' made in the list is dropped.
    ''' </summary>
    Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
        Me.Close()
    End Sub


    Private Sub cmdDate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDate.Click
        ' The shared value is set before the calendar opens modally, so the calendar can read it
        ' while it is shown.
        bytWhoCallCal = 0
        VB6.ShowForm(dlgCalendar, VB6.FormShowConstants.Modal, Me)
    End Sub

    Private Sub cmd削除_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd削除.Click
        On Error GoTo local_err

        Dim ans As Short

        With ListView1
            If .Items.Count = 0 Then Exit Sub
            ' Delete acts only when the focused row is also selected, the same test 登録 uses for
            ' overwrite. No row may have been focused yet.
            If .FocusedItem Is Nothing OrElse Not .FocusedItem.Selected Then Exit Sub

            ans = MsgBox("「" & .FocusedItem.SubItems(1).Text & "」を削除してよろしいですか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "削除確認")

            If ans = MsgBoxResult.Yes Then
                .Items.RemoveAt(.FocusedItem.Index)
                ' If rows remain, the focused one is deselected, so a following 登録 appends instead
                ' of offering to overwrite.
                If .Items.Count <> 0 Then
                    .FocusedItem.Selected = False
                End If
                cmd削除.Enabled = False
                cmd新規.Enabled = False
                ' The cleared boxes fail the date check in 登録 until a new date is picked.
                ClearBoxes()
            Else
                Exit Sub
            End If

        End With
        Exit Sub
local_err:
        MsgBox("エラーが発生しました(dlgHoliday.cmd削除)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
        "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Call Err.Clear()
    End Sub

    ''' <summary>
    ''' Prepares for a new entry. After the boxes are emptied, deselecting the focused row raises
    ''' ItemSelectionChanged, which finds no selection and exits, so the boxes stay empty.
    ''' </summary>
    Private Sub cmd新規_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd新規.Click
        ClearBoxes()
        cmd削除.Enabled = False
        cmd新規.Enabled = False
        If ListView1.Items.Count = 0 OrElse ListView1.FocusedItem Is Nothing Then Exit Sub
        ListView1.FocusedItem.Selected = False
    End Sub

    Private Sub cmd登録_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd登録.Click
        Try

            Dim ans As Short

            ' The checks run in order: date, then an empty name, then a comma. Each failure moves
            ' focus to the control to fix and returns without changing the list.
            If Not IsDate(lblDate.Text) Then
                MsgBox("日付を正しく指定して下さい.", MsgBoxStyle.Information, "祝祭日設定")
                cmdDate.Focus()
                Exit Sub
            End If

            If txtName.Text = "" Then
                MsgBox("祝祭実名をを正しく指定して下さい.", MsgBoxStyle.Information, "祝祭日設定")
                txtName.Focus()
                Exit Sub
            End If

            ' This catches commas that arrive without a keystroke, such as pasted text, which
            ' txtName_KeyPress cannot block.
            If InStr(1, txtName.Text, ",", CompareMethod.Text) <> 0 Then
                MsgBox("カンマは使用できません.", MsgBoxStyle.Information, "祝祭日設定")
                txtName.Focus()
                Exit Sub
            End If

            If IsDate(lblDate.Text) And txtName.Text <> "" Then
                With ListView1
                    If .Items.Count <> 0 Then
                        ' With no row focused yet, the new holiday is appended.
                        If .FocusedItem IsNot Nothing AndAlso .FocusedItem.Selected Then
                            ans = MsgBox("「" & .FocusedItem.SubItems(1).Text & "」を上書きしますか?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "上書き確認")
                            If ans = MsgBoxResult.Yes Then
                                .FocusedItem.Text = VB6.Format(lblDate.Text, "yyyy/MM/dd")
                                ' A row added by Items.Add(text) has only one subitem, so the name
                                ' is inserted at index 1. The first branch applies when the row
                                ' already has a name column.
                                If .FocusedItem.SubItems.Count > 1 Then
                                    .FocusedItem.SubItems(1).Text = txtName.Text
                                Else
                                    Call .FocusedItem.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, txtName.Text))
                                End If
                            Else
                                Exit Sub
                            End If
                        Else
                            ' Append path. The new row is scrolled into view and selected, which
                            ' fills the boxes through ItemSelectionChanged. SetEditBox then
                            ' enables 削除 and 新規.
                            Call .Items.Add(VB6.Format(lblDate.Text, "yyyy/MM/dd"))
                            If .Items.Item(.Items.Count - 1).SubItems.Count > 1 Then
                                .Items.Item(.Items.Count - 1).SubItems(1).Text = txtName.Text
                            Else
                                Call .Items.Item(.Items.Count - 1).SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, txtName.Text))
                            End If
                            Call .EnsureVisible(.Items.Count - 1)
                            .Items.Item(.Items.Count - 1).Selected = True
                            SetEditBox()
                        End If
                    Else
                        Call .Items.Add(VB6.Format(lblDate.Text, "yyyy/MM/dd"))
                        If .Items.Item(.Items.Count - 1).SubItems.Count > 1 Then
                            .Items.Item(.Items.Count - 1).SubItems(1).Text = txtName.Text
                        Else
                            Call .Items.Item(.Items.Count - 1).SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, txtName.Text))
                        End If
                        Call .EnsureVisible(.Items.Count - 1)
                        .Items.Item(.Items.Count - 1).Selected = True
                        SetEditBox()
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgHoliday.cmd登録)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try

    End Sub

    Private Sub dlgHoliday_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Dim ii As Short

            ' Columns take 40% and 50% of the list width, leaving the rest for the border and
            ' scrollbar. For example, a width of 300 gives 120 and 150.
            Me.ListView1.Columns.Item(0).Width = Me.ListView1.Width * 0.4
            Me.ListView1.Columns.Item(1).Width = Me.ListView1.Width * 0.5
            Me.ListView1.Items.Clear()
            With ListView1
                ' Redraw is suspended while rows are added one by one, and resumed after the loop.
                Call .BeginUpdate()
                ' Only the first intHolidayLines entries are read. Entries with an empty name are
                ' skipped, so the list can hold fewer rows than that count.
                For ii = 0 To intHolidayLines - 1
                    If argHoliday(ii).strHName <> "" Then
                        Call .Items.Add(VB6.Format(argHoliday(ii).dtHDate, "yyyy/MM/dd"))
                        If .Items.Item(.Items.Count - 1).SubItems.Count > 1 Then
                            .Items.Item(.Items.Count - 1).SubItems(1).Text = argHoliday(ii).strHName
                        Else
                            Call .Items.Item(.Items.Count - 1).SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, argHoliday(ii).strHName))
                        End If
                    End If
                Next
                Call .EndUpdate()
            End With

            ' Zero means unchecked and any other value means checked. OKButton writes back only 0
            ' or 1, so a non-zero value comes back as 1.
            Select Case bytHolidayLetter
                Case 0
                    CheckHLetter.CheckState = System.Windows.Forms.CheckState.Unchecked
                Case Else
                    CheckHLetter.CheckState = System.Windows.Forms.CheckState.Checked
            End Select

            Call ClearBoxes()
            cmd削除.Enabled = False
            cmd新規.Enabled = False

        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgHolidy.Form.Load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    ''' <summary>
    ''' Empties both edit boxes. An empty lblDate fails IsDate, so 登録 refuses to save until a date
    ''' is chosen again.
    ''' </summary>
    Private Sub ClearBoxes()

        lblDate.Text = ""
        txtName.Text = ""
    End Sub

    Private Sub ListView1_ItemClick(ByVal Item As System.Windows.Forms.ListViewItem)
        SetEditBox()
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        Try
            Dim ii As Short

            ' With an empty list the array is still sized to one element, while intHolidayLines
            ' becomes 0. The copy loop then runs from 0 to -1 and does nothing.
            If ListView1.Items.Count = 0 Then
                ReDim argHoliday(0)
            Else
                ReDim argHoliday(ListView1.Items.Count - 1)
            End If

            With ListView1
                For ii = 0 To CShort(.Items.Count - 1)
                    ' The yyyy/MM/dd text is assigned straight to the date field. Option Strict
                    ' Off lets this convert at run time.
                    argHoliday(ii).dtHDate = .Items.Item(ii).Text
                    ' Reads the second subitem of every row. Rows built by Load and 登録 always have
                    ' one.
                    argHoliday(ii).strHName = .Items.Item(ii).SubItems(1).Text
                Next
            End With

            intHolidayLines = CShort(ListView1.Items.Count)

            Select Case CheckHLetter.CheckState
                Case System.Windows.Forms.CheckState.Unchecked
                    bytHolidayLetter = 0
                Case Else
                    bytHolidayLetter = 1
            End Select

        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgHoliday.OK)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
                   "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
        ' The form closes even after an error, so the shared values may be only partly rewritten.
        Me.Close()
    End Sub

    Private Sub txtName_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        ' Character code 44 is the comma. It is turned into 0 and the event marked handled, so a
        ' typed comma never reaches txtName.
        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))

        If KeyAscii = 44 Then
            KeyAscii = 0
        End If

        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the first selected row into the boxes and enables 削除 and 新規. With nothing selected it
    ''' returns before enabling, so the buttons keep their state.
    ''' </summary>
    Private Sub SetEditBox()
        On Error GoTo local_err

        With ListView1
            If .SelectedItems.Count = 0 Then Exit Sub
            lblDate.Text = .SelectedItems(0).SubItems(0).Text
            txtName.Text = .SelectedItems(0).SubItems(1).Text
        End With

        cmd削除.Enabled = True
        cmd新規.Enabled = True
        Exit Sub

local_err:
        MsgBox("エラーが発生しました(dlgNone.SetEditBox)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
               "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Call Err.Clear()
    End Sub

    ''' <summary>
    ''' A mouse click both fills the boxes and enables the buttons. A selection change alone only
    ''' fills the boxes.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        SetEditBox()
    End Sub

    ''' <summary>
    ''' Raised for both selecting and deselecting. It exits when nothing is left selected, so
    ''' deselection never clears the boxes.
    ''' </summary>
    Private Sub ListView1_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        With ListView1
            lblDate.Text = .SelectedItems(0).SubItems(0).Text
            txtName.Text = .SelectedItems(0).SubItems(1).Text
        End With

    End Sub

    Private Sub ButtonGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetData.Click
        Try
            Dim ret As Boolean
            ' Opens a web page through f_OpenUrl with this form as owner. Exceptions are shown
            ' with their message instead of ending the dialog.
            ret = f_OpenUrl("http://download.example/index.html#gom", Me)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("ご迷惑をおかけします.エラーが発生しました." & _
                vbCrLf & "発生場所:dlgHoliday.BtnGetData_Click" & _
                vbCrLf & "エラー内容:" & ex.Message, "エラー情報", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
End Class

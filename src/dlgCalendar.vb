' Shows a month calendar that picks a date for one of several other dialogs. bytWhoCallCal tells
' it which label to use: 0 is dlgHoliday.lblDate, 1 is dlgNone.lblDateStart, 2 is
' dlgNone.lblDateEnd, and 3 is dlgEveryOther.lblOmoteDay. Load reads that label to preset the
' selection, and Button1 writes the chosen date back to the same label.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class dlgCalendar
    Inherits System.Windows.Forms.Form
    Private Sub dlgCalendar_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrHnd


        ' The form is sized around the calendar and the button is centred below it: a 227-wide
        ' calendar makes the form 247 wide, and a 75-wide button gets Left 247/2 - 37.5.
        Me.Width = MonthCalendar1.Width + 20
        Me.Height = MonthCalendar1.Height + Button1.Height + 60
        Button1.Top = MonthCalendar1.Height + 20
        Button1.Left = Me.Width / 2 - (Button1.Width / 2)

        ' Today is the default; it stays selected when the caller's label text does not parse as a
        ' date or bytWhoCallCal is outside 0 to 3.
        MonthCalendar1.SelectionStart = Today


        Select Case bytWhoCallCal
            Case 0
                If IsDate(dlgHoliday.lblDate.Text) Then
                    MonthCalendar1.SelectionStart = CDate(dlgHoliday.lblDate.Text)
                End If
            Case 1
                If IsDate(dlgNone.lblDateStart.Text) Then
                    MonthCalendar1.SelectionStart = CDate(dlgNone.lblDateStart.Text)
                End If
            Case 2
                If IsDate(dlgNone.lblDateEnd.Text) Then
                    MonthCalendar1.SelectionStart = CDate(dlgNone.lblDateEnd.Text)
                End If
            Case 3
                If IsDate(dlgEveryOther.lblOmoteDay.Text) Then
                    MonthCalendar1.SelectionStart = CDate(dlgEveryOther.lblOmoteDay.Text)
                End If
        End Select
        Exit Sub
ErrHnd:
        MsgBox("ご迷惑をおかけしています.(dlgCalendar.load)" & vbNewLine & "想定外の事象が発生しました。" & vbNewLine & _
            "番号: " & Str(Err.Number) & vbNewLine & _
            "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        Err.Clear()
        Exit Sub
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Select Case bytWhoCallCal
                Case 0
                    ' The date is written as four-digit year, month and day separated by slashes,
                    ' the same form the Load handler later reads back with IsDate and CDate.
                    dlgHoliday.lblDate.Text = VB6.Format(MonthCalendar1.SelectionStart, "yyyy/mm/dd")
                Case 1
                    dlgNone.lblDateStart.Text = VB6.Format(MonthCalendar1.SelectionStart, "yyyy/mm/dd")
                Case 2
                    dlgNone.lblDateEnd.Text = VB6.Format(MonthCalendar1.SelectionStart, "yyyy/mm/dd")
                Case 3
                    dlgEveryOther.lblOmoteDay.Text = VB6.Format(MonthCalendar1.SelectionStart, "yyyy/mm/dd")
            End Select
            ' For a bytWhoCallCal outside 0 to 3, nothing is written and the calendar simply
            ' closes.
            Me.Close()
        Catch ex As Exception
            MsgBox("ご迷惑をおかけしています.(MonthCalendar1_OK)" & vbNewLine & "想定外の事象が発生しました。" & vbNewLine & _
                "番号: " & Str(Err.Number) & vbNewLine & _
                "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

End Class

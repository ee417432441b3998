' Edits the shared date string mdlVirgo.strEveryOther through the label lblOmoteDay. Loading
' copies the string into the label, or shows the placeholder (未指定) when it is empty, and OK copies
' the label back. Cancel closes without saving.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class dlgEveryOther
	Inherits System.Windows.Forms.Form

	Private strTempBase As String

	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		Me.Close()

	End Sub

	Private Sub cmdCal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCal.Click
		' The shared value 3 is set before the calendar opens, because the modal show runs the
		' calendar before this handler goes on.
		mdlVirgo.bytWhoCallCal = 3
		Call VB6.ShowForm(dlgCalendar, VB6.FormShowConstants.Modal, Me)

	End Sub

	Private Sub dlgEveryOther_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If mdlVirgo.strEveryOther = "" Then
			Me.lblOmoteDay.Text = "(未指定)"
		Else
			Me.lblOmoteDay.Text = mdlVirgo.strEveryOther
		End If

		' Keeps the value the dialog opened with.
		strTempBase = mdlVirgo.strEveryOther

	End Sub

	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		' The label text is saved as shown, trimmed; the placeholder (未指定) leaves no date.
		If Me.lblOmoteDay.Text = "(未指定)" Then mdlVirgo.strEveryOther = "" Else mdlVirgo.strEveryOther = Trim(Me.lblOmoteDay.Text)

		Me.Close()

	End Sub

End Class

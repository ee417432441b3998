' Edits the shared setting mdlVirgo.bytDateOption through three radio buttons: loading checks the
' button at that index, OK writes the checked index back, and Cancel closes with the setting
' unchanged.
Option Strict Off
Option Explicit On
Friend Class dlgDateOption
	Inherits System.Windows.Forms.Form

	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		Me.Close()

	End Sub

	Private Sub dlgDateOption_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' A value outside 0 to 2 matches no case, so no button starts checked.
		Select Case mdlVirgo.bytDateOption
			Case 0
				Me.Option日付変更(0).Checked = True
			Case 1
				Me.Option日付変更(1).Checked = True
			Case 2
				Me.Option日付変更(2).Checked = True
		End Select

	End Sub

	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		' With button 0 or none checked, the setting becomes 0.
		If Me.Option日付変更(1).Checked = True Then
			mdlVirgo.bytDateOption = 1
		ElseIf Me.Option日付変更(2).Checked = True Then
			mdlVirgo.bytDateOption = 2
		Else
			mdlVirgo.bytDateOption = 0
		End If

		Me.Close()

	End Sub

End Class

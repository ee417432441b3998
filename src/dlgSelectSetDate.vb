' Dialog showing the shared flag bytSelectSetDate as a checkbox; the box is set from the flag on
' load and written back as 1 or 0 only on OK.
Option Strict Off
Option Explicit On
Friend Class dlgSelectSetDate
	Inherits System.Windows.Forms.Form
	
	Private Sub CancelButton_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelButton_Renamed.Click
		' Closes without touching the flag, so any checkbox change is discarded.
		Me.Close()
	End Sub
	
	Private Sub dlgSelectSetDate_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Any value other than 1 shows as unchecked.
		If bytSelectSetDate = 1 Then
			CheckSaveYM.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			CheckSaveYM.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
	End Sub
	
	Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
		If CheckSaveYM.CheckState = System.Windows.Forms.CheckState.Checked Then
			bytSelectSetDate = 1
		Else
			bytSelectSetDate = 0
		End If
		
		Me.Close()
		
	End Sub
End Class

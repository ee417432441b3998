Option Strict Off
Option Explicit On
Friend Class dlgVersion
    Inherits System.Windows.Forms.Form

    Private Sub dlgVersion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' The version is the assembly's, so it follows the build without a text to keep in step.
            lblVersion.Text = "バージョン " & My.Application.Info.Version.ToString()
        Catch ex As Exception
            MsgBox("エラーが発生しました(dlgVersion.Form.Load)" & vbCrLf & "エラー番号: " & Str(Err.Number) & vbCrLf & _
                   "内容: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "エラー情報")
        End Try
    End Sub

    Private Sub OKButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class

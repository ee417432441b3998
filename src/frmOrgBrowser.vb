''' <summary>
''' Hosts WebBrowser1 and exposes its reload, page setup, print preview and print dialogs. Each of
''' these four buttons wraps its single WebBrowser call in Try and shows any exception's message in
''' a box captioned for that action. The window size round-trips through My.Settings: Load applies
''' the saved WB_Width and WB_Height, and FormClosing writes and saves them only when the window is
''' in Normal state, so a maximized or minimized size is never stored and the last normal size is
''' kept.
''' </summary>
Public Class frmOrgBrowser

    Private Sub ButtonQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonQuit.Click
        Me.Close()
    End Sub
    Private Sub ButtonReLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReLoad.Click
        Try
            WebBrowser1.Refresh()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "再読み込み", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub ButtonSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetting.Click
        Try
            WebBrowser1.ShowPageSetupDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ページ設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPreview.Click
        Try
            WebBrowser1.ShowPrintPreviewDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "プレビュー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrint.Click
        Try
            WebBrowser1.ShowPrintDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub frmOrgBrowser_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.WindowState = FormWindowState.Normal Then
            My.Settings.WB_Width = Me.Width
            My.Settings.WB_Height = Me.Height
            My.Settings.Save()
        End If
    End Sub

    Private Sub frmOrgBrowser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = My.Settings.WB_Width
        Me.Height = My.Settings.WB_Height
    End Sub
End Class

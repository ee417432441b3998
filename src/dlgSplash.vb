Option Strict Off
Option Explicit On
''' <summary>
''' Shown modeless by frmMain_Load, which disables the main window while it reads the settings.
''' Its success path leaves the splash open, so the splash closes itself when Timer1 fires, and
''' enables frmMain when it closes. The error paths close it early through dlgSplash.Close().
''' </summary>
Friend Class dlgSplash
    Inherits System.Windows.Forms.Form

    Private Sub dlgSplash_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Started here, so the interval counts from the moment frmMain_Load shows the splash.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub

    Private Sub dlgSplash_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The error paths close the splash early, so the main window is enabled whoever closes it.
        frmMain.Enabled = True
        ' Mono's Windows Forms keeps the native window of a main form that was disabled while it
        ' loaded disabled after Enabled turns True again, so its XplatUI layer is told directly.
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        If xplat IsNot Nothing Then
            xplat.GetMethod("EnableWindow", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic).Invoke(Nothing, New Object() {frmMain.Handle, True})
        End If
    End Sub
End Class

Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Public WithEvents mnuDesign As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line20 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSet As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVersion As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuWebsite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuReadme As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line02 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuReg As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelpmnu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
End Class

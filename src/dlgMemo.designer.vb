<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgMemo
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtMemo As System.Windows.Forms.TextBox
    Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    Public WithEvents OKButton As System.Windows.Forms.Button
    Public WithEvents mnuNewMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line01 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuOpnMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAsMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMemo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタは使わないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgMemo))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.txtMemo = New System.Windows.Forms.TextBox
		Me.CancelButton_Renamed = New System.Windows.Forms.Button
		Me.OKButton = New System.Windows.Forms.Button
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.mnuMemo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuNewMemo = New System.Windows.Forms.ToolStripMenuItem
		Me.line01 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuOpnMemo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSaveMemo = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSaveAsMemo = New System.Windows.Forms.ToolStripMenuItem
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.MainMenu1.SuspendLayout()
		Me.SuspendLayout()
		'
		'txtMemo
		'
		Me.txtMemo.AcceptsReturn = True
		Me.txtMemo.BackColor = System.Drawing.SystemColors.Window
		Me.txtMemo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtMemo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtMemo.Location = New System.Drawing.Point(8, 28)
		Me.txtMemo.MaxLength = 1000
		Me.txtMemo.Multiline = True
		Me.txtMemo.Name = "txtMemo"
		Me.txtMemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtMemo.Size = New System.Drawing.Size(449, 201)
		Me.txtMemo.TabIndex = 0
		Me.txtMemo.Text = "メモ:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		'
		'CancelButton_Renamed
		'
		Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelButton_Renamed.Location = New System.Drawing.Point(360, 240)
		Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
		Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelButton_Renamed.Size = New System.Drawing.Size(97, 25)
		Me.CancelButton_Renamed.TabIndex = 2
		Me.CancelButton_Renamed.Text = "ｷｬﾝｾﾙ"
		Me.CancelButton_Renamed.UseVisualStyleBackColor = True
		'
		'OKButton
		'
		Me.OKButton.BackColor = System.Drawing.SystemColors.Control
		Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OKButton.Location = New System.Drawing.Point(216, 240)
		Me.OKButton.Name = "OKButton"
		Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OKButton.Size = New System.Drawing.Size(137, 25)
		Me.OKButton.TabIndex = 1
		Me.OKButton.Text = "保存して終了(&S)"
		Me.OKButton.UseVisualStyleBackColor = True
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMemo})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(468, 24)
		Me.MainMenu1.TabIndex = 4
		'
		'mnuMemo
		'
		Me.mnuMemo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewMemo, Me.line01, Me.mnuOpnMemo, Me.mnuSaveMemo, Me.mnuSaveAsMemo})
		Me.mnuMemo.Name = "mnuMemo"
		Me.mnuMemo.Size = New System.Drawing.Size(85, 20)
		Me.mnuMemo.Text = "メモファイル(&M)"
		'
		'mnuNewMemo
		'
		Me.mnuNewMemo.Name = "mnuNewMemo"
		Me.mnuNewMemo.Size = New System.Drawing.Size(200, 22)
		Me.mnuNewMemo.Text = "新規メモ作成(&N)"
		'
		'line01
		'
		Me.line01.Name = "line01"
		Me.line01.Size = New System.Drawing.Size(197, 6)
		'
		'mnuOpnMemo
		'
		Me.mnuOpnMemo.Name = "mnuOpnMemo"
		Me.mnuOpnMemo.Size = New System.Drawing.Size(200, 22)
		Me.mnuOpnMemo.Text = "メモを開く(&O)"
		'
		'mnuSaveMemo
		'
		Me.mnuSaveMemo.Name = "mnuSaveMemo"
		Me.mnuSaveMemo.Size = New System.Drawing.Size(200, 22)
		Me.mnuSaveMemo.Text = "メモの上書き保存(&S)"
		'
		'mnuSaveAsMemo
		'
		Me.mnuSaveAsMemo.Name = "mnuSaveAsMemo"
		Me.mnuSaveAsMemo.Size = New System.Drawing.Size(200, 22)
		Me.mnuSaveAsMemo.Text = "名前を付けてメモを保存(&A)"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'dlgMemo
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.CancelButton_Renamed
		Me.ClientSize = New System.Drawing.Size(468, 274)
		Me.Controls.Add(Me.txtMemo)
		Me.Controls.Add(Me.CancelButton_Renamed)
		Me.Controls.Add(Me.OKButton)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(184, 270)
		Me.MainMenuStrip = Me.MainMenu1
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgMemo"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "メモ欄の編集"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
#End Region 
End Class

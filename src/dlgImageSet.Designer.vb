Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgImageSet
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
	Public WithEvents cmdNameChange As System.Windows.Forms.Button
	Public WithEvents txtImageName As System.Windows.Forms.TextBox
	Public WithEvents Picture2 As System.Windows.Forms.Panel
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmd追加 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。 
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgImageSet))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.List1 = New System.Windows.Forms.ListBox
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Picture2 = New System.Windows.Forms.Panel
		Me.cmdNameChange = New System.Windows.Forms.Button
		Me.txtImageName = New System.Windows.Forms.TextBox
		Me.cmdDelete = New System.Windows.Forms.Button
		Me.cmd追加 = New System.Windows.Forms.Button
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.CancelButton_Renamed = New System.Windows.Forms.Button
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.Frame1.SuspendLayout()
		Me.Picture2.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'List1
		'
		Me.List1.BackColor = System.Drawing.SystemColors.Window
		Me.List1.Cursor = System.Windows.Forms.Cursors.Default
		Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.List1.ItemHeight = 12
		Me.List1.Location = New System.Drawing.Point(8, 16)
		Me.List1.Name = "List1"
		Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.List1.Size = New System.Drawing.Size(217, 136)
		Me.List1.TabIndex = 0
		Me.ToolTip1.SetToolTip(Me.List1, "[F1]でヘルプ")
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Picture2)
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(8, 170)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(216, 54)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "ファイル名"
		'
		'Picture2
		'
		Me.Picture2.BackColor = System.Drawing.SystemColors.Control
		Me.Picture2.Controls.Add(Me.cmdNameChange)
		Me.Picture2.Controls.Add(Me.txtImageName)
		Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture2.Location = New System.Drawing.Point(6, 16)
		Me.Picture2.Name = "Picture2"
		Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture2.Size = New System.Drawing.Size(203, 28)
		Me.Picture2.TabIndex = 8
		'
		'cmdNameChange
		'
		Me.cmdNameChange.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNameChange.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNameChange.Enabled = False
		Me.cmdNameChange.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.cmdNameChange.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNameChange.Location = New System.Drawing.Point(126, 3)
		Me.cmdNameChange.Name = "cmdNameChange"
		Me.cmdNameChange.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNameChange.Size = New System.Drawing.Size(65, 20)
		Me.cmdNameChange.TabIndex = 3
		Me.cmdNameChange.Text = "変更"
		Me.cmdNameChange.UseVisualStyleBackColor = True
		'
		'txtImageName
		'
		Me.txtImageName.AcceptsReturn = True
		Me.txtImageName.BackColor = System.Drawing.SystemColors.Window
		Me.txtImageName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtImageName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtImageName.Location = New System.Drawing.Point(4, 3)
		Me.txtImageName.MaxLength = 30
		Me.txtImageName.Name = "txtImageName"
		Me.txtImageName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtImageName.Size = New System.Drawing.Size(120, 19)
		Me.txtImageName.TabIndex = 1
		'
		'cmdDelete
		'
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.Enabled = False
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Location = New System.Drawing.Point(239, 136)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(97, 25)
		Me.cmdDelete.TabIndex = 2
		Me.cmdDelete.Text = "画像の削除"
		Me.cmdDelete.UseVisualStyleBackColor = True
		'
		'cmd追加
		'
		Me.cmd追加.BackColor = System.Drawing.SystemColors.Control
		Me.cmd追加.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd追加.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd追加.Location = New System.Drawing.Point(239, 104)
		Me.cmd追加.Name = "cmd追加"
		Me.cmd追加.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd追加.Size = New System.Drawing.Size(97, 25)
		Me.cmd追加.TabIndex = 1
		Me.cmd追加.Text = "画像の追加"
		Me.cmd追加.UseVisualStyleBackColor = True
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Control
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(239, 16)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(97, 81)
		Me.Picture1.TabIndex = 7
		Me.Picture1.TabStop = False
		'
		'CancelButton_Renamed
		'
		Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CancelButton_Renamed.Location = New System.Drawing.Point(239, 189)
		Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
		Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CancelButton_Renamed.Size = New System.Drawing.Size(97, 25)
		Me.CancelButton_Renamed.TabIndex = 4
		Me.CancelButton_Renamed.Text = "閉じる(&Q)"
		Me.CancelButton_Renamed.UseVisualStyleBackColor = True
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'dlgImageSet
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(352, 239)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmd追加)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.CancelButton_Renamed)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(184, 250)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgImageSet"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "アイコンの設定"
		Me.Frame1.ResumeLayout(False)
		Me.Picture2.ResumeLayout(False)
		Me.Picture2.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region 
End Class

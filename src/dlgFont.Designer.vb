<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dlgFont
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents rtxtSample As System.Windows.Forms.RichTextBox
	Public WithEvents List1 As System.Windows.Forms.ListBox
	Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
	Public WithEvents OKButton As System.Windows.Forms.Button
	Public WithEvents lblFontName As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgFont))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.rtxtSample = New System.Windows.Forms.RichTextBox
Me.List1 = New System.Windows.Forms.ListBox
Me.CancelButton_Renamed = New System.Windows.Forms.Button
Me.OKButton = New System.Windows.Forms.Button
Me.lblFontName = New System.Windows.Forms.Label
Me.SuspendLayout()
'
'rtxtSample
'
Me.rtxtSample.BackColor = System.Drawing.SystemColors.Control
Me.rtxtSample.Location = New System.Drawing.Point(200, 32)
Me.rtxtSample.Name = "rtxtSample"
Me.rtxtSample.ReadOnly = True
Me.rtxtSample.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
Me.rtxtSample.Size = New System.Drawing.Size(199, 33)
Me.rtxtSample.TabIndex = 3
Me.rtxtSample.TabStop = False
Me.rtxtSample.Text = ""
'
'List1
'
Me.List1.BackColor = System.Drawing.SystemColors.Window
Me.List1.Cursor = System.Windows.Forms.Cursors.Default
Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
Me.List1.ItemHeight = 12
Me.List1.Location = New System.Drawing.Point(8, 8)
Me.List1.Name = "List1"
Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.List1.Size = New System.Drawing.Size(180, 112)
Me.List1.Sorted = True
Me.List1.TabIndex = 2
'
'CancelButton_Renamed
'
Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
Me.CancelButton_Renamed.Location = New System.Drawing.Point(304, 96)
Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.CancelButton_Renamed.Size = New System.Drawing.Size(97, 25)
Me.CancelButton_Renamed.TabIndex = 1
Me.CancelButton_Renamed.Text = "ｷｬﾝｾﾙ"
Me.CancelButton_Renamed.UseVisualStyleBackColor = True
'
'OKButton
'
Me.OKButton.BackColor = System.Drawing.SystemColors.Control
Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
Me.OKButton.Location = New System.Drawing.Point(200, 96)
Me.OKButton.Name = "OKButton"
Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.OKButton.Size = New System.Drawing.Size(97, 25)
Me.OKButton.TabIndex = 0
Me.OKButton.Text = "O　K"
Me.OKButton.UseVisualStyleBackColor = True
'
'lblFontName
'
Me.lblFontName.BackColor = System.Drawing.SystemColors.Window
Me.lblFontName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
Me.lblFontName.Cursor = System.Windows.Forms.Cursors.Default
Me.lblFontName.ForeColor = System.Drawing.SystemColors.WindowText
Me.lblFontName.Location = New System.Drawing.Point(200, 8)
Me.lblFontName.Name = "lblFontName"
Me.lblFontName.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblFontName.Size = New System.Drawing.Size(199, 18)
Me.lblFontName.TabIndex = 4
'
'dlgFont
'
Me.AcceptButton = Me.OKButton
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.CancelButton = Me.CancelButton_Renamed
Me.ClientSize = New System.Drawing.Size(415, 138)
Me.Controls.Add(rtxtSample)
Me.Controls.Add(List1)
Me.Controls.Add(CancelButton_Renamed)
Me.Controls.Add(OKButton)
Me.Controls.Add(lblFontName)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(184, 250)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "dlgFont"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
Me.Text = "フォントの選択"
Me.ResumeLayout(False)

    End Sub
#End Region 
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBrowser
#Region "Windows フォーム デザイナによって生成されたコード "

	Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して修正できます。  
	'コード エディタを使って修正しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBrowser))
		Me.cmdBR = New System.Windows.Forms.Button
		Me.lblBRPath = New System.Windows.Forms.Label
		Me.RadioButton2 = New System.Windows.Forms.RadioButton
		Me.RadioButton1 = New System.Windows.Forms.RadioButton
		Me.Cancel_Button = New System.Windows.Forms.Button
		Me.OK_Button = New System.Windows.Forms.Button
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.SuspendLayout()
		'
		'cmdBR
		'
		Me.cmdBR.Location = New System.Drawing.Point(14, 78)
		Me.cmdBR.Name = "cmdBR"
		Me.cmdBR.Size = New System.Drawing.Size(135, 23)
		Me.cmdBR.TabIndex = 17
		Me.cmdBR.Text = "選択・変更 ..."
		Me.cmdBR.UseVisualStyleBackColor = True
		'
		'lblBRPath
		'
		Me.lblBRPath.Location = New System.Drawing.Point(14, 113)
		Me.lblBRPath.Name = "lblBRPath"
		Me.lblBRPath.Size = New System.Drawing.Size(329, 35)
		Me.lblBRPath.TabIndex = 18
		'
		'RadioButton2
		'
		Me.RadioButton2.AutoSize = True
		Me.RadioButton2.Location = New System.Drawing.Point(14, 46)
		Me.RadioButton2.Name = "RadioButton2"
		Me.RadioButton2.Size = New System.Drawing.Size(100, 16)
		Me.RadioButton2.TabIndex = 16
		Me.RadioButton2.TabStop = True
		Me.RadioButton2.Text = "その他のブラウザ"
		Me.RadioButton2.UseVisualStyleBackColor = True
		'
		'RadioButton1
		'
		Me.RadioButton1.BackColor = System.Drawing.SystemColors.Control
		Me.RadioButton1.Cursor = System.Windows.Forms.Cursors.Default
		Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RadioButton1.Location = New System.Drawing.Point(14, 13)
		Me.RadioButton1.Name = "RadioButton1"
		Me.RadioButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RadioButton1.Size = New System.Drawing.Size(153, 25)
		Me.RadioButton1.TabIndex = 15
		Me.RadioButton1.TabStop = True
		Me.RadioButton1.Text = "印刷用ブラウザ (推奨)"
		Me.RadioButton1.UseVisualStyleBackColor = True
		'
		'Cancel_Button
		'
		Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel_Button.Location = New System.Drawing.Point(262, 46)
		Me.Cancel_Button.Name = "Cancel_Button"
		Me.Cancel_Button.Size = New System.Drawing.Size(81, 26)
		Me.Cancel_Button.TabIndex = 14
		Me.Cancel_Button.Text = "キャンセル"
		'
		'OK_Button
		'
		Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.OK_Button.Location = New System.Drawing.Point(262, 13)
		Me.OK_Button.Name = "OK_Button"
		Me.OK_Button.Size = New System.Drawing.Size(81, 25)
		Me.OK_Button.TabIndex = 13
		Me.OK_Button.Text = "O K"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'dlgBrowser
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(355, 172)
		Me.Controls.Add(Me.cmdBR)
		Me.Controls.Add(Me.lblBRPath)
		Me.Controls.Add(Me.RadioButton2)
		Me.Controls.Add(Me.RadioButton1)
		Me.Controls.Add(Me.Cancel_Button)
		Me.Controls.Add(Me.OK_Button)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "dlgBrowser"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "ブラウザの選択"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents cmdBR As System.Windows.Forms.Button
	Friend WithEvents lblBRPath As System.Windows.Forms.Label
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents Cancel_Button As System.Windows.Forms.Button
	Friend WithEvents OK_Button As System.Windows.Forms.Button
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
#End Region
End Class

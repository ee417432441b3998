Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class dlgDateOption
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
    Public WithEvents _Option日付変更_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option日付変更_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option日付変更_0 As System.Windows.Forms.RadioButton
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    Public WithEvents OKButton As System.Windows.Forms.Button
    Public WithEvents Option日付変更 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '変更するには、Windows フォーム デザイナを使用してください。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgDateOption))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._Option日付変更_2 = New System.Windows.Forms.RadioButton
        Me._Option日付変更_1 = New System.Windows.Forms.RadioButton
        Me._Option日付変更_0 = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.Option日付変更 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Frame1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.Option日付変更, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '_Option日付変更_2
        '
        Me._Option日付変更_2.AutoSize = True
        Me._Option日付変更_2.BackColor = System.Drawing.SystemColors.Control
        Me._Option日付変更_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option日付変更_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option日付変更.SetIndex(Me._Option日付変更_2, CType(2, Short))
        Me._Option日付変更_2.Location = New System.Drawing.Point(8, 46)
        Me._Option日付変更_2.Name = "_Option日付変更_2"
        Me._Option日付変更_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option日付変更_2.Size = New System.Drawing.Size(140, 16)
        Me._Option日付変更_2.TabIndex = 2
        Me._Option日付変更_2.TabStop = True
        Me._Option日付変更_2.Text = "その日は指定を中止する"
        Me.ToolTip1.SetToolTip(Me._Option日付変更_2, "[F1]でヘルプ")
        Me._Option日付変更_2.UseVisualStyleBackColor = False
        '
        '_Option日付変更_1
        '
        Me._Option日付変更_1.AutoSize = True
        Me._Option日付変更_1.BackColor = System.Drawing.SystemColors.Control
        Me._Option日付変更_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option日付変更_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option日付変更.SetIndex(Me._Option日付変更_1, CType(1, Short))
        Me._Option日付変更_1.Location = New System.Drawing.Point(8, 27)
        Me._Option日付変更_1.Name = "_Option日付変更_1"
        Me._Option日付変更_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option日付変更_1.Size = New System.Drawing.Size(98, 16)
        Me._Option日付変更_1.TabIndex = 1
        Me._Option日付変更_1.TabStop = True
        Me._Option日付変更_1.Text = "翌日に繰り越す"
        Me.ToolTip1.SetToolTip(Me._Option日付変更_1, "[F1]でヘルプ")
        Me._Option日付変更_1.UseVisualStyleBackColor = False
        '
        '_Option日付変更_0
        '
        Me._Option日付変更_0.AutoSize = True
        Me._Option日付変更_0.BackColor = System.Drawing.SystemColors.Control
        Me._Option日付変更_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Option日付変更_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Option日付変更.SetIndex(Me._Option日付変更_0, CType(0, Short))
        Me._Option日付変更_0.Location = New System.Drawing.Point(8, 8)
        Me._Option日付変更_0.Name = "_Option日付変更_0"
        Me._Option日付変更_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Option日付変更_0.Size = New System.Drawing.Size(73, 16)
        Me._Option日付変更_0.TabIndex = 0
        Me._Option日付変更_0.TabStop = True
        Me._Option日付変更_0.Text = "何もしない"
        Me.ToolTip1.SetToolTip(Me._Option日付変更_0, "[F1]でヘルプ")
        Me._Option日付変更_0.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Picture1)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(217, 121)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "特定日の設定"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me._Option日付変更_2)
        Me.Picture1.Controls.Add(Me._Option日付変更_1)
        Me.Picture1.Controls.Add(Me._Option日付変更_0)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 40)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(193, 73)
        Me.Picture1.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(182, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "特定日が日曜日の場合・・・"
        '
        'CancelButton_Renamed
        '
        Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelButton_Renamed.Location = New System.Drawing.Point(232, 48)
        Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
        Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelButton_Renamed.Size = New System.Drawing.Size(97, 25)
        Me.CancelButton_Renamed.TabIndex = 4
        Me.CancelButton_Renamed.Text = "ｷｬﾝｾﾙ"
        Me.CancelButton_Renamed.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(232, 16)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(97, 25)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "O K"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'dlgDateOption
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelButton_Renamed
        Me.ClientSize = New System.Drawing.Size(343, 140)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.Controls.Add(Me.OKButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgDateOption"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "特定日オプション"
        Me.Frame1.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.Option日付変更, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class dlgNone
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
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
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents _ListView1_ColumnHeader_1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _ListView1_ColumnHeader_2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _ListView1_ColumnHeader_3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmd新規 As System.Windows.Forms.Button
    Friend WithEvents cmd登録 As System.Windows.Forms.Button
    Friend WithEvents cmd削除 As System.Windows.Forms.Button
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDateStart As System.Windows.Forms.Label
    Friend WithEvents cmdDateStart As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDateEnd As System.Windows.Forms.Label
    Friend WithEvents cmdDateEnd As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCategory As System.Windows.Forms.ComboBox
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ListView1 = New System.Windows.Forms.ListView
        Me._ListView1_ColumnHeader_1 = New System.Windows.Forms.ColumnHeader
        Me._ListView1_ColumnHeader_2 = New System.Windows.Forms.ColumnHeader
        Me._ListView1_ColumnHeader_3 = New System.Windows.Forms.ColumnHeader
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmd新規 = New System.Windows.Forms.Button
        Me.cmd登録 = New System.Windows.Forms.Button
        Me.cmd削除 = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDateStart = New System.Windows.Forms.Label
        Me.cmdDateStart = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDateEnd = New System.Windows.Forms.Label
        Me.cmdDateEnd = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbCategory = New System.Windows.Forms.ComboBox
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._ListView1_ColumnHeader_1, Me._ListView1_ColumnHeader_2, Me._ListView1_ColumnHeader_3})
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(8, 8)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(297, 169)
        Me.ListView1.TabIndex = 0
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        '_ListView1_ColumnHeader_1
        '
        Me._ListView1_ColumnHeader_1.Text = "開始日"
        Me._ListView1_ColumnHeader_1.Width = 80
        '
        '_ListView1_ColumnHeader_2
        '
        Me._ListView1_ColumnHeader_2.Text = "終了日"
        Me._ListView1_ColumnHeader_2.Width = 80
        '
        '_ListView1_ColumnHeader_3
        '
        Me._ListView1_ColumnHeader_3.Text = "分別の種類"
        Me._ListView1_ColumnHeader_3.Width = 113
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmd新規)
        Me.Frame1.Controls.Add(Me.cmd登録)
        Me.Frame1.Controls.Add(Me.cmd削除)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(312, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(121, 121)
        Me.Frame1.TabIndex = 1
        Me.Frame1.TabStop = False
        '
        'cmd新規
        '
        Me.cmd新規.BackColor = System.Drawing.SystemColors.Control
        Me.cmd新規.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd新規.Location = New System.Drawing.Point(12, 18)
        Me.cmd新規.Name = "cmd新規"
        Me.cmd新規.Size = New System.Drawing.Size(97, 25)
        Me.cmd新規.TabIndex = 0
        Me.cmd新規.Text = "新 規 (&N)"
        Me.cmd新規.UseVisualStyleBackColor = True
        '
        'cmd登録
        '
        Me.cmd登録.BackColor = System.Drawing.SystemColors.Control
        Me.cmd登録.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd登録.Location = New System.Drawing.Point(12, 51)
        Me.cmd登録.Name = "cmd登録"
        Me.cmd登録.Size = New System.Drawing.Size(97, 25)
        Me.cmd登録.TabIndex = 1
        Me.cmd登録.Text = "登 録 (&R)"
        Me.cmd登録.UseVisualStyleBackColor = True
        '
        'cmd削除
        '
        Me.cmd削除.BackColor = System.Drawing.SystemColors.Control
        Me.cmd削除.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmd削除.Location = New System.Drawing.Point(12, 84)
        Me.cmd削除.Name = "cmd削除"
        Me.cmd削除.Size = New System.Drawing.Size(97, 25)
        Me.cmd削除.TabIndex = 2
        Me.cmd削除.Text = "削 除 (&D)"
        Me.cmd削除.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.lblDateStart)
        Me.Frame2.Controls.Add(Me.cmdDateStart)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.lblDateEnd)
        Me.Frame2.Controls.Add(Me.cmdDateEnd)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.cmbCategory)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 184)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(425, 81)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "開始日"
        '
        'lblDateStart
        '
        Me.lblDateStart.BackColor = System.Drawing.SystemColors.Window
        Me.lblDateStart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDateStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDateStart.Location = New System.Drawing.Point(76, 20)
        Me.lblDateStart.Name = "lblDateStart"
        Me.lblDateStart.Size = New System.Drawing.Size(97, 18)
        Me.lblDateStart.TabIndex = 7
        '
        'cmdDateStart
        '
        Me.cmdDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateStart.Location = New System.Drawing.Point(175, 19)
        Me.cmdDateStart.Name = "cmdDateStart"
        Me.cmdDateStart.Size = New System.Drawing.Size(33, 21)
        Me.cmdDateStart.TabIndex = 0
        Me.cmdDateStart.Text = "..."
        Me.cmdDateStart.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(220, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "終了日"
        '
        'lblDateEnd
        '
        Me.lblDateEnd.BackColor = System.Drawing.SystemColors.Window
        Me.lblDateEnd.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDateEnd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDateEnd.Location = New System.Drawing.Point(272, 20)
        Me.lblDateEnd.Name = "lblDateEnd"
        Me.lblDateEnd.Size = New System.Drawing.Size(97, 18)
        Me.lblDateEnd.TabIndex = 9
        '
        'cmdDateEnd
        '
        Me.cmdDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDateEnd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDateEnd.Location = New System.Drawing.Point(371, 19)
        Me.cmdDateEnd.Name = "cmdDateEnd"
        Me.cmdDateEnd.Size = New System.Drawing.Size(33, 21)
        Me.cmdDateEnd.TabIndex = 1
        Me.cmdDateEnd.Text = "..."
        Me.cmdDateEnd.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "分別の種類"
        '
        'cmbCategory
        '
        Me.cmbCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategory.Location = New System.Drawing.Point(76, 48)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(165, 20)
        Me.cmbCategory.TabIndex = 2
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(232, 276)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(97, 25)
        Me.OKButton.TabIndex = 3
        Me.OKButton.Text = "O K"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelButton_Renamed
        '
        Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelButton_Renamed.Location = New System.Drawing.Point(336, 276)
        Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
        Me.CancelButton_Renamed.Size = New System.Drawing.Size(97, 25)
        Me.CancelButton_Renamed.TabIndex = 4
        Me.CancelButton_Renamed.Text = "ｷｬﾝｾﾙ"
        Me.CancelButton_Renamed.UseVisualStyleBackColor = True
        '
        'dlgNone
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelButton_Renamed
        Me.ClientSize = New System.Drawing.Size(441, 313)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNone"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "回収のない期間の設定"
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class

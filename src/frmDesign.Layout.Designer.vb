Partial Class frmDesign
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesign))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdMFont_2 = New System.Windows.Forms.Button
        Me.cmbMStyle_2 = New System.Windows.Forms.ComboBox
        Me.cmbMSize_2 = New System.Windows.Forms.ComboBox
        Me.picMFontColor_2 = New System.Windows.Forms.PictureBox
        Me.lblMFontName_2 = New System.Windows.Forms.Label
        Me._Label9_6 = New System.Windows.Forms.Label
        Me._Label4_0 = New System.Windows.Forms.Label
        Me._Label2_6 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.txtMemoHeight = New System.Windows.Forms.TextBox
        Me.CheckMemoHeight = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmbMBorder = New System.Windows.Forms.ComboBox
        Me.picMCellColor = New System.Windows.Forms.PictureBox
        Me.cmbMCellStyle = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me.CheckOutput = New System.Windows.Forms.CheckBox
        Me.CheckLocalName = New System.Windows.Forms.CheckBox
        Me.Command1_6 = New System.Windows.Forms.Button
        Me.cmbStyle_6 = New System.Windows.Forms.ComboBox
        Me.picFontColor_2 = New System.Windows.Forms.PictureBox
        Me.cmbSize_6 = New System.Windows.Forms.ComboBox
        Me.txtLocalName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblFontName_6 = New System.Windows.Forms.Label
        Me._Label9_7 = New System.Windows.Forms.Label
        Me._Label2_7 = New System.Windows.Forms.Label
        Me._Label4_3 = New System.Windows.Forms.Label
        Me._Label5_2 = New System.Windows.Forms.Label
        Me.cmbAlign_1 = New System.Windows.Forms.ComboBox
        Me.picFontColor_1 = New System.Windows.Forms.PictureBox
        Me.cmbSize_1 = New System.Windows.Forms.ComboBox
        Me.cmbStyle_1 = New System.Windows.Forms.ComboBox
        Me.Command1_1 = New System.Windows.Forms.Button
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._Label4_2 = New System.Windows.Forms.Label
        Me._Label5_1 = New System.Windows.Forms.Label
        Me._Label2_4 = New System.Windows.Forms.Label
        Me._Label9_1 = New System.Windows.Forms.Label
        Me.lblFontName_1 = New System.Windows.Forms.Label
        Me.txtTitle = New System.Windows.Forms.TextBox
        Me.cmbSize_0 = New System.Windows.Forms.ComboBox
        Me.picFontColor_0 = New System.Windows.Forms.PictureBox
        Me.cmbAlign_0 = New System.Windows.Forms.ComboBox
        Me.cmbStyle_0 = New System.Windows.Forms.ComboBox
        Me.Command1_0 = New System.Windows.Forms.Button
        Me._Label5_0 = New System.Windows.Forms.Label
        Me._Label4_1 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._Label2_3 = New System.Windows.Forms.Label
        Me._Label9_0 = New System.Windows.Forms.Label
        Me.lblFontName_0 = New System.Windows.Forms.Label
        Me.picCellColor = New System.Windows.Forms.PictureBox
        Me.cmbBorder = New System.Windows.Forms.ComboBox
        Me.cmbCellStyle = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMinimumWidth = New System.Windows.Forms.TextBox
        Me.CheckCellWidth = New System.Windows.Forms.CheckBox
        Me.txtTDHeight = New System.Windows.Forms.TextBox
        Me.txtTableWidth = New System.Windows.Forms.TextBox
        Me.CheckTDHeight = New System.Windows.Forms.CheckBox
        Me.CheckTableWidth = New System.Windows.Forms.CheckBox
        Me._Label10_2 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me._Label10_1 = New System.Windows.Forms.Label
        Me._Label10_0 = New System.Windows.Forms.Label
        Me.cmbSize_4 = New System.Windows.Forms.ComboBox
        Me.cmbStyle_4 = New System.Windows.Forms.ComboBox
        Me.Command1_4 = New System.Windows.Forms.Button
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me._Label9_4 = New System.Windows.Forms.Label
        Me.lblFontName_4 = New System.Windows.Forms.Label
        Me.cmbSize_3 = New System.Windows.Forms.ComboBox
        Me.cmbStyle_3 = New System.Windows.Forms.ComboBox
        Me.Command1_3 = New System.Windows.Forms.Button
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label9_3 = New System.Windows.Forms.Label
        Me.lblFontName_3 = New System.Windows.Forms.Label
        Me.Command1_5 = New System.Windows.Forms.Button
        Me.cmbStyle_5 = New System.Windows.Forms.ComboBox
        Me.cmbSize_5 = New System.Windows.Forms.ComboBox
        Me.lblFontName_5 = New System.Windows.Forms.Label
        Me._Label9_5 = New System.Windows.Forms.Label
        Me._Label2_5 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.cmbSize_2 = New System.Windows.Forms.ComboBox
        Me.cmbStyle_2 = New System.Windows.Forms.ComboBox
        Me.Command1_2 = New System.Windows.Forms.Button
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label9_2 = New System.Windows.Forms.Label
        Me.lblFontName_2 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdDefault = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        CType(Me.picMFontColor_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMCellColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFontColor_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFontColor_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFontColor_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCellColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdMFont_2
        '
        Me.cmdMFont_2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMFont_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMFont_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMFont_2.Location = New System.Drawing.Point(240, 21)
        Me.cmdMFont_2.Name = "cmdMFont_2"
        Me.cmdMFont_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMFont_2.Size = New System.Drawing.Size(25, 18)
        Me.cmdMFont_2.TabIndex = 40
        Me.cmdMFont_2.Text = "..."
        Me.cmdMFont_2.UseVisualStyleBackColor = True
        '
        'cmbMStyle_2
        '
        Me.cmbMStyle_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMStyle_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMStyle_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMStyle_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMStyle_2.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbMStyle_2.Location = New System.Drawing.Point(200, 45)
        Me.cmbMStyle_2.Name = "cmbMStyle_2"
        Me.cmbMStyle_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMStyle_2.Size = New System.Drawing.Size(65, 20)
        Me.cmbMStyle_2.TabIndex = 42
        '
        'cmbMSize_2
        '
        Me.cmbMSize_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMSize_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMSize_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMSize_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMSize_2.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbMSize_2.Location = New System.Drawing.Point(64, 45)
        Me.cmbMSize_2.Name = "cmbMSize_2"
        Me.cmbMSize_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMSize_2.Size = New System.Drawing.Size(65, 20)
        Me.cmbMSize_2.TabIndex = 41
        '
        'picMFontColor_2
        '
        Me.picMFontColor_2.BackColor = System.Drawing.SystemColors.Control
        Me.picMFontColor_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMFontColor_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picMFontColor_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picMFontColor_2.Location = New System.Drawing.Point(64, 69)
        Me.picMFontColor_2.Name = "picMFontColor_2"
        Me.picMFontColor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picMFontColor_2.Size = New System.Drawing.Size(39, 17)
        Me.picMFontColor_2.TabIndex = 43
        Me.picMFontColor_2.TabStop = False
        '
        'lblMFontName_2
        '
        Me.lblMFontName_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblMFontName_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMFontName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMFontName_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblMFontName_2.Location = New System.Drawing.Point(95, 21)
        Me.lblMFontName_2.Name = "lblMFontName_2"
        Me.lblMFontName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMFontName_2.Size = New System.Drawing.Size(144, 18)
        Me.lblMFontName_2.TabIndex = 116
        '
        '_Label9_6
        '
        Me._Label9_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_6.Location = New System.Drawing.Point(8, 24)
        Me._Label9_6.Name = "_Label9_6"
        Me._Label9_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_6.Size = New System.Drawing.Size(65, 17)
        Me._Label9_6.TabIndex = 115
        Me._Label9_6.Text = "フォント名:"
        '
        '_Label4_0
        '
        Me._Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_0.Location = New System.Drawing.Point(8, 69)
        Me._Label4_0.Name = "_Label4_0"
        Me._Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_0.Size = New System.Drawing.Size(47, 17)
        Me._Label4_0.TabIndex = 114
        Me._Label4_0.Text = "文字色:"
        '
        '_Label2_6
        '
        Me._Label2_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_6.Location = New System.Drawing.Point(144, 48)
        Me._Label2_6.Name = "_Label2_6"
        Me._Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_6.Size = New System.Drawing.Size(55, 17)
        Me._Label2_6.TabIndex = 113
        Me._Label2_6.Text = "スタイル:"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(8, 48)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(47, 17)
        Me._Label1_4.TabIndex = 112
        Me._Label1_4.Text = "サイズ:"
        '
        'txtMemoHeight
        '
        Me.txtMemoHeight.AcceptsReturn = True
        Me.txtMemoHeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtMemoHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMemoHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMemoHeight.Location = New System.Drawing.Point(116, 18)
        Me.txtMemoHeight.MaxLength = 3
        Me.txtMemoHeight.Name = "txtMemoHeight"
        Me.txtMemoHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMemoHeight.Size = New System.Drawing.Size(57, 19)
        Me.txtMemoHeight.TabIndex = 48
        Me.txtMemoHeight.Text = "40"
        Me.txtMemoHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckMemoHeight
        '
        Me.CheckMemoHeight.BackColor = System.Drawing.SystemColors.Control
        Me.CheckMemoHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckMemoHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckMemoHeight.Location = New System.Drawing.Point(29, 21)
        Me.CheckMemoHeight.Name = "CheckMemoHeight"
        Me.CheckMemoHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckMemoHeight.Size = New System.Drawing.Size(81, 20)
        Me.CheckMemoHeight.TabIndex = 47
        Me.CheckMemoHeight.Text = "指定する"
        Me.CheckMemoHeight.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(181, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(49, 25)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "mm"
        '
        'cmbMBorder
        '
        Me.cmbMBorder.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMBorder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMBorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMBorder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMBorder.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmbMBorder.Location = New System.Drawing.Point(74, 45)
        Me.cmbMBorder.Name = "cmbMBorder"
        Me.cmbMBorder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMBorder.Size = New System.Drawing.Size(65, 20)
        Me.cmbMBorder.TabIndex = 45
        '
        'picMCellColor
        '
        Me.picMCellColor.BackColor = System.Drawing.SystemColors.Control
        Me.picMCellColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picMCellColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.picMCellColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picMCellColor.Location = New System.Drawing.Point(74, 69)
        Me.picMCellColor.Name = "picMCellColor"
        Me.picMCellColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picMCellColor.Size = New System.Drawing.Size(39, 17)
        Me.picMCellColor.TabIndex = 46
        Me.picMCellColor.TabStop = False
        '
        'cmbMCellStyle
        '
        Me.cmbMCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMCellStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbMCellStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbMCellStyle.Items.AddRange(New Object() {"実線", "二重線", "稜線", "溝線", "凸線", "凹線", "点線", "破線", "なし"})
        Me.cmbMCellStyle.Location = New System.Drawing.Point(74, 21)
        Me.cmbMCellStyle.Name = "cmbMCellStyle"
        Me.cmbMCellStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbMCellStyle.Size = New System.Drawing.Size(65, 20)
        Me.cmbMCellStyle.TabIndex = 44
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(19, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(41, 17)
        Me.Label12.TabIndex = 109
        Me.Label12.Text = "太さ:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(19, 69)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(33, 17)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "色:"
        '
        '_Label3_2
        '
        Me._Label3_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_2.Location = New System.Drawing.Point(19, 24)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(41, 17)
        Me._Label3_2.TabIndex = 107
        Me._Label3_2.Text = "種類:"
        '
        'CheckOutput
        '
        Me.CheckOutput.BackColor = System.Drawing.SystemColors.Control
        Me.CheckOutput.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckOutput.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckOutput.Location = New System.Drawing.Point(30, 132)
        Me.CheckOutput.Name = "CheckOutput"
        Me.CheckOutput.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckOutput.Size = New System.Drawing.Size(105, 25)
        Me.CheckOutput.TabIndex = 39
        Me.CheckOutput.Text = "メモ欄を出力"
        Me.CheckOutput.UseVisualStyleBackColor = False
        '
        'CheckLocalName
        '
        Me.CheckLocalName.BackColor = System.Drawing.SystemColors.Control
        Me.CheckLocalName.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckLocalName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckLocalName.Location = New System.Drawing.Point(15, 21)
        Me.CheckLocalName.Name = "CheckLocalName"
        Me.CheckLocalName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckLocalName.Size = New System.Drawing.Size(289, 17)
        Me.CheckLocalName.TabIndex = 12
        Me.CheckLocalName.Text = "地区名を出力する"
        Me.CheckLocalName.UseVisualStyleBackColor = False
        '
        'Command1_6
        '
        Me.Command1_6.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_6.Location = New System.Drawing.Point(234, 80)
        Me.Command1_6.Name = "Command1_6"
        Me.Command1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_6.Size = New System.Drawing.Size(25, 18)
        Me.Command1_6.TabIndex = 14
        Me.Command1_6.Text = "..."
        Me.Command1_6.UseVisualStyleBackColor = True
        '
        'cmbStyle_6
        '
        Me.cmbStyle_6.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_6.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_6.Location = New System.Drawing.Point(199, 109)
        Me.cmbStyle_6.Name = "cmbStyle_6"
        Me.cmbStyle_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_6.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_6.TabIndex = 16
        '
        'picFontColor_2
        '
        Me.picFontColor_2.BackColor = System.Drawing.SystemColors.Control
        Me.picFontColor_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFontColor_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFontColor_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFontColor_2.Location = New System.Drawing.Point(330, 109)
        Me.picFontColor_2.Name = "picFontColor_2"
        Me.picFontColor_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picFontColor_2.Size = New System.Drawing.Size(39, 17)
        Me.picFontColor_2.TabIndex = 17
        Me.picFontColor_2.TabStop = False
        '
        'cmbSize_6
        '
        Me.cmbSize_6.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_6.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_6.Location = New System.Drawing.Point(65, 109)
        Me.cmbSize_6.Name = "cmbSize_6"
        Me.cmbSize_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_6.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_6.TabIndex = 15
        '
        'txtLocalName
        '
        Me.txtLocalName.AcceptsReturn = True
        Me.txtLocalName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLocalName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLocalName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLocalName.Location = New System.Drawing.Point(87, 52)
        Me.txtLocalName.MaxLength = 50
        Me.txtLocalName.Name = "txtLocalName"
        Me.txtLocalName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLocalName.Size = New System.Drawing.Size(278, 19)
        Me.txtLocalName.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(15, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(65, 17)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "地区名:"
        '
        'lblFontName_6
        '
        Me.lblFontName_6.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_6.Location = New System.Drawing.Point(87, 80)
        Me.lblFontName_6.Name = "lblFontName_6"
        Me.lblFontName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_6.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_6.TabIndex = 127
        '
        '_Label9_7
        '
        Me._Label9_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_7.Location = New System.Drawing.Point(15, 81)
        Me._Label9_7.Name = "_Label9_7"
        Me._Label9_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_7.Size = New System.Drawing.Size(65, 17)
        Me._Label9_7.TabIndex = 126
        Me._Label9_7.Text = "フォント名:"
        '
        '_Label2_7
        '
        Me._Label2_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_7.Location = New System.Drawing.Point(141, 112)
        Me._Label2_7.Name = "_Label2_7"
        Me._Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_7.Size = New System.Drawing.Size(55, 17)
        Me._Label2_7.TabIndex = 125
        Me._Label2_7.Text = "スタイル:"
        '
        '_Label4_3
        '
        Me._Label4_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_3.Location = New System.Drawing.Point(277, 112)
        Me._Label4_3.Name = "_Label4_3"
        Me._Label4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_3.Size = New System.Drawing.Size(51, 17)
        Me._Label4_3.TabIndex = 124
        Me._Label4_3.Text = "文字色:"
        '
        '_Label5_2
        '
        Me._Label5_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_2.Location = New System.Drawing.Point(15, 112)
        Me._Label5_2.Name = "_Label5_2"
        Me._Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_2.Size = New System.Drawing.Size(43, 17)
        Me._Label5_2.TabIndex = 123
        Me._Label5_2.Text = "サイズ:"
        '
        'cmbAlign_1
        '
        Me.cmbAlign_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAlign_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAlign_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlign_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAlign_1.Items.AddRange(New Object() {"左", "中央", "右"})
        Me.cmbAlign_1.Location = New System.Drawing.Point(61, 82)
        Me.cmbAlign_1.Name = "cmbAlign_1"
        Me.cmbAlign_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAlign_1.Size = New System.Drawing.Size(65, 20)
        Me.cmbAlign_1.TabIndex = 10
        '
        'picFontColor_1
        '
        Me.picFontColor_1.BackColor = System.Drawing.SystemColors.Control
        Me.picFontColor_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFontColor_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFontColor_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFontColor_1.Location = New System.Drawing.Point(190, 82)
        Me.picFontColor_1.Name = "picFontColor_1"
        Me.picFontColor_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picFontColor_1.Size = New System.Drawing.Size(39, 17)
        Me.picFontColor_1.TabIndex = 11
        Me.picFontColor_1.TabStop = False
        '
        'cmbSize_1
        '
        Me.cmbSize_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_1.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_1.Location = New System.Drawing.Point(61, 50)
        Me.cmbSize_1.Name = "cmbSize_1"
        Me.cmbSize_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_1.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_1.TabIndex = 8
        '
        'cmbStyle_1
        '
        Me.cmbStyle_1.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_1.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_1.Location = New System.Drawing.Point(190, 50)
        Me.cmbStyle_1.Name = "cmbStyle_1"
        Me.cmbStyle_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_1.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_1.TabIndex = 9
        '
        'Command1_1
        '
        Me.Command1_1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_1.Location = New System.Drawing.Point(230, 18)
        Me.Command1_1.Name = "Command1_1"
        Me.Command1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_1.Size = New System.Drawing.Size(25, 20)
        Me.Command1_1.TabIndex = 7
        Me.Command1_1.Text = "..."
        Me.Command1_1.UseVisualStyleBackColor = True
        '
        '_Label3_1
        '
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_1.Location = New System.Drawing.Point(11, 85)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(43, 17)
        Me._Label3_1.TabIndex = 68
        Me._Label3_1.Text = "行揃え:"
        '
        '_Label4_2
        '
        Me._Label4_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_2.Location = New System.Drawing.Point(137, 85)
        Me._Label4_2.Name = "_Label4_2"
        Me._Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_2.Size = New System.Drawing.Size(43, 17)
        Me._Label4_2.TabIndex = 67
        Me._Label4_2.Text = "文字色:"
        '
        '_Label5_1
        '
        Me._Label5_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_1.Location = New System.Drawing.Point(11, 53)
        Me._Label5_1.Name = "_Label5_1"
        Me._Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_1.Size = New System.Drawing.Size(43, 17)
        Me._Label5_1.TabIndex = 66
        Me._Label5_1.Text = "サイズ:"
        '
        '_Label2_4
        '
        Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_4.Location = New System.Drawing.Point(137, 53)
        Me._Label2_4.Name = "_Label2_4"
        Me._Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_4.Size = New System.Drawing.Size(47, 17)
        Me._Label2_4.TabIndex = 65
        Me._Label2_4.Text = "スタイル:"
        '
        '_Label9_1
        '
        Me._Label9_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_1.Location = New System.Drawing.Point(11, 21)
        Me._Label9_1.Name = "_Label9_1"
        Me._Label9_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_1.Size = New System.Drawing.Size(65, 17)
        Me._Label9_1.TabIndex = 64
        Me._Label9_1.Text = "フォント名:"
        '
        'lblFontName_1
        '
        Me.lblFontName_1.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_1.Location = New System.Drawing.Point(83, 18)
        Me.lblFontName_1.Name = "lblFontName_1"
        Me.lblFontName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_1.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_1.TabIndex = 63
        '
        'txtTitle
        '
        Me.txtTitle.AcceptsReturn = True
        Me.txtTitle.BackColor = System.Drawing.SystemColors.Window
        Me.txtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTitle.Location = New System.Drawing.Point(7, 18)
        Me.txtTitle.MaxLength = 30
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTitle.Size = New System.Drawing.Size(246, 19)
        Me.txtTitle.TabIndex = 1
        '
        'cmbSize_0
        '
        Me.cmbSize_0.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_0.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_0.Location = New System.Drawing.Point(58, 79)
        Me.cmbSize_0.Name = "cmbSize_0"
        Me.cmbSize_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_0.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_0.TabIndex = 3
        '
        'picFontColor_0
        '
        Me.picFontColor_0.BackColor = System.Drawing.SystemColors.Control
        Me.picFontColor_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFontColor_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFontColor_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFontColor_0.Location = New System.Drawing.Point(187, 111)
        Me.picFontColor_0.Name = "picFontColor_0"
        Me.picFontColor_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picFontColor_0.Size = New System.Drawing.Size(39, 17)
        Me.picFontColor_0.TabIndex = 6
        Me.picFontColor_0.TabStop = False
        '
        'cmbAlign_0
        '
        Me.cmbAlign_0.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAlign_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbAlign_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlign_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbAlign_0.Items.AddRange(New Object() {"左", "中央", "右"})
        Me.cmbAlign_0.Location = New System.Drawing.Point(58, 111)
        Me.cmbAlign_0.Name = "cmbAlign_0"
        Me.cmbAlign_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbAlign_0.Size = New System.Drawing.Size(65, 20)
        Me.cmbAlign_0.TabIndex = 5
        '
        'cmbStyle_0
        '
        Me.cmbStyle_0.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_0.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_0.Location = New System.Drawing.Point(187, 79)
        Me.cmbStyle_0.Name = "cmbStyle_0"
        Me.cmbStyle_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_0.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_0.TabIndex = 4
        '
        'Command1_0
        '
        Me.Command1_0.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_0.Location = New System.Drawing.Point(227, 47)
        Me.Command1_0.Name = "Command1_0"
        Me.Command1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_0.Size = New System.Drawing.Size(25, 20)
        Me.Command1_0.TabIndex = 2
        Me.Command1_0.Text = "..."
        Me.Command1_0.UseVisualStyleBackColor = True
        '
        '_Label5_0
        '
        Me._Label5_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label5_0.Location = New System.Drawing.Point(8, 82)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(43, 17)
        Me._Label5_0.TabIndex = 60
        Me._Label5_0.Text = "サイズ:"
        '
        '_Label4_1
        '
        Me._Label4_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label4_1.Location = New System.Drawing.Point(134, 114)
        Me._Label4_1.Name = "_Label4_1"
        Me._Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label4_1.Size = New System.Drawing.Size(43, 17)
        Me._Label4_1.TabIndex = 59
        Me._Label4_1.Text = "文字色:"
        '
        '_Label3_0
        '
        Me._Label3_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label3_0.Location = New System.Drawing.Point(8, 114)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(43, 17)
        Me._Label3_0.TabIndex = 58
        Me._Label3_0.Text = "行揃え:"
        '
        '_Label2_3
        '
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_3.Location = New System.Drawing.Point(134, 82)
        Me._Label2_3.Name = "_Label2_3"
        Me._Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_3.Size = New System.Drawing.Size(47, 17)
        Me._Label2_3.TabIndex = 57
        Me._Label2_3.Text = "スタイル:"
        '
        '_Label9_0
        '
        Me._Label9_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_0.Location = New System.Drawing.Point(8, 50)
        Me._Label9_0.Name = "_Label9_0"
        Me._Label9_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_0.Size = New System.Drawing.Size(65, 17)
        Me._Label9_0.TabIndex = 56
        Me._Label9_0.Text = "フォント名:"
        '
        'lblFontName_0
        '
        Me.lblFontName_0.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_0.Location = New System.Drawing.Point(80, 47)
        Me.lblFontName_0.Name = "lblFontName_0"
        Me.lblFontName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_0.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_0.TabIndex = 55
        '
        'picCellColor
        '
        Me.picCellColor.BackColor = System.Drawing.SystemColors.Control
        Me.picCellColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCellColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCellColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picCellColor.Location = New System.Drawing.Point(70, 90)
        Me.picCellColor.Name = "picCellColor"
        Me.picCellColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picCellColor.Size = New System.Drawing.Size(39, 17)
        Me.picCellColor.TabIndex = 38
        Me.picCellColor.TabStop = False
        '
        'cmbBorder
        '
        Me.cmbBorder.BackColor = System.Drawing.SystemColors.Window
        Me.cmbBorder.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbBorder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBorder.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbBorder.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.cmbBorder.Location = New System.Drawing.Point(70, 58)
        Me.cmbBorder.Name = "cmbBorder"
        Me.cmbBorder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbBorder.Size = New System.Drawing.Size(65, 20)
        Me.cmbBorder.TabIndex = 37
        '
        'cmbCellStyle
        '
        Me.cmbCellStyle.BackColor = System.Drawing.SystemColors.Window
        Me.cmbCellStyle.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbCellStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbCellStyle.Items.AddRange(New Object() {"実線", "二重線", "稜線", "溝線", "点線", "破線", "なし"})
        Me.cmbCellStyle.Location = New System.Drawing.Point(70, 26)
        Me.cmbCellStyle.Name = "cmbCellStyle"
        Me.cmbCellStyle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbCellStyle.Size = New System.Drawing.Size(65, 20)
        Me.cmbCellStyle.TabIndex = 36
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(20, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(47, 17)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "色:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(20, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(47, 17)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "太さ:"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(20, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(47, 17)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "種類:"
        '
        'txtMinimumWidth
        '
        Me.txtMinimumWidth.AcceptsReturn = True
        Me.txtMinimumWidth.BackColor = System.Drawing.SystemColors.Window
        Me.txtMinimumWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinimumWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMinimumWidth.Location = New System.Drawing.Point(273, 88)
        Me.txtMinimumWidth.MaxLength = 0
        Me.txtMinimumWidth.Name = "txtMinimumWidth"
        Me.txtMinimumWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMinimumWidth.Size = New System.Drawing.Size(41, 19)
        Me.txtMinimumWidth.TabIndex = 35
        Me.txtMinimumWidth.Text = "30"
        Me.txtMinimumWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckCellWidth
        '
        Me.CheckCellWidth.BackColor = System.Drawing.SystemColors.Control
        Me.CheckCellWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckCellWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckCellWidth.Location = New System.Drawing.Point(9, 88)
        Me.CheckCellWidth.Name = "CheckCellWidth"
        Me.CheckCellWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckCellWidth.Size = New System.Drawing.Size(200, 17)
        Me.CheckCellWidth.TabIndex = 34
        Me.CheckCellWidth.Text = "各セルの横幅を一定にする"
        Me.CheckCellWidth.UseVisualStyleBackColor = False
        '
        'txtTDHeight
        '
        Me.txtTDHeight.AcceptsReturn = True
        Me.txtTDHeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtTDHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTDHeight.Enabled = False
        Me.txtTDHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTDHeight.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTDHeight.Location = New System.Drawing.Point(217, 58)
        Me.txtTDHeight.MaxLength = 4
        Me.txtTDHeight.Name = "txtTDHeight"
        Me.txtTDHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTDHeight.Size = New System.Drawing.Size(57, 19)
        Me.txtTDHeight.TabIndex = 33
        Me.txtTDHeight.Text = "35"
        Me.txtTDHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTableWidth
        '
        Me.txtTableWidth.AcceptsReturn = True
        Me.txtTableWidth.BackColor = System.Drawing.SystemColors.Window
        Me.txtTableWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTableWidth.Enabled = False
        Me.txtTableWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTableWidth.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTableWidth.Location = New System.Drawing.Point(217, 30)
        Me.txtTableWidth.MaxLength = 4
        Me.txtTableWidth.Name = "txtTableWidth"
        Me.txtTableWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTableWidth.Size = New System.Drawing.Size(57, 19)
        Me.txtTableWidth.TabIndex = 31
        Me.txtTableWidth.Text = "180"
        Me.txtTableWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckTDHeight
        '
        Me.CheckTDHeight.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTDHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTDHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTDHeight.Location = New System.Drawing.Point(9, 58)
        Me.CheckTDHeight.Name = "CheckTDHeight"
        Me.CheckTDHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTDHeight.Size = New System.Drawing.Size(200, 17)
        Me.CheckTDHeight.TabIndex = 32
        Me.CheckTDHeight.Text = "セルの最小の高さを指定する"
        Me.CheckTDHeight.UseVisualStyleBackColor = False
        '
        'CheckTableWidth
        '
        Me.CheckTableWidth.BackColor = System.Drawing.SystemColors.Control
        Me.CheckTableWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckTableWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckTableWidth.Location = New System.Drawing.Point(9, 30)
        Me.CheckTableWidth.Name = "CheckTableWidth"
        Me.CheckTableWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckTableWidth.Size = New System.Drawing.Size(201, 17)
        Me.CheckTableWidth.TabIndex = 30
        Me.CheckTableWidth.Text = "カレンダーの横幅を指定する"
        Me.CheckTableWidth.UseVisualStyleBackColor = False
        '
        '_Label10_2
        '
        Me._Label10_2.AutoSize = True
        Me._Label10_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label10_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_2.Location = New System.Drawing.Point(321, 90)
        Me._Label10_2.Name = "_Label10_2"
        Me._Label10_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_2.Size = New System.Drawing.Size(23, 12)
        Me._Label10_2.TabIndex = 131
        Me._Label10_2.Text = "mm"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(217, 90)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 130
        Me.Label16.Text = "最小幅:"
        '
        '_Label10_1
        '
        Me._Label10_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label10_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_1.Location = New System.Drawing.Point(281, 58)
        Me._Label10_1.Name = "_Label10_1"
        Me._Label10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_1.Size = New System.Drawing.Size(40, 17)
        Me._Label10_1.TabIndex = 103
        Me._Label10_1.Text = "mm"
        '
        '_Label10_0
        '
        Me._Label10_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label10_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label10_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label10_0.Location = New System.Drawing.Point(281, 30)
        Me._Label10_0.Name = "_Label10_0"
        Me._Label10_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label10_0.Size = New System.Drawing.Size(40, 17)
        Me._Label10_0.TabIndex = 102
        Me._Label10_0.Text = "mm"
        '
        'cmbSize_4
        '
        Me.cmbSize_4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_4.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_4.Location = New System.Drawing.Point(62, 39)
        Me.cmbSize_4.Name = "cmbSize_4"
        Me.cmbSize_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_4.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_4.TabIndex = 28
        '
        'cmbStyle_4
        '
        Me.cmbStyle_4.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_4.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_4.Location = New System.Drawing.Point(190, 39)
        Me.cmbStyle_4.Name = "cmbStyle_4"
        Me.cmbStyle_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_4.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_4.TabIndex = 29
        '
        'Command1_4
        '
        Me.Command1_4.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_4.Location = New System.Drawing.Point(230, 15)
        Me.Command1_4.Name = "Command1_4"
        Me.Command1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_4.Size = New System.Drawing.Size(25, 18)
        Me.Command1_4.TabIndex = 27
        Me.Command1_4.Text = "..."
        Me.Command1_4.UseVisualStyleBackColor = True
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(6, 42)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(47, 17)
        Me._Label1_0.TabIndex = 93
        Me._Label1_0.Text = "サイズ:"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_0.Location = New System.Drawing.Point(134, 42)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(47, 17)
        Me._Label2_0.TabIndex = 92
        Me._Label2_0.Text = "スタイル:"
        '
        '_Label9_4
        '
        Me._Label9_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_4.Location = New System.Drawing.Point(6, 18)
        Me._Label9_4.Name = "_Label9_4"
        Me._Label9_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_4.Size = New System.Drawing.Size(65, 17)
        Me._Label9_4.TabIndex = 91
        Me._Label9_4.Text = "フォント名:"
        '
        'lblFontName_4
        '
        Me.lblFontName_4.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_4.Location = New System.Drawing.Point(85, 15)
        Me.lblFontName_4.Name = "lblFontName_4"
        Me.lblFontName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_4.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_4.TabIndex = 90
        '
        'cmbSize_3
        '
        Me.cmbSize_3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_3.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_3.Location = New System.Drawing.Point(63, 41)
        Me.cmbSize_3.Name = "cmbSize_3"
        Me.cmbSize_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_3.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_3.TabIndex = 25
        '
        'cmbStyle_3
        '
        Me.cmbStyle_3.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_3.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_3.Location = New System.Drawing.Point(191, 41)
        Me.cmbStyle_3.Name = "cmbStyle_3"
        Me.cmbStyle_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_3.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_3.TabIndex = 26
        '
        'Command1_3
        '
        Me.Command1_3.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_3.Location = New System.Drawing.Point(231, 17)
        Me.Command1_3.Name = "Command1_3"
        Me.Command1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_3.Size = New System.Drawing.Size(25, 18)
        Me.Command1_3.TabIndex = 24
        Me.Command1_3.Text = "..."
        Me.Command1_3.UseVisualStyleBackColor = True
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_2.Location = New System.Drawing.Point(135, 44)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(55, 17)
        Me._Label2_2.TabIndex = 87
        Me._Label2_2.Text = "スタイル:"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(7, 44)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(47, 17)
        Me._Label1_2.TabIndex = 86
        Me._Label1_2.Text = "サイズ:"
        '
        '_Label9_3
        '
        Me._Label9_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_3.Location = New System.Drawing.Point(7, 20)
        Me._Label9_3.Name = "_Label9_3"
        Me._Label9_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_3.Size = New System.Drawing.Size(65, 17)
        Me._Label9_3.TabIndex = 85
        Me._Label9_3.Text = "フォント名:"
        '
        'lblFontName_3
        '
        Me.lblFontName_3.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_3.Location = New System.Drawing.Point(86, 17)
        Me.lblFontName_3.Name = "lblFontName_3"
        Me.lblFontName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_3.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_3.TabIndex = 84
        '
        'Command1_5
        '
        Me.Command1_5.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_5.Location = New System.Drawing.Point(226, 16)
        Me.Command1_5.Name = "Command1_5"
        Me.Command1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_5.Size = New System.Drawing.Size(25, 18)
        Me.Command1_5.TabIndex = 21
        Me.Command1_5.Text = "..."
        Me.Command1_5.UseVisualStyleBackColor = True
        '
        'cmbStyle_5
        '
        Me.cmbStyle_5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_5.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_5.Location = New System.Drawing.Point(186, 40)
        Me.cmbStyle_5.Name = "cmbStyle_5"
        Me.cmbStyle_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_5.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_5.TabIndex = 23
        '
        'cmbSize_5
        '
        Me.cmbSize_5.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_5.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_5.Location = New System.Drawing.Point(60, 40)
        Me.cmbSize_5.Name = "cmbSize_5"
        Me.cmbSize_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_5.Size = New System.Drawing.Size(64, 20)
        Me.cmbSize_5.TabIndex = 22
        '
        'lblFontName_5
        '
        Me.lblFontName_5.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_5.Location = New System.Drawing.Point(81, 16)
        Me.lblFontName_5.Name = "lblFontName_5"
        Me.lblFontName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_5.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_5.TabIndex = 81
        '
        '_Label9_5
        '
        Me._Label9_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_5.Location = New System.Drawing.Point(6, 20)
        Me._Label9_5.Name = "_Label9_5"
        Me._Label9_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_5.Size = New System.Drawing.Size(65, 17)
        Me._Label9_5.TabIndex = 80
        Me._Label9_5.Text = "フォント名:"
        '
        '_Label2_5
        '
        Me._Label2_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_5.Location = New System.Drawing.Point(133, 43)
        Me._Label2_5.Name = "_Label2_5"
        Me._Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_5.Size = New System.Drawing.Size(47, 17)
        Me._Label2_5.TabIndex = 79
        Me._Label2_5.Text = "スタイル:"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(6, 43)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(47, 17)
        Me._Label1_3.TabIndex = 78
        Me._Label1_3.Text = "サイズ:"
        '
        'cmbSize_2
        '
        Me.cmbSize_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbSize_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbSize_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSize_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbSize_2.Items.AddRange(New Object() {"最小", "特小", "小", "中", "大", "特大", "最大"})
        Me.cmbSize_2.Location = New System.Drawing.Point(60, 44)
        Me.cmbSize_2.Name = "cmbSize_2"
        Me.cmbSize_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSize_2.Size = New System.Drawing.Size(65, 20)
        Me.cmbSize_2.TabIndex = 19
        '
        'cmbStyle_2
        '
        Me.cmbStyle_2.BackColor = System.Drawing.SystemColors.Window
        Me.cmbStyle_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmbStyle_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStyle_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cmbStyle_2.Items.AddRange(New Object() {"通常", "太字", "斜体", "両方"})
        Me.cmbStyle_2.Location = New System.Drawing.Point(188, 44)
        Me.cmbStyle_2.Name = "cmbStyle_2"
        Me.cmbStyle_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbStyle_2.Size = New System.Drawing.Size(65, 20)
        Me.cmbStyle_2.TabIndex = 20
        '
        'Command1_2
        '
        Me.Command1_2.BackColor = System.Drawing.SystemColors.Control
        Me.Command1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1_2.Location = New System.Drawing.Point(228, 20)
        Me.Command1_2.Name = "Command1_2"
        Me.Command1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1_2.Size = New System.Drawing.Size(25, 18)
        Me.Command1_2.TabIndex = 18
        Me.Command1_2.Text = "..."
        Me.Command1_2.UseVisualStyleBackColor = True
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(4, 47)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(47, 17)
        Me._Label1_1.TabIndex = 75
        Me._Label1_1.Text = "サイズ:"
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label2_1.Location = New System.Drawing.Point(132, 47)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(55, 17)
        Me._Label2_1.TabIndex = 74
        Me._Label2_1.Text = "スタイル:"
        '
        '_Label9_2
        '
        Me._Label9_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label9_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label9_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label9_2.Location = New System.Drawing.Point(4, 23)
        Me._Label9_2.Name = "_Label9_2"
        Me._Label9_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label9_2.Size = New System.Drawing.Size(65, 17)
        Me._Label9_2.TabIndex = 73
        Me._Label9_2.Text = "フォント名:"
        '
        'lblFontName_2
        '
        Me.lblFontName_2.BackColor = System.Drawing.SystemColors.Window
        Me.lblFontName_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFontName_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblFontName_2.Location = New System.Drawing.Point(83, 20)
        Me.lblFontName_2.Name = "lblFontName_2"
        Me.lblFontName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFontName_2.Size = New System.Drawing.Size(144, 18)
        Me.lblFontName_2.TabIndex = 72
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(469, 239)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(97, 25)
        Me.cmdCancel.TabIndex = 51
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(366, 238)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(97, 25)
        Me.cmdOK.TabIndex = 50
        Me.cmdOK.Text = "O K"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdDefault
        '
        Me.cmdDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDefault.Location = New System.Drawing.Point(12, 238)
        Me.cmdDefault.Name = "cmdDefault"
        Me.cmdDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDefault.Size = New System.Drawing.Size(166, 25)
        Me.cmdDefault.TabIndex = 49
        Me.cmdDefault.Text = "初期値に戻す(&D)"
        Me.cmdDefault.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(8, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(562, 211)
        Me.TabControl1.TabIndex = 133
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(554, 186)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "タイトル"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbAlign_1)
        Me.GroupBox2.Controls.Add(Me.picFontColor_1)
        Me.GroupBox2.Controls.Add(Me.lblFontName_1)
        Me.GroupBox2.Controls.Add(Me.cmbSize_1)
        Me.GroupBox2.Controls.Add(Me._Label9_1)
        Me.GroupBox2.Controls.Add(Me.cmbStyle_1)
        Me.GroupBox2.Controls.Add(Me._Label2_4)
        Me.GroupBox2.Controls.Add(Me.Command1_1)
        Me.GroupBox2.Controls.Add(Me._Label5_1)
        Me.GroupBox2.Controls.Add(Me._Label3_1)
        Me.GroupBox2.Controls.Add(Me._Label4_2)
        Me.GroupBox2.Location = New System.Drawing.Point(274, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(269, 137)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "年　月"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtTitle)
        Me.GroupBox1.Controls.Add(Me.picFontColor_0)
        Me.GroupBox1.Controls.Add(Me.cmbSize_0)
        Me.GroupBox1.Controls.Add(Me.lblFontName_0)
        Me.GroupBox1.Controls.Add(Me._Label9_0)
        Me.GroupBox1.Controls.Add(Me.cmbAlign_0)
        Me.GroupBox1.Controls.Add(Me._Label2_3)
        Me.GroupBox1.Controls.Add(Me.cmbStyle_0)
        Me.GroupBox1.Controls.Add(Me._Label3_0)
        Me.GroupBox1.Controls.Add(Me.Command1_0)
        Me.GroupBox1.Controls.Add(Me._Label4_1)
        Me.GroupBox1.Controls.Add(Me._Label5_0)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 146)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "タイトル名"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(554, 186)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "地区名"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckLocalName)
        Me.GroupBox3.Controls.Add(Me.picFontColor_2)
        Me.GroupBox3.Controls.Add(Me.Command1_6)
        Me.GroupBox3.Controls.Add(Me._Label5_2)
        Me.GroupBox3.Controls.Add(Me.cmbStyle_6)
        Me.GroupBox3.Controls.Add(Me._Label4_3)
        Me.GroupBox3.Controls.Add(Me._Label2_7)
        Me.GroupBox3.Controls.Add(Me.cmbSize_6)
        Me.GroupBox3.Controls.Add(Me._Label9_7)
        Me.GroupBox3.Controls.Add(Me.txtLocalName)
        Me.GroupBox3.Controls.Add(Me.lblFontName_6)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(387, 157)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(554, 186)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "内容"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmbSize_4)
        Me.GroupBox7.Controls.Add(Me.cmbStyle_4)
        Me.GroupBox7.Controls.Add(Me.lblFontName_4)
        Me.GroupBox7.Controls.Add(Me.Command1_4)
        Me.GroupBox7.Controls.Add(Me._Label9_4)
        Me.GroupBox7.Controls.Add(Me._Label1_0)
        Me.GroupBox7.Controls.Add(Me._Label2_0)
        Me.GroupBox7.Location = New System.Drawing.Point(277, 97)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(265, 71)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "日　付"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmbSize_3)
        Me.GroupBox6.Controls.Add(Me.cmbStyle_3)
        Me.GroupBox6.Controls.Add(Me.lblFontName_3)
        Me.GroupBox6.Controls.Add(Me.Command1_3)
        Me.GroupBox6.Controls.Add(Me._Label9_3)
        Me.GroupBox6.Controls.Add(Me._Label2_2)
        Me.GroupBox6.Controls.Add(Me._Label1_2)
        Me.GroupBox6.Location = New System.Drawing.Point(277, 15)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(267, 72)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "曜　日"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Command1_5)
        Me.GroupBox5.Controls.Add(Me.cmbStyle_5)
        Me.GroupBox5.Controls.Add(Me._Label1_3)
        Me.GroupBox5.Controls.Add(Me.cmbSize_5)
        Me.GroupBox5.Controls.Add(Me._Label2_5)
        Me.GroupBox5.Controls.Add(Me.lblFontName_5)
        Me.GroupBox5.Controls.Add(Me._Label9_5)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 93)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(257, 75)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "祝祭日名"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbSize_2)
        Me.GroupBox4.Controls.Add(Me.cmbStyle_2)
        Me.GroupBox4.Controls.Add(Me.lblFontName_2)
        Me.GroupBox4.Controls.Add(Me.Command1_2)
        Me.GroupBox4.Controls.Add(Me._Label9_2)
        Me.GroupBox4.Controls.Add(Me._Label1_1)
        Me.GroupBox4.Controls.Add(Me._Label2_1)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(257, 72)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "分別名"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 21)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(554, 186)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "スタイル"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.picCellColor)
        Me.GroupBox9.Controls.Add(Me.cmbBorder)
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Controls.Add(Me.cmbCellStyle)
        Me.GroupBox9.Controls.Add(Me.Label8)
        Me.GroupBox9.Controls.Add(Me.Label7)
        Me.GroupBox9.Location = New System.Drawing.Point(378, 13)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(166, 136)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "枠　線"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtMinimumWidth)
        Me.GroupBox8.Controls.Add(Me._Label10_2)
        Me.GroupBox8.Controls.Add(Me.CheckCellWidth)
        Me.GroupBox8.Controls.Add(Me._Label10_0)
        Me.GroupBox8.Controls.Add(Me.txtTDHeight)
        Me.GroupBox8.Controls.Add(Me._Label10_1)
        Me.GroupBox8.Controls.Add(Me.txtTableWidth)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.CheckTDHeight)
        Me.GroupBox8.Controls.Add(Me.CheckTableWidth)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(361, 137)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "サイズ"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Controls.Add(Me.GroupBox11)
        Me.TabPage5.Controls.Add(Me.GroupBox10)
        Me.TabPage5.Controls.Add(Me.CheckOutput)
        Me.TabPage5.Location = New System.Drawing.Point(4, 21)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(554, 186)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "メモ欄"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.txtMemoHeight)
        Me.GroupBox12.Controls.Add(Me.Label13)
        Me.GroupBox12.Controls.Add(Me.CheckMemoHeight)
        Me.GroupBox12.Location = New System.Drawing.Point(204, 116)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(292, 58)
        Me.GroupBox12.TabIndex = 41
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "メモ欄の高さ"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.cmbMBorder)
        Me.GroupBox11.Controls.Add(Me.picMCellColor)
        Me.GroupBox11.Controls.Add(Me._Label3_2)
        Me.GroupBox11.Controls.Add(Me.cmbMCellStyle)
        Me.GroupBox11.Controls.Add(Me.Label11)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.GroupBox11.Location = New System.Drawing.Point(295, 13)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(202, 96)
        Me.GroupBox11.TabIndex = 40
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "メモ欄の枠線"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdMFont_2)
        Me.GroupBox10.Controls.Add(Me._Label9_6)
        Me.GroupBox10.Controls.Add(Me.cmbMStyle_2)
        Me.GroupBox10.Controls.Add(Me._Label1_4)
        Me.GroupBox10.Controls.Add(Me.cmbMSize_2)
        Me.GroupBox10.Controls.Add(Me._Label2_6)
        Me.GroupBox10.Controls.Add(Me.picMFontColor_2)
        Me.GroupBox10.Controls.Add(Me._Label4_0)
        Me.GroupBox10.Controls.Add(Me.lblMFontName_2)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(278, 97)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "メモ欄の文字"
        '
        'frmDesign
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(586, 279)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdDefault)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(2, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDesign"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "デザイン"
        CType(Me.picMFontColor_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMCellColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFontColor_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFontColor_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFontColor_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCellColor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class

Partial Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
		Me._StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.FrameAll = New System.Windows.Forms.GroupBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.cmbImage_4 = New System.Windows.Forms.ComboBox()
		Me.cmbImage_3 = New System.Windows.Forms.ComboBox()
		Me.cmbImage_2 = New System.Windows.Forms.ComboBox()
		Me.cmbImage_1 = New System.Windows.Forms.ComboBox()
		Me.LabelRule = New System.Windows.Forms.Label()
		Me.cmbImage_0 = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.picColor_4 = New System.Windows.Forms.PictureBox()
		Me.cmbWeekName_0 = New System.Windows.Forms.ComboBox()
		Me.picColor_3 = New System.Windows.Forms.PictureBox()
		Me.cmbWeekName_1 = New System.Windows.Forms.ComboBox()
		Me.picColor_2 = New System.Windows.Forms.PictureBox()
		Me.cmbWeekName_2 = New System.Windows.Forms.ComboBox()
		Me.picColor_1 = New System.Windows.Forms.PictureBox()
		Me.cmbWeekName_3 = New System.Windows.Forms.ComboBox()
		Me.picColor_0 = New System.Windows.Forms.PictureBox()
		Me.cmbWeekName_4 = New System.Windows.Forms.ComboBox()
		Me.cmbText_4 = New System.Windows.Forms.ComboBox()
		Me.cmbText_0 = New System.Windows.Forms.ComboBox()
		Me.cmbText_3 = New System.Windows.Forms.ComboBox()
		Me.cmbText_1 = New System.Windows.Forms.ComboBox()
		Me.cmbText_2 = New System.Windows.Forms.ComboBox()
		Me.cmdQuit = New System.Windows.Forms.Button()
		Me.Frame日付 = New System.Windows.Forms.GroupBox()
		Me.ComboYear = New System.Windows.Forms.ComboBox()
		Me.cmb月 = New System.Windows.Forms.ComboBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.cmd作成 = New System.Windows.Forms.Button()
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
		Me.line30 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuChangePanel = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuEveryWeek1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuEveryWeek2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDai1 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDai2 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDai3 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDai4 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDai5 = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuGusu = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuKisu = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuKakusyu_Omote = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuKakusyu_Ura = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuTokutei = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuMRelation = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuCancelR = New System.Windows.Forms.ToolStripMenuItem()
		Me.line01 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuCategory = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuImage = New System.Windows.Forms.ToolStripMenuItem()
		Me.line05 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuHoliday = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuDateOption = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuNone = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuEveryOther = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuFileOption = New System.Windows.Forms.ToolStripMenuItem()
		Me.line03 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuDesign = New System.Windows.Forms.ToolStripMenuItem()
		Me.line20 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuMemo = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuItemSelectWB = New System.Windows.Forms.ToolStripMenuItem()
		Me.実行AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuItemMakeCal = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuItemBrowser = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHelpmnu = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuVersion = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuWebsite = New System.Windows.Forms.ToolStripMenuItem()
		Me.MenuItemGetHoliday = New System.Windows.Forms.ToolStripMenuItem()
		Me.mnuReadme = New System.Windows.Forms.ToolStripMenuItem()
		Me.line02 = New System.Windows.Forms.ToolStripSeparator()
		Me.mnuReg = New System.Windows.Forms.ToolStripMenuItem()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
		Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
		Me.ButtonShow = New System.Windows.Forms.Button()
		Me.StatusBar1.SuspendLayout()
		Me.FrameAll.SuspendLayout()
		CType(Me.picColor_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picColor_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picColor_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picColor_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.picColor_0, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame日付.SuspendLayout()
		Me.MainMenu1.SuspendLayout()
		Me.ToolStrip1.SuspendLayout()
		Me.SuspendLayout()
		'
		'StatusBar1
		'
		Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._StatusBar1_Panel1})
		Me.StatusBar1.Location = New System.Drawing.Point(0, 261)
		Me.StatusBar1.Name = "StatusBar1"
		Me.StatusBar1.Size = New System.Drawing.Size(631, 22)
		Me.StatusBar1.TabIndex = 35
		'
		'_StatusBar1_Panel1
		'
		Me._StatusBar1_Panel1.AutoSize = False
		Me._StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me._StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me._StatusBar1_Panel1.Margin = New System.Windows.Forms.Padding(0)
		Me._StatusBar1_Panel1.Name = "_StatusBar1_Panel1"
		Me._StatusBar1_Panel1.Size = New System.Drawing.Size(602, 22)
		Me._StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'FrameAll
		'
		Me.FrameAll.BackColor = System.Drawing.SystemColors.Control
		Me.FrameAll.Controls.Add(Me.Label7)
		Me.FrameAll.Controls.Add(Me.Label4)
		Me.FrameAll.Controls.Add(Me.cmbImage_4)
		Me.FrameAll.Controls.Add(Me.cmbImage_3)
		Me.FrameAll.Controls.Add(Me.cmbImage_2)
		Me.FrameAll.Controls.Add(Me.cmbImage_1)
		Me.FrameAll.Controls.Add(Me.LabelRule)
		Me.FrameAll.Controls.Add(Me.cmbImage_0)
		Me.FrameAll.Controls.Add(Me.Label3)
		Me.FrameAll.Controls.Add(Me.picColor_4)
		Me.FrameAll.Controls.Add(Me.cmbWeekName_0)
		Me.FrameAll.Controls.Add(Me.picColor_3)
		Me.FrameAll.Controls.Add(Me.cmbWeekName_1)
		Me.FrameAll.Controls.Add(Me.picColor_2)
		Me.FrameAll.Controls.Add(Me.cmbWeekName_2)
		Me.FrameAll.Controls.Add(Me.picColor_1)
		Me.FrameAll.Controls.Add(Me.cmbWeekName_3)
		Me.FrameAll.Controls.Add(Me.picColor_0)
		Me.FrameAll.Controls.Add(Me.cmbWeekName_4)
		Me.FrameAll.Controls.Add(Me.cmbText_4)
		Me.FrameAll.Controls.Add(Me.cmbText_0)
		Me.FrameAll.Controls.Add(Me.cmbText_3)
		Me.FrameAll.Controls.Add(Me.cmbText_1)
		Me.FrameAll.Controls.Add(Me.cmbText_2)
		Me.FrameAll.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameAll.Location = New System.Drawing.Point(12, 57)
		Me.FrameAll.Name = "FrameAll"
		Me.FrameAll.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FrameAll.Size = New System.Drawing.Size(478, 173)
		Me.FrameAll.TabIndex = 25
		Me.FrameAll.TabStop = False
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(363, 22)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(40, 12)
		Me.Label7.TabIndex = 56
		Me.Label7.Text = "アイコン"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(130, 21)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(63, 12)
		Me.Label4.TabIndex = 55
		Me.Label4.Text = "分別の種類"
		'
		'cmbImage_4
		'
		Me.cmbImage_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImage_4.FormattingEnabled = True
		Me.cmbImage_4.Location = New System.Drawing.Point(314, 138)
		Me.cmbImage_4.Name = "cmbImage_4"
		Me.cmbImage_4.Size = New System.Drawing.Size(146, 20)
		Me.cmbImage_4.TabIndex = 18
		'
		'cmbImage_3
		'
		Me.cmbImage_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImage_3.FormattingEnabled = True
		Me.cmbImage_3.Location = New System.Drawing.Point(314, 113)
		Me.cmbImage_3.Name = "cmbImage_3"
		Me.cmbImage_3.Size = New System.Drawing.Size(146, 20)
		Me.cmbImage_3.TabIndex = 15
		'
		'cmbImage_2
		'
		Me.cmbImage_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImage_2.FormattingEnabled = True
		Me.cmbImage_2.Location = New System.Drawing.Point(314, 90)
		Me.cmbImage_2.Name = "cmbImage_2"
		Me.cmbImage_2.Size = New System.Drawing.Size(146, 20)
		Me.cmbImage_2.TabIndex = 12
		'
		'cmbImage_1
		'
		Me.cmbImage_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImage_1.FormattingEnabled = True
		Me.cmbImage_1.Location = New System.Drawing.Point(314, 66)
		Me.cmbImage_1.Name = "cmbImage_1"
		Me.cmbImage_1.Size = New System.Drawing.Size(146, 20)
		Me.cmbImage_1.TabIndex = 9
		'
		'LabelRule
		'
		Me.LabelRule.AutoSize = True
		Me.LabelRule.BackColor = System.Drawing.SystemColors.Control
		Me.LabelRule.Cursor = System.Windows.Forms.Cursors.Default
		Me.LabelRule.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LabelRule.Location = New System.Drawing.Point(12, 22)
		Me.LabelRule.Name = "LabelRule"
		Me.LabelRule.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LabelRule.Size = New System.Drawing.Size(65, 12)
		Me.LabelRule.TabIndex = 33
		Me.LabelRule.Text = "毎週○曜日"
		'
		'cmbImage_0
		'
		Me.cmbImage_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbImage_0.FormattingEnabled = True
		Me.cmbImage_0.Location = New System.Drawing.Point(314, 42)
		Me.cmbImage_0.Name = "cmbImage_0"
		Me.cmbImage_0.Size = New System.Drawing.Size(146, 20)
		Me.cmbImage_0.TabIndex = 6
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(280, 21)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(41, 12)
		Me.Label3.TabIndex = 34
		Me.Label3.Text = "文字色"
		'
		'picColor_4
		'
		Me.picColor_4.BackColor = System.Drawing.Color.Black
		Me.picColor_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColor_4.Location = New System.Drawing.Point(286, 138)
		Me.picColor_4.Name = "picColor_4"
		Me.picColor_4.Size = New System.Drawing.Size(25, 20)
		Me.picColor_4.TabIndex = 49
		Me.picColor_4.TabStop = False
		'
		'cmbWeekName_0
		'
		Me.cmbWeekName_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbWeekName_0.FormattingEnabled = True
		Me.cmbWeekName_0.Location = New System.Drawing.Point(12, 42)
		Me.cmbWeekName_0.Name = "cmbWeekName_0"
		Me.cmbWeekName_0.Size = New System.Drawing.Size(50, 20)
		Me.cmbWeekName_0.TabIndex = 4
		'
		'picColor_3
		'
		Me.picColor_3.BackColor = System.Drawing.Color.Black
		Me.picColor_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColor_3.Location = New System.Drawing.Point(286, 114)
		Me.picColor_3.Name = "picColor_3"
		Me.picColor_3.Size = New System.Drawing.Size(25, 20)
		Me.picColor_3.TabIndex = 48
		Me.picColor_3.TabStop = False
		'
		'cmbWeekName_1
		'
		Me.cmbWeekName_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbWeekName_1.FormattingEnabled = True
		Me.cmbWeekName_1.Location = New System.Drawing.Point(12, 66)
		Me.cmbWeekName_1.Name = "cmbWeekName_1"
		Me.cmbWeekName_1.Size = New System.Drawing.Size(50, 20)
		Me.cmbWeekName_1.TabIndex = 7
		'
		'picColor_2
		'
		Me.picColor_2.BackColor = System.Drawing.Color.Black
		Me.picColor_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColor_2.Location = New System.Drawing.Point(286, 90)
		Me.picColor_2.Name = "picColor_2"
		Me.picColor_2.Size = New System.Drawing.Size(25, 20)
		Me.picColor_2.TabIndex = 47
		Me.picColor_2.TabStop = False
		'
		'cmbWeekName_2
		'
		Me.cmbWeekName_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbWeekName_2.FormattingEnabled = True
		Me.cmbWeekName_2.Location = New System.Drawing.Point(12, 90)
		Me.cmbWeekName_2.Name = "cmbWeekName_2"
		Me.cmbWeekName_2.Size = New System.Drawing.Size(50, 20)
		Me.cmbWeekName_2.TabIndex = 10
		'
		'picColor_1
		'
		Me.picColor_1.BackColor = System.Drawing.Color.Black
		Me.picColor_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColor_1.Location = New System.Drawing.Point(286, 66)
		Me.picColor_1.Name = "picColor_1"
		Me.picColor_1.Size = New System.Drawing.Size(25, 20)
		Me.picColor_1.TabIndex = 46
		Me.picColor_1.TabStop = False
		'
		'cmbWeekName_3
		'
		Me.cmbWeekName_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbWeekName_3.FormattingEnabled = True
		Me.cmbWeekName_3.Location = New System.Drawing.Point(12, 114)
		Me.cmbWeekName_3.Name = "cmbWeekName_3"
		Me.cmbWeekName_3.Size = New System.Drawing.Size(50, 20)
		Me.cmbWeekName_3.TabIndex = 13
		'
		'picColor_0
		'
		Me.picColor_0.BackColor = System.Drawing.Color.Black
		Me.picColor_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picColor_0.Location = New System.Drawing.Point(286, 42)
		Me.picColor_0.Name = "picColor_0"
		Me.picColor_0.Size = New System.Drawing.Size(25, 20)
		Me.picColor_0.TabIndex = 45
		Me.picColor_0.TabStop = False
		'
		'cmbWeekName_4
		'
		Me.cmbWeekName_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbWeekName_4.FormattingEnabled = True
		Me.cmbWeekName_4.Location = New System.Drawing.Point(12, 138)
		Me.cmbWeekName_4.Name = "cmbWeekName_4"
		Me.cmbWeekName_4.Size = New System.Drawing.Size(50, 20)
		Me.cmbWeekName_4.TabIndex = 16
		'
		'cmbText_4
		'
		Me.cmbText_4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbText_4.FormattingEnabled = True
		Me.cmbText_4.Location = New System.Drawing.Point(66, 138)
		Me.cmbText_4.Name = "cmbText_4"
		Me.cmbText_4.Size = New System.Drawing.Size(217, 20)
		Me.cmbText_4.TabIndex = 17
		'
		'cmbText_0
		'
		Me.cmbText_0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbText_0.FormattingEnabled = True
		Me.cmbText_0.Location = New System.Drawing.Point(66, 42)
		Me.cmbText_0.Name = "cmbText_0"
		Me.cmbText_0.Size = New System.Drawing.Size(217, 20)
		Me.cmbText_0.TabIndex = 5
		'
		'cmbText_3
		'
		Me.cmbText_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbText_3.FormattingEnabled = True
		Me.cmbText_3.Location = New System.Drawing.Point(66, 114)
		Me.cmbText_3.Name = "cmbText_3"
		Me.cmbText_3.Size = New System.Drawing.Size(217, 20)
		Me.cmbText_3.TabIndex = 14
		'
		'cmbText_1
		'
		Me.cmbText_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbText_1.FormattingEnabled = True
		Me.cmbText_1.Location = New System.Drawing.Point(66, 66)
		Me.cmbText_1.Name = "cmbText_1"
		Me.cmbText_1.Size = New System.Drawing.Size(217, 20)
		Me.cmbText_1.TabIndex = 8
		'
		'cmbText_2
		'
		Me.cmbText_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmbText_2.FormattingEnabled = True
		Me.cmbText_2.Location = New System.Drawing.Point(66, 90)
		Me.cmbText_2.Name = "cmbText_2"
		Me.cmbText_2.Size = New System.Drawing.Size(217, 20)
		Me.cmbText_2.TabIndex = 11
		'
		'cmdQuit
		'
		Me.cmdQuit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdQuit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdQuit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdQuit.Location = New System.Drawing.Point(506, 216)
		Me.cmdQuit.Name = "cmdQuit"
		Me.cmdQuit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdQuit.Size = New System.Drawing.Size(113, 28)
		Me.cmdQuit.TabIndex = 4
		Me.cmdQuit.Text = "終　了 (&Q)"
		Me.cmdQuit.UseVisualStyleBackColor = True
		'
		'Frame日付
		'
		Me.Frame日付.BackColor = System.Drawing.SystemColors.Control
		Me.Frame日付.Controls.Add(Me.ComboYear)
		Me.Frame日付.Controls.Add(Me.cmb月)
		Me.Frame日付.Controls.Add(Me.Label2)
		Me.Frame日付.Controls.Add(Me.Label1)
		Me.Frame日付.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame日付.Location = New System.Drawing.Point(506, 57)
		Me.Frame日付.Name = "Frame日付"
		Me.Frame日付.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame日付.Size = New System.Drawing.Size(113, 76)
		Me.Frame日付.TabIndex = 27
		Me.Frame日付.TabStop = False
		Me.Frame日付.Text = "作成する年月"
		'
		'ComboYear
		'
		Me.ComboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboYear.FormattingEnabled = True
		Me.ComboYear.Location = New System.Drawing.Point(8, 17)
		Me.ComboYear.Name = "ComboYear"
		Me.ComboYear.Size = New System.Drawing.Size(72, 20)
		Me.ComboYear.TabIndex = 0
		'
		'cmb月
		'
		Me.cmb月.BackColor = System.Drawing.SystemColors.Window
		Me.cmb月.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb月.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb月.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb月.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
		Me.cmb月.Location = New System.Drawing.Point(8, 45)
		Me.cmb月.Name = "cmb月"
		Me.cmb月.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb月.Size = New System.Drawing.Size(72, 20)
		Me.cmb月.TabIndex = 1
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(82, 45)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(25, 25)
		Me.Label2.TabIndex = 30
		Me.Label2.Text = "月"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(82, 21)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(25, 17)
		Me.Label1.TabIndex = 29
		Me.Label1.Text = "年"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmd作成
		'
		Me.cmd作成.BackColor = System.Drawing.SystemColors.Control
		Me.cmd作成.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd作成.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd作成.Location = New System.Drawing.Point(506, 139)
		Me.cmd作成.Name = "cmd作成"
		Me.cmd作成.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd作成.Size = New System.Drawing.Size(113, 28)
		Me.cmd作成.TabIndex = 2
		Me.cmd作成.Text = "作　成 (&D)"
		Me.cmd作成.UseVisualStyleBackColor = True
		'
		'MainMenu1
		'
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSet, Me.実行AToolStripMenuItem, Me.mnuHelpmnu})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(631, 24)
		Me.MainMenu1.TabIndex = 36
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.mnuSaveAs, Me.line30, Me.mnuChangePanel, Me.ToolStripSeparator1, Me.mnuMRelation, Me.mnuCancelR, Me.line01, Me.mnuClose})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Size = New System.Drawing.Size(67, 20)
		Me.mnuFile.Text = "ファイル(&F)"
		'
		'mnuNew
		'
		Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
		Me.mnuNew.Name = "mnuNew"
		Me.mnuNew.Size = New System.Drawing.Size(208, 22)
		Me.mnuNew.Text = "新規作成(&N)"
		'
		'mnuOpen
		'
		Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
		Me.mnuOpen.Name = "mnuOpen"
		Me.mnuOpen.Size = New System.Drawing.Size(208, 22)
		Me.mnuOpen.Text = "ファイルを開く(&O)..."
		'
		'mnuSave
		'
		Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
		Me.mnuSave.Name = "mnuSave"
		Me.mnuSave.Size = New System.Drawing.Size(208, 22)
		Me.mnuSave.Text = "上書き保存(&S)"
		'
		'mnuSaveAs
		'
		Me.mnuSaveAs.Image = CType(resources.GetObject("mnuSaveAs.Image"), System.Drawing.Image)
		Me.mnuSaveAs.Name = "mnuSaveAs"
		Me.mnuSaveAs.Size = New System.Drawing.Size(208, 22)
		Me.mnuSaveAs.Text = "名前を付けて保存(&A)..."
		'
		'line30
		'
		Me.line30.Name = "line30"
		Me.line30.Size = New System.Drawing.Size(205, 6)
		'
		'mnuChangePanel
		'
		Me.mnuChangePanel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEveryWeek1, Me.mnuEveryWeek2, Me.mnuDai1, Me.mnuDai2, Me.mnuDai3, Me.mnuDai4, Me.mnuDai5, Me.mnuGusu, Me.mnuKisu, Me.mnuKakusyu_Omote, Me.mnuKakusyu_Ura, Me.mnuTokutei})
		Me.mnuChangePanel.Name = "mnuChangePanel"
		Me.mnuChangePanel.Size = New System.Drawing.Size(208, 22)
		Me.mnuChangePanel.Text = "パネルの切り替え(&P)"
		'
		'mnuEveryWeek1
		'
		Me.mnuEveryWeek1.Name = "mnuEveryWeek1"
		Me.mnuEveryWeek1.Size = New System.Drawing.Size(118, 22)
		Me.mnuEveryWeek1.Text = "毎週(1)"
		'
		'mnuEveryWeek2
		'
		Me.mnuEveryWeek2.Name = "mnuEveryWeek2"
		Me.mnuEveryWeek2.Size = New System.Drawing.Size(118, 22)
		Me.mnuEveryWeek2.Text = "毎週(2)"
		'
		'mnuDai1
		'
		Me.mnuDai1.Name = "mnuDai1"
		Me.mnuDai1.Size = New System.Drawing.Size(118, 22)
		Me.mnuDai1.Text = "第1"
		'
		'mnuDai2
		'
		Me.mnuDai2.Name = "mnuDai2"
		Me.mnuDai2.Size = New System.Drawing.Size(118, 22)
		Me.mnuDai2.Text = "第2"
		'
		'mnuDai3
		'
		Me.mnuDai3.Name = "mnuDai3"
		Me.mnuDai3.Size = New System.Drawing.Size(118, 22)
		Me.mnuDai3.Text = "第3"
		'
		'mnuDai4
		'
		Me.mnuDai4.Name = "mnuDai4"
		Me.mnuDai4.Size = New System.Drawing.Size(118, 22)
		Me.mnuDai4.Text = "第4"
		'
		'mnuDai5
		'
		Me.mnuDai5.Name = "mnuDai5"
		Me.mnuDai5.Size = New System.Drawing.Size(118, 22)
		Me.mnuDai5.Text = "第5"
		'
		'mnuGusu
		'
		Me.mnuGusu.Name = "mnuGusu"
		Me.mnuGusu.Size = New System.Drawing.Size(118, 22)
		Me.mnuGusu.Text = "偶数日"
		'
		'mnuKisu
		'
		Me.mnuKisu.Name = "mnuKisu"
		Me.mnuKisu.Size = New System.Drawing.Size(118, 22)
		Me.mnuKisu.Text = "奇数日"
		'
		'mnuKakusyu_Omote
		'
		Me.mnuKakusyu_Omote.Name = "mnuKakusyu_Omote"
		Me.mnuKakusyu_Omote.Size = New System.Drawing.Size(118, 22)
		Me.mnuKakusyu_Omote.Text = "隔週(表)"
		'
		'mnuKakusyu_Ura
		'
		Me.mnuKakusyu_Ura.Name = "mnuKakusyu_Ura"
		Me.mnuKakusyu_Ura.Size = New System.Drawing.Size(118, 22)
		Me.mnuKakusyu_Ura.Text = "隔週(裏)"
		'
		'mnuTokutei
		'
		Me.mnuTokutei.Name = "mnuTokutei"
		Me.mnuTokutei.Size = New System.Drawing.Size(118, 22)
		Me.mnuTokutei.Text = "特定日"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(205, 6)
		'
		'mnuMRelation
		'
		Me.mnuMRelation.Name = "mnuMRelation"
		Me.mnuMRelation.Size = New System.Drawing.Size(208, 22)
		Me.mnuMRelation.Text = "メモファイルの関連付け(&M)..."
		'
		'mnuCancelR
		'
		Me.mnuCancelR.Name = "mnuCancelR"
		Me.mnuCancelR.Size = New System.Drawing.Size(208, 22)
		Me.mnuCancelR.Text = "関連付けの解除(&C)..."
		'
		'line01
		'
		Me.line01.Name = "line01"
		Me.line01.Size = New System.Drawing.Size(205, 6)
		'
		'mnuClose
		'
		Me.mnuClose.Image = CType(resources.GetObject("mnuClose.Image"), System.Drawing.Image)
		Me.mnuClose.Name = "mnuClose"
		Me.mnuClose.Size = New System.Drawing.Size(208, 22)
		Me.mnuClose.Text = "閉じる(&X)"
		'
		'mnuSet
		'
		Me.mnuSet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCategory, Me.mnuImage, Me.line05, Me.mnuHoliday, Me.mnuDateOption, Me.mnuNone, Me.mnuEveryOther, Me.mnuFileOption, Me.line03, Me.mnuDesign, Me.line20, Me.mnuMemo, Me.MenuItemSelectWB})
		Me.mnuSet.Name = "mnuSet"
		Me.mnuSet.Size = New System.Drawing.Size(57, 20)
		Me.mnuSet.Text = "設定(&S)"
		'
		'mnuCategory
		'
		Me.mnuCategory.Image = CType(resources.GetObject("mnuCategory.Image"), System.Drawing.Image)
		Me.mnuCategory.Name = "mnuCategory"
		Me.mnuCategory.Size = New System.Drawing.Size(259, 22)
		Me.mnuCategory.Text = "分別の種類設定(&C)..."
		'
		'mnuImage
		'
		Me.mnuImage.Image = CType(resources.GetObject("mnuImage.Image"), System.Drawing.Image)
		Me.mnuImage.Name = "mnuImage"
		Me.mnuImage.Size = New System.Drawing.Size(259, 22)
		Me.mnuImage.Text = "アイコンの設定(&I)..."
		'
		'line05
		'
		Me.line05.Name = "line05"
		Me.line05.Size = New System.Drawing.Size(256, 6)
		'
		'mnuHoliday
		'
		Me.mnuHoliday.Image = CType(resources.GetObject("mnuHoliday.Image"), System.Drawing.Image)
		Me.mnuHoliday.Name = "mnuHoliday"
		Me.mnuHoliday.Size = New System.Drawing.Size(259, 22)
		Me.mnuHoliday.Text = "祝祭日の確認と編集(&H)..."
		'
		'mnuDateOption
		'
		Me.mnuDateOption.Image = CType(resources.GetObject("mnuDateOption.Image"), System.Drawing.Image)
		Me.mnuDateOption.Name = "mnuDateOption"
		Me.mnuDateOption.Size = New System.Drawing.Size(259, 22)
		Me.mnuDateOption.Text = "特定日オプション(&O)..."
		'
		'mnuNone
		'
		Me.mnuNone.Image = CType(resources.GetObject("mnuNone.Image"), System.Drawing.Image)
		Me.mnuNone.Name = "mnuNone"
		Me.mnuNone.Size = New System.Drawing.Size(259, 22)
		Me.mnuNone.Text = "回収のない期間の設定(&N)..."
		'
		'mnuEveryOther
		'
		Me.mnuEveryOther.Name = "mnuEveryOther"
		Me.mnuEveryOther.Size = New System.Drawing.Size(259, 22)
		Me.mnuEveryOther.Text = "隔週の基準日設定(&E)..."
		'
		'mnuFileOption
		'
		Me.mnuFileOption.Name = "mnuFileOption"
		Me.mnuFileOption.Size = New System.Drawing.Size(259, 22)
		Me.mnuFileOption.Text = "ゴミカレンダーファイル保存オプション(&F)..."
		'
		'line03
		'
		Me.line03.Name = "line03"
		Me.line03.Size = New System.Drawing.Size(256, 6)
		'
		'mnuDesign
		'
		Me.mnuDesign.Image = CType(resources.GetObject("mnuDesign.Image"), System.Drawing.Image)
		Me.mnuDesign.Name = "mnuDesign"
		Me.mnuDesign.Size = New System.Drawing.Size(259, 22)
		Me.mnuDesign.Text = "デザイン(&D)..."
		'
		'line20
		'
		Me.line20.Name = "line20"
		Me.line20.Size = New System.Drawing.Size(256, 6)
		'
		'mnuMemo
		'
		Me.mnuMemo.Image = CType(resources.GetObject("mnuMemo.Image"), System.Drawing.Image)
		Me.mnuMemo.Name = "mnuMemo"
		Me.mnuMemo.Size = New System.Drawing.Size(259, 22)
		Me.mnuMemo.Text = "メモ欄の編集(&M)..."
		'
		'MenuItemSelectWB
		'
		Me.MenuItemSelectWB.Name = "MenuItemSelectWB"
		Me.MenuItemSelectWB.Size = New System.Drawing.Size(259, 22)
		Me.MenuItemSelectWB.Text = "ブラウザの選択(&B)..."
		'
		'実行AToolStripMenuItem
		'
		Me.実行AToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemMakeCal, Me.MenuItemBrowser})
		Me.実行AToolStripMenuItem.Name = "実行AToolStripMenuItem"
		Me.実行AToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
		Me.実行AToolStripMenuItem.Text = "実行(&A)"
		'
		'MenuItemMakeCal
		'
		Me.MenuItemMakeCal.Image = My.Resources.Resources.mini_gomical
		Me.MenuItemMakeCal.Name = "MenuItemMakeCal"
		Me.MenuItemMakeCal.Size = New System.Drawing.Size(177, 22)
		Me.MenuItemMakeCal.Text = "ゴミカレンダー作成(&M)"
		'
		'MenuItemBrowser
		'
		Me.MenuItemBrowser.Name = "MenuItemBrowser"
		Me.MenuItemBrowser.Size = New System.Drawing.Size(177, 22)
		Me.MenuItemBrowser.Text = "ブラウザで表示(&P)"
		'
		'mnuHelpmnu
		'
		Me.mnuHelpmnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelp, Me.mnuVersion, Me.mnuWebsite, Me.MenuItemGetHoliday, Me.mnuReadme, Me.line02, Me.mnuReg})
		Me.mnuHelpmnu.Name = "mnuHelpmnu"
		Me.mnuHelpmnu.Size = New System.Drawing.Size(65, 20)
		Me.mnuHelpmnu.Text = "ヘルプ(&H)"
		'
		'mnuHelp
		'
		Me.mnuHelp.Image = CType(resources.GetObject("mnuHelp.Image"), System.Drawing.Image)
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
		Me.mnuHelp.Size = New System.Drawing.Size(186, 22)
		Me.mnuHelp.Text = "ヘルプ(&H)..."
		'
		'mnuVersion
		'
		Me.mnuVersion.Name = "mnuVersion"
		Me.mnuVersion.Size = New System.Drawing.Size(186, 22)
		Me.mnuVersion.Text = "バージョン情報(&A)..."
		'
		'mnuWebsite
		'
		Me.mnuWebsite.Image = CType(resources.GetObject("mnuWebsite.Image"), System.Drawing.Image)
		Me.mnuWebsite.Name = "mnuWebsite"
		Me.mnuWebsite.Size = New System.Drawing.Size(186, 22)
		Me.mnuWebsite.Text = "WebSite(&W)"
		'
		'MenuItemGetHoliday
		'
		Me.MenuItemGetHoliday.Name = "MenuItemGetHoliday"
		Me.MenuItemGetHoliday.Size = New System.Drawing.Size(186, 22)
		Me.MenuItemGetHoliday.Text = "祝祭日データの更新(&G)"
		'
		'mnuReadme
		'
		Me.mnuReadme.Name = "mnuReadme"
		Me.mnuReadme.Size = New System.Drawing.Size(186, 22)
		Me.mnuReadme.Text = "Readmeを開く(&M)"
		'
		'line02
		'
		Me.line02.Name = "line02"
		Me.line02.Size = New System.Drawing.Size(183, 6)
		'
		'mnuReg
		'
		Me.mnuReg.Name = "mnuReg"
		Me.mnuReg.Size = New System.Drawing.Size(186, 22)
		Me.mnuReg.Text = "登録(&R)..."
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton11, Me.ToolStripButton12})
		Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Size = New System.Drawing.Size(631, 25)
		Me.ToolStrip1.TabIndex = 19
		Me.ToolStrip1.Text = "設定"
		'
		'ToolStripButton1
		'
		Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
		Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton1.Name = "ToolStripButton1"
		Me.ToolStripButton1.Size = New System.Drawing.Size(49, 22)
		Me.ToolStripButton1.Text = "毎週(1)"
		'
		'ToolStripButton2
		'
		Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
		Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton2.Name = "ToolStripButton2"
		Me.ToolStripButton2.Size = New System.Drawing.Size(49, 22)
		Me.ToolStripButton2.Text = "毎週(2)"
		'
		'ToolStripButton3
		'
		Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
		Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton3.Name = "ToolStripButton3"
		Me.ToolStripButton3.Size = New System.Drawing.Size(35, 22)
		Me.ToolStripButton3.Text = "第１"
		'
		'ToolStripButton4
		'
		Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
		Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton4.Name = "ToolStripButton4"
		Me.ToolStripButton4.Size = New System.Drawing.Size(35, 22)
		Me.ToolStripButton4.Text = "第２"
		'
		'ToolStripButton5
		'
		Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
		Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton5.Name = "ToolStripButton5"
		Me.ToolStripButton5.Size = New System.Drawing.Size(35, 22)
		Me.ToolStripButton5.Text = "第３"
		'
		'ToolStripButton6
		'
		Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
		Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton6.Name = "ToolStripButton6"
		Me.ToolStripButton6.Size = New System.Drawing.Size(35, 22)
		Me.ToolStripButton6.Text = "第４"
		'
		'ToolStripButton7
		'
		Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
		Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton7.Name = "ToolStripButton7"
		Me.ToolStripButton7.Size = New System.Drawing.Size(35, 22)
		Me.ToolStripButton7.Text = "第５"
		'
		'ToolStripButton8
		'
		Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
		Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton8.Name = "ToolStripButton8"
		Me.ToolStripButton8.Size = New System.Drawing.Size(47, 22)
		Me.ToolStripButton8.Text = "偶数日"
		'
		'ToolStripButton9
		'
		Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
		Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton9.Name = "ToolStripButton9"
		Me.ToolStripButton9.Size = New System.Drawing.Size(47, 22)
		Me.ToolStripButton9.Text = "奇数日"
		'
		'ToolStripButton10
		'
		Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
		Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton10.Name = "ToolStripButton10"
		Me.ToolStripButton10.Size = New System.Drawing.Size(55, 22)
		Me.ToolStripButton10.Text = "隔週(表)"
		'
		'ToolStripButton11
		'
		Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
		Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton11.Name = "ToolStripButton11"
		Me.ToolStripButton11.Size = New System.Drawing.Size(55, 22)
		Me.ToolStripButton11.Text = "隔週(裏)"
		'
		'ToolStripButton12
		'
		Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
		Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton12.Name = "ToolStripButton12"
		Me.ToolStripButton12.Size = New System.Drawing.Size(47, 22)
		Me.ToolStripButton12.Text = "特定日"
		'
		'ButtonShow
		'
		Me.ButtonShow.Location = New System.Drawing.Point(506, 173)
		Me.ButtonShow.Name = "ButtonShow"
		Me.ButtonShow.Size = New System.Drawing.Size(112, 28)
		Me.ButtonShow.TabIndex = 3
		Me.ButtonShow.Text = "表 示 (&P)..."
		Me.ButtonShow.UseVisualStyleBackColor = True
		'
		'frmMain
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(631, 283)
		Me.Controls.Add(Me.ButtonShow)
		Me.Controls.Add(Me.FrameAll)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.cmdQuit)
		Me.Controls.Add(Me.Frame日付)
		Me.Controls.Add(Me.cmd作成)
		Me.Controls.Add(Me.MainMenu1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(8, 27)
		Me.MaximizeBox = False
		Me.Name = "frmMain"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "分別ゴミの日カレンダー作成 EX"
		Me.StatusBar1.ResumeLayout(False)
		Me.StatusBar1.PerformLayout()
		Me.FrameAll.ResumeLayout(False)
		Me.FrameAll.PerformLayout()
		CType(Me.picColor_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picColor_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picColor_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picColor_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.picColor_0, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame日付.ResumeLayout(False)
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.ToolStrip1.ResumeLayout(False)
		Me.ToolStrip1.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class

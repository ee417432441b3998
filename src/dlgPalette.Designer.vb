<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPalette
#Region "Windows フォーム デザイナで生成されたコード"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents picSelectedColor As System.Windows.Forms.PictureBox
    Public WithEvents lblSelectedColor As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents cmdShowColor As System.Windows.Forms.Button
    Public WithEvents OKButton As System.Windows.Forms.Button
    Public WithEvents CancelButton_Renamed As System.Windows.Forms.Button
    Public WithEvents _PicPalete_0 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_1 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_2 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_3 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_4 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_5 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_6 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_7 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_8 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_9 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_10 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_11 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_12 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_13 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_14 As System.Windows.Forms.PictureBox
    Public WithEvents _PicPalete_15 As System.Windows.Forms.PictureBox
    Public WithEvents _lblColorName_0 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_1 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_2 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_3 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_4 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_5 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_6 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_7 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_8 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_9 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_10 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_11 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_12 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_13 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_14 As System.Windows.Forms.Label
    Public WithEvents _lblColorName_15 As System.Windows.Forms.Label
    Public WithEvents PicPalete As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents lblColorName As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPalette))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.picSelectedColor = New System.Windows.Forms.PictureBox
        Me.lblSelectedColor = New System.Windows.Forms.Label
        Me.cmdShowColor = New System.Windows.Forms.Button
        Me.OKButton = New System.Windows.Forms.Button
        Me.CancelButton_Renamed = New System.Windows.Forms.Button
        Me._PicPalete_0 = New System.Windows.Forms.PictureBox
        Me._PicPalete_1 = New System.Windows.Forms.PictureBox
        Me._PicPalete_2 = New System.Windows.Forms.PictureBox
        Me._PicPalete_3 = New System.Windows.Forms.PictureBox
        Me._PicPalete_4 = New System.Windows.Forms.PictureBox
        Me._PicPalete_5 = New System.Windows.Forms.PictureBox
        Me._PicPalete_6 = New System.Windows.Forms.PictureBox
        Me._PicPalete_7 = New System.Windows.Forms.PictureBox
        Me._PicPalete_8 = New System.Windows.Forms.PictureBox
        Me._PicPalete_9 = New System.Windows.Forms.PictureBox
        Me._PicPalete_10 = New System.Windows.Forms.PictureBox
        Me._PicPalete_11 = New System.Windows.Forms.PictureBox
        Me._PicPalete_12 = New System.Windows.Forms.PictureBox
        Me._PicPalete_13 = New System.Windows.Forms.PictureBox
        Me._PicPalete_14 = New System.Windows.Forms.PictureBox
        Me._PicPalete_15 = New System.Windows.Forms.PictureBox
        Me._lblColorName_0 = New System.Windows.Forms.Label
        Me._lblColorName_1 = New System.Windows.Forms.Label
        Me._lblColorName_2 = New System.Windows.Forms.Label
        Me._lblColorName_3 = New System.Windows.Forms.Label
        Me._lblColorName_4 = New System.Windows.Forms.Label
        Me._lblColorName_5 = New System.Windows.Forms.Label
        Me._lblColorName_6 = New System.Windows.Forms.Label
        Me._lblColorName_7 = New System.Windows.Forms.Label
        Me._lblColorName_8 = New System.Windows.Forms.Label
        Me._lblColorName_9 = New System.Windows.Forms.Label
        Me._lblColorName_10 = New System.Windows.Forms.Label
        Me._lblColorName_11 = New System.Windows.Forms.Label
        Me._lblColorName_12 = New System.Windows.Forms.Label
        Me._lblColorName_13 = New System.Windows.Forms.Label
        Me._lblColorName_14 = New System.Windows.Forms.Label
        Me._lblColorName_15 = New System.Windows.Forms.Label
        Me.PicPalete = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.lblColorName = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.Picture1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.picSelectedColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._PicPalete_15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPalete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColorName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.Controls.Add(Me.Frame1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(272, 16)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(121, 84)
        Me.Picture1.TabIndex = 35
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.picSelectedColor)
        Me.Frame1.Controls.Add(Me.lblSelectedColor)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 0)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(107, 78)
        Me.Frame1.TabIndex = 36
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "選択色"
        '
        'picSelectedColor
        '
        Me.picSelectedColor.BackColor = System.Drawing.SystemColors.Control
        Me.picSelectedColor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picSelectedColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.picSelectedColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSelectedColor.Location = New System.Drawing.Point(12, 47)
        Me.picSelectedColor.Name = "picSelectedColor"
        Me.picSelectedColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picSelectedColor.Size = New System.Drawing.Size(81, 17)
        Me.picSelectedColor.TabIndex = 38
        Me.picSelectedColor.TabStop = False
        '
        'lblSelectedColor
        '
        Me.lblSelectedColor.BackColor = System.Drawing.SystemColors.Window
        Me.lblSelectedColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelectedColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSelectedColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectedColor.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblSelectedColor.Location = New System.Drawing.Point(12, 22)
        Me.lblSelectedColor.Name = "lblSelectedColor"
        Me.lblSelectedColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSelectedColor.Size = New System.Drawing.Size(81, 18)
        Me.lblSelectedColor.TabIndex = 37
        '
        'cmdShowColor
        '
        Me.cmdShowColor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowColor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowColor.Location = New System.Drawing.Point(8, 176)
        Me.cmdShowColor.Name = "cmdShowColor"
        Me.cmdShowColor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowColor.Size = New System.Drawing.Size(153, 25)
        Me.cmdShowColor.TabIndex = 2
        Me.cmdShowColor.TabStop = False
        Me.cmdShowColor.Text = "その他の色(&A)"
        Me.cmdShowColor.UseVisualStyleBackColor = True
        '
        'OKButton
        '
        Me.OKButton.BackColor = System.Drawing.SystemColors.Control
        Me.OKButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.OKButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OKButton.Location = New System.Drawing.Point(280, 144)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OKButton.Size = New System.Drawing.Size(105, 25)
        Me.OKButton.TabIndex = 0
        Me.OKButton.Text = "O K"
        Me.OKButton.UseVisualStyleBackColor = True
        '
        'CancelButton_Renamed
        '
        Me.CancelButton_Renamed.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton_Renamed.Cursor = System.Windows.Forms.Cursors.Default
        Me.CancelButton_Renamed.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancelButton_Renamed.Location = New System.Drawing.Point(280, 176)
        Me.CancelButton_Renamed.Name = "CancelButton_Renamed"
        Me.CancelButton_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CancelButton_Renamed.Size = New System.Drawing.Size(105, 25)
        Me.CancelButton_Renamed.TabIndex = 1
        Me.CancelButton_Renamed.Text = "ｷｬﾝｾﾙ"
        Me.CancelButton_Renamed.UseVisualStyleBackColor = True
        '
        '_PicPalete_0
        '
        Me._PicPalete_0.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_0, CType(0, Short))
        Me._PicPalete_0.Location = New System.Drawing.Point(8, 16)
        Me._PicPalete_0.Name = "_PicPalete_0"
        Me._PicPalete_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_0.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_0.TabIndex = 3
        Me._PicPalete_0.TabStop = False
        '
        '_PicPalete_1
        '
        Me._PicPalete_1.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_1, CType(1, Short))
        Me._PicPalete_1.Location = New System.Drawing.Point(72, 16)
        Me._PicPalete_1.Name = "_PicPalete_1"
        Me._PicPalete_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_1.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_1.TabIndex = 4
        Me._PicPalete_1.TabStop = False
        '
        '_PicPalete_2
        '
        Me._PicPalete_2.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_2, CType(2, Short))
        Me._PicPalete_2.Location = New System.Drawing.Point(136, 16)
        Me._PicPalete_2.Name = "_PicPalete_2"
        Me._PicPalete_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_2.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_2.TabIndex = 5
        Me._PicPalete_2.TabStop = False
        '
        '_PicPalete_3
        '
        Me._PicPalete_3.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_3, CType(3, Short))
        Me._PicPalete_3.Location = New System.Drawing.Point(200, 16)
        Me._PicPalete_3.Name = "_PicPalete_3"
        Me._PicPalete_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_3.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_3.TabIndex = 6
        Me._PicPalete_3.TabStop = False
        '
        '_PicPalete_4
        '
        Me._PicPalete_4.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_4, CType(4, Short))
        Me._PicPalete_4.Location = New System.Drawing.Point(8, 56)
        Me._PicPalete_4.Name = "_PicPalete_4"
        Me._PicPalete_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_4.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_4.TabIndex = 7
        Me._PicPalete_4.TabStop = False
        '
        '_PicPalete_5
        '
        Me._PicPalete_5.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_5, CType(5, Short))
        Me._PicPalete_5.Location = New System.Drawing.Point(72, 56)
        Me._PicPalete_5.Name = "_PicPalete_5"
        Me._PicPalete_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_5.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_5.TabIndex = 8
        Me._PicPalete_5.TabStop = False
        '
        '_PicPalete_6
        '
        Me._PicPalete_6.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_6, CType(6, Short))
        Me._PicPalete_6.Location = New System.Drawing.Point(136, 56)
        Me._PicPalete_6.Name = "_PicPalete_6"
        Me._PicPalete_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_6.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_6.TabIndex = 9
        Me._PicPalete_6.TabStop = False
        '
        '_PicPalete_7
        '
        Me._PicPalete_7.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_7, CType(7, Short))
        Me._PicPalete_7.Location = New System.Drawing.Point(200, 56)
        Me._PicPalete_7.Name = "_PicPalete_7"
        Me._PicPalete_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_7.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_7.TabIndex = 10
        Me._PicPalete_7.TabStop = False
        '
        '_PicPalete_8
        '
        Me._PicPalete_8.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_8, CType(8, Short))
        Me._PicPalete_8.Location = New System.Drawing.Point(8, 96)
        Me._PicPalete_8.Name = "_PicPalete_8"
        Me._PicPalete_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_8.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_8.TabIndex = 11
        Me._PicPalete_8.TabStop = False
        '
        '_PicPalete_9
        '
        Me._PicPalete_9.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_9, CType(9, Short))
        Me._PicPalete_9.Location = New System.Drawing.Point(72, 96)
        Me._PicPalete_9.Name = "_PicPalete_9"
        Me._PicPalete_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_9.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_9.TabIndex = 12
        Me._PicPalete_9.TabStop = False
        '
        '_PicPalete_10
        '
        Me._PicPalete_10.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_10, CType(10, Short))
        Me._PicPalete_10.Location = New System.Drawing.Point(136, 96)
        Me._PicPalete_10.Name = "_PicPalete_10"
        Me._PicPalete_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_10.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_10.TabIndex = 13
        Me._PicPalete_10.TabStop = False
        '
        '_PicPalete_11
        '
        Me._PicPalete_11.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_11, CType(11, Short))
        Me._PicPalete_11.Location = New System.Drawing.Point(200, 96)
        Me._PicPalete_11.Name = "_PicPalete_11"
        Me._PicPalete_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_11.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_11.TabIndex = 14
        Me._PicPalete_11.TabStop = False
        '
        '_PicPalete_12
        '
        Me._PicPalete_12.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_12, CType(12, Short))
        Me._PicPalete_12.Location = New System.Drawing.Point(8, 136)
        Me._PicPalete_12.Name = "_PicPalete_12"
        Me._PicPalete_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_12.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_12.TabIndex = 15
        Me._PicPalete_12.TabStop = False
        '
        '_PicPalete_13
        '
        Me._PicPalete_13.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_13, CType(13, Short))
        Me._PicPalete_13.Location = New System.Drawing.Point(72, 136)
        Me._PicPalete_13.Name = "_PicPalete_13"
        Me._PicPalete_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_13.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_13.TabIndex = 16
        Me._PicPalete_13.TabStop = False
        '
        '_PicPalete_14
        '
        Me._PicPalete_14.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_14, CType(14, Short))
        Me._PicPalete_14.Location = New System.Drawing.Point(136, 136)
        Me._PicPalete_14.Name = "_PicPalete_14"
        Me._PicPalete_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_14.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_14.TabIndex = 17
        Me._PicPalete_14.TabStop = False
        '
        '_PicPalete_15
        '
        Me._PicPalete_15.BackColor = System.Drawing.SystemColors.Control
        Me._PicPalete_15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._PicPalete_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._PicPalete_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicPalete.SetIndex(Me._PicPalete_15, CType(15, Short))
        Me._PicPalete_15.Location = New System.Drawing.Point(200, 136)
        Me._PicPalete_15.Name = "_PicPalete_15"
        Me._PicPalete_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._PicPalete_15.Size = New System.Drawing.Size(57, 17)
        Me._PicPalete_15.TabIndex = 18
        Me._PicPalete_15.TabStop = False
        '
        '_lblColorName_0
        '
        Me._lblColorName_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_0, CType(0, Short))
        Me._lblColorName_0.Location = New System.Drawing.Point(8, 32)
        Me._lblColorName_0.Name = "_lblColorName_0"
        Me._lblColorName_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_0.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_0.TabIndex = 34
        Me._lblColorName_0.Text = "black"
        Me._lblColorName_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_1
        '
        Me._lblColorName_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_1, CType(1, Short))
        Me._lblColorName_1.Location = New System.Drawing.Point(72, 32)
        Me._lblColorName_1.Name = "_lblColorName_1"
        Me._lblColorName_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_1.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_1.TabIndex = 33
        Me._lblColorName_1.Text = "gray"
        Me._lblColorName_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_2
        '
        Me._lblColorName_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_2, CType(2, Short))
        Me._lblColorName_2.Location = New System.Drawing.Point(136, 32)
        Me._lblColorName_2.Name = "_lblColorName_2"
        Me._lblColorName_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_2.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_2.TabIndex = 32
        Me._lblColorName_2.Text = "silver"
        Me._lblColorName_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_3
        '
        Me._lblColorName_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_3, CType(3, Short))
        Me._lblColorName_3.Location = New System.Drawing.Point(200, 32)
        Me._lblColorName_3.Name = "_lblColorName_3"
        Me._lblColorName_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_3.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_3.TabIndex = 31
        Me._lblColorName_3.Text = "white"
        Me._lblColorName_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_4
        '
        Me._lblColorName_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_4, CType(4, Short))
        Me._lblColorName_4.Location = New System.Drawing.Point(8, 72)
        Me._lblColorName_4.Name = "_lblColorName_4"
        Me._lblColorName_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_4.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_4.TabIndex = 30
        Me._lblColorName_4.Text = "blue"
        Me._lblColorName_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_5
        '
        Me._lblColorName_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_5, CType(5, Short))
        Me._lblColorName_5.Location = New System.Drawing.Point(72, 72)
        Me._lblColorName_5.Name = "_lblColorName_5"
        Me._lblColorName_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_5.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_5.TabIndex = 29
        Me._lblColorName_5.Text = "navy"
        Me._lblColorName_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_6
        '
        Me._lblColorName_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_6, CType(6, Short))
        Me._lblColorName_6.Location = New System.Drawing.Point(136, 72)
        Me._lblColorName_6.Name = "_lblColorName_6"
        Me._lblColorName_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_6.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_6.TabIndex = 28
        Me._lblColorName_6.Text = "teal"
        Me._lblColorName_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_7
        '
        Me._lblColorName_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_7, CType(7, Short))
        Me._lblColorName_7.Location = New System.Drawing.Point(200, 72)
        Me._lblColorName_7.Name = "_lblColorName_7"
        Me._lblColorName_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_7.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_7.TabIndex = 27
        Me._lblColorName_7.Text = "green"
        Me._lblColorName_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_8
        '
        Me._lblColorName_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_8, CType(8, Short))
        Me._lblColorName_8.Location = New System.Drawing.Point(8, 112)
        Me._lblColorName_8.Name = "_lblColorName_8"
        Me._lblColorName_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_8.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_8.TabIndex = 26
        Me._lblColorName_8.Text = "aqua"
        Me._lblColorName_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_9
        '
        Me._lblColorName_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_9, CType(9, Short))
        Me._lblColorName_9.Location = New System.Drawing.Point(72, 112)
        Me._lblColorName_9.Name = "_lblColorName_9"
        Me._lblColorName_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_9.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_9.TabIndex = 25
        Me._lblColorName_9.Text = "lime"
        Me._lblColorName_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_10
        '
        Me._lblColorName_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_10, CType(10, Short))
        Me._lblColorName_10.Location = New System.Drawing.Point(136, 112)
        Me._lblColorName_10.Name = "_lblColorName_10"
        Me._lblColorName_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_10.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_10.TabIndex = 24
        Me._lblColorName_10.Text = "yellow"
        Me._lblColorName_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_11
        '
        Me._lblColorName_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_11, CType(11, Short))
        Me._lblColorName_11.Location = New System.Drawing.Point(200, 112)
        Me._lblColorName_11.Name = "_lblColorName_11"
        Me._lblColorName_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_11.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_11.TabIndex = 23
        Me._lblColorName_11.Text = "fuchsia"
        Me._lblColorName_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_12
        '
        Me._lblColorName_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_12, CType(12, Short))
        Me._lblColorName_12.Location = New System.Drawing.Point(8, 152)
        Me._lblColorName_12.Name = "_lblColorName_12"
        Me._lblColorName_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_12.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_12.TabIndex = 22
        Me._lblColorName_12.Text = "olive"
        Me._lblColorName_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_13
        '
        Me._lblColorName_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_13, CType(13, Short))
        Me._lblColorName_13.Location = New System.Drawing.Point(72, 152)
        Me._lblColorName_13.Name = "_lblColorName_13"
        Me._lblColorName_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_13.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_13.TabIndex = 21
        Me._lblColorName_13.Text = "purple"
        Me._lblColorName_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_14
        '
        Me._lblColorName_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_14, CType(14, Short))
        Me._lblColorName_14.Location = New System.Drawing.Point(136, 152)
        Me._lblColorName_14.Name = "_lblColorName_14"
        Me._lblColorName_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_14.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_14.TabIndex = 20
        Me._lblColorName_14.Text = "maroon"
        Me._lblColorName_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblColorName_15
        '
        Me._lblColorName_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblColorName_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblColorName_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblColorName.SetIndex(Me._lblColorName_15, CType(15, Short))
        Me._lblColorName_15.Location = New System.Drawing.Point(200, 152)
        Me._lblColorName_15.Name = "_lblColorName_15"
        Me._lblColorName_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblColorName_15.Size = New System.Drawing.Size(57, 18)
        Me._lblColorName_15.TabIndex = 19
        Me._lblColorName_15.Text = "red"
        Me._lblColorName_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dlgPalette
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.CancelButton_Renamed
        Me.ClientSize = New System.Drawing.Size(399, 214)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdShowColor)
        Me.Controls.Add(Me.OKButton)
        Me.Controls.Add(Me.CancelButton_Renamed)
        Me.Controls.Add(Me._PicPalete_0)
        Me.Controls.Add(Me._PicPalete_1)
        Me.Controls.Add(Me._PicPalete_2)
        Me.Controls.Add(Me._PicPalete_3)
        Me.Controls.Add(Me._PicPalete_4)
        Me.Controls.Add(Me._PicPalete_5)
        Me.Controls.Add(Me._PicPalete_6)
        Me.Controls.Add(Me._PicPalete_7)
        Me.Controls.Add(Me._PicPalete_8)
        Me.Controls.Add(Me._PicPalete_9)
        Me.Controls.Add(Me._PicPalete_10)
        Me.Controls.Add(Me._PicPalete_11)
        Me.Controls.Add(Me._PicPalete_12)
        Me.Controls.Add(Me._PicPalete_13)
        Me.Controls.Add(Me._PicPalete_14)
        Me.Controls.Add(Me._PicPalete_15)
        Me.Controls.Add(Me._lblColorName_0)
        Me.Controls.Add(Me._lblColorName_1)
        Me.Controls.Add(Me._lblColorName_2)
        Me.Controls.Add(Me._lblColorName_3)
        Me.Controls.Add(Me._lblColorName_4)
        Me.Controls.Add(Me._lblColorName_5)
        Me.Controls.Add(Me._lblColorName_6)
        Me.Controls.Add(Me._lblColorName_7)
        Me.Controls.Add(Me._lblColorName_8)
        Me.Controls.Add(Me._lblColorName_9)
        Me.Controls.Add(Me._lblColorName_10)
        Me.Controls.Add(Me._lblColorName_11)
        Me.Controls.Add(Me._lblColorName_12)
        Me.Controls.Add(Me._lblColorName_13)
        Me.Controls.Add(Me._lblColorName_14)
        Me.Controls.Add(Me._lblColorName_15)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(184, 250)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgPalette"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "色の選択"
        Me.Picture1.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.picSelectedColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._PicPalete_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPalete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColorName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
#End Region
End Class

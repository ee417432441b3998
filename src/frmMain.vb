' Declares part of the main Windows Forms window. The constructor builds the designer controls,
' and the Dispose override releases the component container before the base form cleans up. The
' rest of the code declares the menu, button, combo box and label fields, plus form-level state.
' Because that state lives in the form's fields, it persists across event handler calls for as
' long as the form exists.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO						   'ファイルアクセス

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' The base Form constructor runs first, then InitializeComponent. Any later setup that touches
    ''' the control fields must come after that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call, not during finalization, so managed
        ' components are released only in that case. The Nothing check covers a form whose
        ' container was never created.
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call sits outside both If blocks, so it runs on every path and releases the
        ' form's own resources even when nothing else was disposed.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets event handlers attach through Handles clauses. If one of these fields is
    ''' assigned a different control, the handlers move to the new instance.
    ''' </summary>
    Public WithEvents _StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1 As System.Windows.Forms.StatusStrip
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents LabelRule As System.Windows.Forms.Label
    Public WithEvents FrameAll As System.Windows.Forms.GroupBox
    Public WithEvents cmdQuit As System.Windows.Forms.Button
    Public WithEvents cmb月 As System.Windows.Forms.ComboBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame日付 As System.Windows.Forms.GroupBox
    Public WithEvents cmd作成 As System.Windows.Forms.Button
    Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line30 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuMRelation As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCancelR As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line01 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCategory As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuImage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line05 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuHoliday As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuDateOption As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNone As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuEveryOther As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileOption As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents line03 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemGetHoliday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonShow As System.Windows.Forms.Button
    Friend WithEvents MenuItemSelectWB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 実行AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemMakeCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemBrowser As System.Windows.Forms.ToolStripMenuItem
#End Region
    '**************************************************
    '　変数宣言
    '**************************************************
    Dim intTabNumber As Integer = 1
    Dim tempFileName As String
    Dim intFileNum As Short
    Dim gw As Integer

    ''' <summary>
    ''' An upper bound of 29 gives 30 elements, indexed 0 through 29.
    ''' </summary>
    Dim intWeekNum(29) As Short
    ''' <summary>
    ''' This is the only Public state field. The fields declared with Dim are Private to the class.
    ''' </summary>
    Public strGcmFile As String
    ''' <summary>
    ''' An upper bound of 7 gives 8 elements, indexed 0 through 7.
    ''' </summary>
    Dim strWeekList(7) As String
    Dim blnChanged As Boolean


    Dim strHolidayPath As String
    Dim strNonePath As String = ""

    ''' <summary>
    ''' Both flags start False and keep their values between event handler calls, because they are
    ''' fields of the form.
    ''' </summary>
    Dim blnAfterCmbSetted As Boolean = False
    Dim blnAfterComboYearSetted As Boolean = False
End Class

' Holds the designer-generated half of a Windows Forms maintenance screen: its control fields, its
' constructor and its cleanup, along with form-level state for the rest of the class. The
' constructor builds the controls through InitializeComponent, and Dispose releases the designer's
' component container before handing off to the base form. The fields hold trigger-level,
' receive-balance, saturation, flow-option and specification inputs, a chart, a grid, parameter
' buttons, a timer and a background worker. The private fields are lookup string tables,
' measurement display strings, counters and flags, and a fixed-size raw data trace buffer with one
' timestamp per row.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' InitializeComponent must run after MyBase.New, so the base form exists before child controls
	''' are created and added. Any code placed before it would find every control field still
	''' Nothing.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームが Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only for an explicit Dispose call. On the finalizer path managed
		' objects may already be collected, so the container is left alone there.
		If Disposing Then
			' The container can be Nothing when the designer created no components that need one,
			' so the check avoids a NullReferenceException.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base form's Dispose runs on both paths, so its own handles are released even when
		' Disposing is False.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this field, unlike the
    ''' WithEvents controls below.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents _Combo1_1 As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	''' <summary>
	''' Both dialogs also lack WithEvents, so they can only be shown and read through direct calls
	''' such as ShowDialog, not through declared event handlers.
	''' </summary>
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public WithEvents chkTRWaitTim As System.Windows.Forms.CheckBox
    Public WithEvents txtTRWaitTim As System.Windows.Forms.TextBox
    Public WithEvents TriggerLevelCtlManualOption As System.Windows.Forms.RadioButton
    Public WithEvents TriggerLevelCtlAutoOption As System.Windows.Forms.RadioButton
    Public WithEvents TriggerLevelCheck As System.Windows.Forms.CheckBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Frame8_2 As System.Windows.Forms.GroupBox
    Public WithEvents ReceivePeakCombo As System.Windows.Forms.ComboBox
    Public WithEvents WindowTimeCheck As System.Windows.Forms.CheckBox
    Friend WithEvents TriggerLevelInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents ReceiveBalanceInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents SaturateLevelInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents grpFlowOpt As System.Windows.Forms.GroupBox
    Friend WithEvents chkFlowOpt As System.Windows.Forms.CheckBox
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SaveParameter As System.Windows.Forms.Button
    Friend WithEvents ReadParameter As System.Windows.Forms.Button
    Friend WithEvents SetParameter As System.Windows.Forms.Button
    Friend WithEvents SaveInfButton As System.Windows.Forms.Button
    Friend WithEvents ReadInfButton As System.Windows.Forms.Button
    Friend WithEvents cmbFlowOpt As System.Windows.Forms.ComboBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblTrucUnit As System.Windows.Forms.Label
    Friend WithEvents lblInputUnit As System.Windows.Forms.Label
    Friend WithEvents CorrelationCalOption As System.Windows.Forms.RadioButton
    Friend WithEvents ReverseFilterOption As System.Windows.Forms.RadioButton
    Friend WithEvents ForwardFilterOption As System.Windows.Forms.RadioButton
    Friend WithEvents ForwardReceiveOption As System.Windows.Forms.RadioButton
    Friend WithEvents ReverseReceiveOption As System.Windows.Forms.RadioButton
    Friend WithEvents FrameSpec As System.Windows.Forms.GroupBox
    Friend WithEvents cmbSpecification As System.Windows.Forms.ComboBox
    Friend WithEvents ChkSpecification As System.Windows.Forms.CheckBox
#End Region

    '------------------------------------------------------------------------------
    Private g_RCV_RUN_F As Short '                           '---   無反応対応 2007.04.26

    '2006-08-10
    Private mUnitForm11(3) As String '--------辞書の内容


    '2015/12/17 全データ読込み--- Add Start ---
    Dim fm11_Bst_Tab(8) As String
    ''' <summary>
    ''' VB array bounds are inclusive, so each table has one more slot than its declared bound. This
    ''' one holds 7 entries (0 to 6), the next 4 and the one after that 5.
    ''' </summary>
    Dim fm11_Sct_Tab(6) As String
    Dim fm11_Smt_Tab(3) As String
    Dim fm11_Rpk_Tab(4) As String

    '2015/12/17 全データ読込み--- Add  End ---
    '2014/08/19 仕様切換え--- Add Start ---
    Dim fm11_Num As Short
    Dim fm11_max_Cnt As Short
    Dim fm11_gld1_Line As Short
    Dim fm11_gld2_Line As Short
    ''' <summary>
    ''' Holds 11 entries, indices 0 through 10.
    ''' </summary>
    Dim fm11_Specification(10) As String
    '2014/08/19 仕様切換え--- Add  End ---

    '-------------------------------


    '---PR Add 2006.06.26 "2007.08.06 追加
    Dim lstartFlag As Integer
    Dim lgatherErrCount As Integer
    Dim intDataTraceCountOK As Integer 'UPGRADE_NOTE: DataTraceCountOK が新しい変数にアップグレードされました。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A9E4979A-37FA-4718-9994-97DD76ED70A7"' をクリックしてください。
    Dim gsDispData As String
    Dim rinf As Integer

    Dim FileNumber As Short
    Dim lngReciveLen As Short

    Dim strReciveData As String
    '---PR Add End


    '---高精度補正 Add 2006.02.02
    Dim sDataCommand As String
    Dim sPreBccCommand As String

    Dim sMeasureLine As String
    Dim sDispData As String

    '---フォント設定用(PR)
    Dim Fnt As System.Drawing.Font = CType(System.Windows.Forms.Control.DefaultFont.Clone, System.Drawing.Font)

    '---通過時間
    Dim sPassTime As String

    '---正往時間
    Dim sFowardTime As String

    '---逆往時間
    Dim sReverseTime As String

    '---時間較差
    Dim sDeltaTime As String

    '---遅れ
    Dim sDelay As String


    '---音速または流速
    Dim sFldVelT As String

    '---流向
    Dim sFldAngleT As String

    '---レイノルズ数 'レイノルズ数表示 09.09.02
    Dim sReynolze As String

    '---正往受信強度比
    Dim sReceiveIntensityF As String

    '---逆往受信強度比
    Dim sReceiveIntensityR As String

    '---信号強度
    Dim mstrUSignalPeek As String
    Dim mstrDSignalPeek As String

    '---トリガレベル 追加 09.10.08
    Dim mstrUTriggerLevel As String
    Dim mstrDTriggerLevel As String

    Dim outputdata As String

    '---機能拡張 Add 2007.10.09
    Dim gReadChk_F_1 As Short

    Dim Hoshiki As TYPE_HOSHIKI

    '*** 項目数定数を追加 ***
    Const CNST_KOMOKU_SU As Short = 26

    '2.70I01                                   Strc
    Dim g_tDenKado(2, CNST_KOMOKU_SU) As TYPE_KADO
    ''' <summary>
    ''' Index range 0 to 2, the same as the first dimension of g_tDenKado, so each time string lines
    ''' up with one row of that table.
    ''' </summary>
    Dim g_sGetTime(2) As String

    '---DataTrace Add 2007.04.03
    Const DATA_TRACE_MAX As Short = 254

    ''' <summary>
    ''' One row per trace slot, 0 to DATA_TRACE_MAX, each 1024 values wide. That is 255 × 1024 =
    ''' 261,120 Integers, about 1 MB, allocated with every instance of the form.
    ''' </summary>
    Dim mlngDataBackRaw(DATA_TRACE_MAX, 1023) As Integer
    ''' <summary>
    ''' One timestamp per trace row, indexed 0 to DATA_TRACE_MAX, matching the first dimension of
    ''' mlngDataBackRaw.
    ''' </summary>
    Dim gTdateBack(DATA_TRACE_MAX) As SYSTEMTIME

    Dim glBackCount As Integer
    Dim mblnWriteFlag As Boolean
    Dim mblnCollectionFlag As Boolean
    '---計測方法 Add 2007.07.04
    Dim mlngMeasMethod As Integer

    '2006-11-17
    Dim fm11_FlowOpt_Tab(2) As String
    ''' <summary>
    ''' Three entries, indices 0 to 2, the same size as fm11_FlowOpt_Tab above it.
    ''' </summary>
    Dim fm11_TestMode_Tab(2) As String

    '2015/12/17 全データ読込み--- Add Start ---
    Private mstrAllConfFileName As String   'Debug追加 20160307
    Private mblnAllRead As Boolean      'Debug追加 20160308

    ''' <summary>
    ''' A Double field that is not initialized here, so it starts at 0 until assigned.
    ''' </summary>
    Private MaxY As Double                  'Debug追加 20160319
End Class

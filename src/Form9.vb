' Declares the fields of a Windows Forms window: buttons, read-out text boxes and labels, two
' combo boxes with labels inside a group box, a five-panel status strip, a save-file dialog, two
' timers and a C1Chart, plus private state for measured values, CSV output counters and trend-axis
' settings. The constructor builds the controls through InitializeComponent, and Dispose releases
' the components container before the base form. With Option Strict Off, implicit narrowing
' conversions such as the font clone below compile without explicit casts.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports C1.Win.C1Chart

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class Form9
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	''' <summary>
	''' The base form is constructed first, then InitializeComponent creates the controls; the
	''' control fields stay Nothing until that call returns, so code that uses them must run after
	''' it.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False when the call comes from the finalizer; then only the base cleanup
		' runs, because the contained components may already have been finalized.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs on both paths, so the form's own resources are released whether or not the
		' components container was disposed.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Declared without WithEvents, so no Handles clause can bind to its events; the same holds for
	''' CommonDialog1Save.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdConfScale As System.Windows.Forms.Button
	Public WithEvents SaveCSV As System.Windows.Forms.Button
	Public WithEvents Start As System.Windows.Forms.Button
	Public WithEvents Stop_Renamed As System.Windows.Forms.Button
	Public WithEvents _StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar2 As System.Windows.Forms.StatusStrip
	Public WithEvents txtDiffTemp As System.Windows.Forms.TextBox
	Public WithEvents txtRTemp As System.Windows.Forms.TextBox
	Public WithEvents txtNetsuRyuryoPer As System.Windows.Forms.TextBox
	Public WithEvents txtMNetsuSekisan As System.Windows.Forms.TextBox
	Public WithEvents txtPNetsuSekisan As System.Windows.Forms.TextBox
	Public WithEvents txtNetsuRyuryo As System.Windows.Forms.TextBox
	Public WithEvents txtSTemp As System.Windows.Forms.TextBox
	Public WithEvents txtMinusSekisanPulse As System.Windows.Forms.TextBox
	Public WithEvents txtMinusSekisan As System.Windows.Forms.TextBox
	Public WithEvents txtPlusSekisanPulse As System.Windows.Forms.TextBox
	Public WithEvents txtPlusSekisan As System.Windows.Forms.TextBox
	Public WithEvents txtRAS As System.Windows.Forms.TextBox
	Public WithEvents txtRyusoku As System.Windows.Forms.TextBox
	Public WithEvents txtRyuryoPer As System.Windows.Forms.TextBox
	Public WithEvents txtRyuryo As System.Windows.Forms.TextBox
	Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	''' <summary>
	''' Windows Forms timers raise Tick on the UI thread, so handlers for this timer and Timer1 can
	''' update the controls directly without marshalling.
	''' </summary>
	Public WithEvents CycleTimer As System.Windows.Forms.Timer
	Public WithEvents _cmbSelect_1 As System.Windows.Forms.ComboBox
	Public WithEvents _cmbSelect_0 As System.Windows.Forms.ComboBox
	Public WithEvents _lblSelect_1 As System.Windows.Forms.Label
	Public WithEvents _lblSelect_0 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents _lblTempUnit_2 As System.Windows.Forms.Label
	Public WithEvents lblDiffTemp As System.Windows.Forms.Label
	Public WithEvents _lblTempUnit_1 As System.Windows.Forms.Label
	Public WithEvents lblRTemp As System.Windows.Forms.Label
	Public WithEvents _lblPerUnit_1 As System.Windows.Forms.Label
	Public WithEvents lblNetsuRyuryoPer As System.Windows.Forms.Label
	Public WithEvents _StatusBar2_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
#End Region

	Private DumCount As Double

	Private msngMeasData As Single
	Private msngMeasData2 As Single

	Private Max_Item As Integer '表示項目

	Private Min_Item As Integer '表示項目

	Private Cycle_Item As Integer '周期
	Private rinf As Integer
	Private lgatherErrCount As Integer
	Private lngReciveLen As Short
	Private strReciveData As String
	Private gsFcodeCommand As String

	''' <summary>
	''' Control.DefaultFont.Clone returns Object; Option Strict Off allows assigning it straight to
	''' a Font, and the clone gives the form its own Font instance.
	''' </summary>
	Private Fnt As System.Drawing.Font = System.Windows.Forms.Control.DefaultFont.Clone()

	Private lstartFlag As Integer

	Private MEAS_METHOD As Double	'計測方式

	Private total_Count As Integer

	''' <summary>
	''' A VB array bound is the highest index, so this holds 11 strings at indices 0 to 10; likewise
	''' the (6) tables below hold 7 and the (1) tables hold 2.
	''' </summary>
	Private fm9_Show_Tab(10) As String

	Private fm9_Max_Cnt As Short
	Private fm9_Num As Short

	Private fm9_SubNRyuuryo_Tab(6) As String
	Private fm9_SubEnergy_Tab(1) As String
	Private fm9_SubNSekisannT_Tab(6) As String
	Private fm9_SubTemp_Tab(1) As String

	Private Csv_Counter As Short
	Private Csv_Rec_Counter As Double

	Private intDataTraceCountOK As Integer
	Private FastCount As Integer
	Private TotalCount As Integer
	Private NextX As Integer
	Private NextPoint As Integer
	Private ArrySize As Double

	Private ShiftSize As Integer

	Private Hold As Short
	Private Row As Short
	Private g_RCV_RUN_F As Short

	'*-----------------データ処理用---------------------------------------------
	Dim mdblRyusoku As Double
	''' <summary>
	''' Dim at class level declares a private field, so these have the same access as the Private
	''' fields above.
	''' </summary>
	Dim mdblRyuryo As Double
	Dim mdblRyuryoPer As Double
	Dim mdblPlusSekisan As Double
	Dim mdblMinusSekisan As Double
	Dim mdblAnalog1 As Double
	Dim mdblAnalog2 As Double
	Dim mdblNRyuryo As Double
	Dim mdblNRyuryoPer As Double
	Dim mdblEnergy As Double
	Dim mdblPNRyoSeki As Double
	Dim mdblMNRyoSeki As Double
	Dim mdblSendTemp As Double
	Dim mdblRetTemp As Double
	Dim mdblTempSa As Double
	Dim mstrRASInfo As String
	'*------------------------------------------------------------------

	Const MAX_GYO_COUNT As Integer = 65532 'CSV最大行数１行目はヘッダーの為６５５３３行〜

	Dim g_iTimeValue As Short       'タイマーの間隔
	Dim g_iTimeCount As Short       'タイマーの値をチェックする変数
	Dim m_dblYMax As Double           'データの Y軸の最大値
	Dim m_dblYMin As Double           'データの Y軸の最小値
	Dim m_lngXPoint As Integer        'トレンドの X軸のデータポイント
	Dim m_lngXTime As Integer         'トレンドの X軸の時間幅（ミリ秒単位）

	''' <summary>
	''' Both names take the Integer type from this single declaration.
	''' </summary>
	Private PlusOne, DummyY As Integer
	Private LastPoint As Double

	Private Now_FileName As String
End Class

' Declares the designer side of form10: the controls it hosts, including a chart, a data grid,
' numeric inputs and file dialogs, plus the arrays and flags that hold waveform, flow and demo
' data for the rest of the partial class. None of these fields is read here. Construction runs the
' field initializers first, which allocates the large waveform buffers, and then
' InitializeComponent builds the controls. Dispose releases the components container before the
' base form cleans up.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO.StreamWriter
Imports System.Globalization.CultureInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class form10
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets methods declared with Handles on these fields receive their events, and
    ''' assigning a new control to such a field moves those handlers to it.
    ''' </summary>
    Public WithEvents _Combo1_1 As System.Windows.Forms.ComboBox
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents SaveParameter As System.Windows.Forms.Button
    Public WithEvents chkJudgment As System.Windows.Forms.CheckBox
    Public WithEvents optMeasureD As System.Windows.Forms.RadioButton
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public CommonDialog2Save As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents EgainInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents SgainInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents RepeatPRFInput As System.Windows.Forms.NumericUpDown
    Friend WithEvents C1Chart1 As C1.Win.C1Chart.C1Chart
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents SdInput As System.Windows.Forms.TextBox
    Friend WithEvents SampleFInput As System.Windows.Forms.TextBox
    Friend WithEvents lblFluidTempUnit As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn

    '測定単位
    Dim mUnitForm10(3) As String
    Dim lstartFlag As Integer
    ''' <summary>
    ''' Upper bound 65532 gives 65533 entries, which matches the row count of gdblDataBack,
    ''' gsRasDataBack and gsFlowDataBack.
    ''' </summary>
    Dim gTdateBack(65532) As SYSTEMTIME
    ''' <summary>
    ''' Both bounds are inclusive, so this is 65533 rows of 257 values: 16,841,981 doubles, about
    ''' 135 MB, allocated when the form is constructed. gdblDemoData below is the same size.
    ''' </summary>
    Dim gdblDataBack(65532, 256) As Double ' 波形データ格納用配列
    Dim gsRasDataBack(65532) As String
    Dim gsFlowDataBack(65532) As String

    ''' <summary>
    ''' 1001 rows of 257 values, about 2 MB.
    ''' </summary>
    Dim gdblDataTrace(1000, 256) As Double ' 連続計測波形データ格納用配列
    Dim gdblDataSum(256) As Double ' 演算データ格納用配列

    Dim gintDataTraceCountOK As Integer
    Dim gdblDataDiff As Double
    '01/09/18 star ここから
    Dim intDataTraceCountOK As Integer
    Dim dStartDistance As Double
    Dim dChDistance As Double
    Dim lChannelNo As Integer
    Dim lStartChannel As Integer
    Dim lEndChannel As Integer
    '01/09/18 End
    Dim gsDispData As String
    Dim cnt As Short
    '01/10/10 Start
    Dim fm10_Cnl_Tab(8) As String
    Dim fm10_Pls_Tab(8) As String
    Dim fm10_Svr_Tab(3) As String
    Dim fm10_Phs_Tab(4) As String
    Dim fm10_Sed_Tab(9) As String
    Dim fm10_Tbl_Tab(30) As String
    Dim fm10_Num As Short
    Dim fm10_max_Cnt As Short
    '01/10/10 End

    Dim fm10_Sensor_Set_Tab(3) As String

    Dim rinf As Integer
    '戻り値
    Dim lngResult As Integer
    '01/09/19
    Dim sIntgral As Integer
    Dim sPowerR As Integer
    Dim iRetryNo As Integer
    Dim lfullchannelNo As Integer

    ''' <summary>
    ''' Clone returns a separate Font, so this field can be disposed or changed without affecting
    ''' the shared DefaultFont.
    ''' </summary>
    Dim Fnt As System.Drawing.Font = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)


    '定義定数：解凍パラメータ項目数
    Const CNST_KOMOKU_SU As Short = 32

    ''' <summary>
    ''' The second bound comes from CNST_KOMOKU_SU, giving 3 by 33 entries. Changing that constant
    ''' resizes this array.
    ''' </summary>
    Dim g_tDopKado(2, CNST_KOMOKU_SU) As TYPE_KADO '解凍パラメータ情報

    Dim g_sGetTime As String
    Dim g_RCV_RUN_F As Short

    Dim g_RTime As Integer
    Dim g_Ryuryo_F As Short
    Dim g_OffsetT_F As Short
    Dim g_sDemo_Unit As String
    Dim g_DemoInit_F As Short
    Dim g_DemoRep As Short
    Dim g_GetDataCnt As Integer
    Dim g_CycleCnt As Integer
    Dim g_DemoFlag As Short

    Dim gdblDemoData(65532, 256) As Double '波形データ格納用配列
    Dim gsFlowDemoData(65532) As String
    Dim gsRasDemoData(65532) As String

    Dim gdStartDistance_Demo As Double
    Dim gdChDistance_Demo As Double
    Dim glChannelNo_Demo As Integer
    Dim glStartChannel_Demo As Integer
    Dim glEndChannel_Demo As Integer
    Dim gsIntegral_Demo As String

    Dim gdblOuterDiameter_Demo As Double
    Dim gdblWallThickness_Demo As Double
    Dim gintDispMode_Demo As Short
    Dim gsMeasureLine_Demo As String
    Dim gsFlowUnit_Demo As String

    Dim fm10_Sensor_Tab(3) As String

    '第1変換ボタン押下状態
    Dim mblnWriteFlag As Boolean
    '第2変換ボタン押下状態
    Dim mblnCollectionFlag As Boolean
    '流量単位
    Dim mstrFlowUnit As String
    Dim mdblLiningThickness_Demo As Double
    Dim Distance As Double
    Dim mlngSensorMode As Long
    Dim mlngSernsorMode_Demo As Long
    ''' <summary>
    ''' These initial values are set during New, after MyBase.New and before InitializeComponent
    ''' runs.
    ''' </summary>
    Dim mintDispMode As Integer = 1
    Dim mintDispCount As Integer = 1000
    Dim mintSourceIndex As Integer = 2

    Dim fm10_Sensor_Kind_Tab(3) As String
    Dim mlngXUnit_Demo As Long
    Dim mlngKind_Demo As Long
    Const MINT_BASE As Integer = 15000
    '一般設定が変更されているか
    Dim blnFlowSetting As Boolean = False

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. During finalization the managed
        ' components are left alone and only the base cleanup runs.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases, so the form always releases its base resources.
        MyBase.Dispose(Disposing)
    End Sub

End Class

' Declares the controls, timer and tooltip of a settings form and holds its form-level state:
' string tables, Short counters and flags, two unnamed string and length fields, and seven display
' records. The constructor lets the base form initialise first, then runs InitializeComponent.
' Dispose releases the component container before passing control to the base form. Option Strict
' Off permits implicit narrowing and late binding throughout this class.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSystem
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit dispose (Disposing True), because
		' managed objects must not be touched on the finalizer path.
		If Disposing Then
			' components stays Nothing when no component needed a container, so this check avoids
			' a null reference.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whether Disposing is True or False, so the base form releases its own resources on
		' both paths.
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents fields let Handles clauses bind their events, and assigning a new control to one
	''' of them moves the bound handlers to it.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdMemClear As System.Windows.Forms.Button
	Public WithEvents cmbPrint As System.Windows.Forms.ComboBox
	Public WithEvents chkPrint As System.Windows.Forms.CheckBox
	Public WithEvents grpPrint As System.Windows.Forms.GroupBox
	Public WithEvents cmbMeasMethod As System.Windows.Forms.ComboBox
	Public WithEvents chkMeasMethod As System.Windows.Forms.CheckBox
	Public WithEvents grpMeasMethod As System.Windows.Forms.GroupBox
	Public WithEvents UNIT_SYSTEMCombo As System.Windows.Forms.ComboBox
	Public WithEvents UNIT_SYSTEM As System.Windows.Forms.CheckBox
	Public WithEvents _Frame8_1 As System.Windows.Forms.GroupBox
	Public WithEvents CmdTimeSet As System.Windows.Forms.Button
	Public WithEvents cmbTimeSet As System.Windows.Forms.ComboBox
	Public WithEvents chkTime As System.Windows.Forms.CheckBox
	Public WithEvents lbTimeSet As System.Windows.Forms.Label
	Public WithEvents grpTime As System.Windows.Forms.GroupBox
	Public WithEvents grpBaseSet As System.Windows.Forms.GroupBox
	Public WithEvents chkSystemONOFF As System.Windows.Forms.CheckBox
	Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents chkAdjust As System.Windows.Forms.CheckBox
	Public WithEvents Rdo4mA As System.Windows.Forms.RadioButton
	Public WithEvents Rdo20mA As System.Windows.Forms.RadioButton
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents grpOutProof As System.Windows.Forms.GroupBox
	''' <summary>
	''' These are Friend rather than Public, so they are reachable only from within the same
	''' assembly.
	''' </summary>
	Friend WithEvents Timer1 As System.Windows.Forms.Timer
	Friend WithEvents txtAdjust As System.Windows.Forms.NumericUpDown
	Friend WithEvents CmdSystemSave As System.Windows.Forms.Button
	Friend WithEvents CmdSystemRead As System.Windows.Forms.Button
	Friend WithEvents CmdSystemSet As System.Windows.Forms.Button
	Friend WithEvents CmdTestMode As System.Windows.Forms.Button
	Friend WithEvents CmdSystemSave2 As System.Windows.Forms.Button
	Friend WithEvents CmdSystemRead2 As System.Windows.Forms.Button
	Friend WithEvents CmdSystemSet2 As System.Windows.Forms.Button
	Friend WithEvents CmdSystemSave3 As System.Windows.Forms.Button
	Friend WithEvents CmdSystemRead3 As System.Windows.Forms.Button
	Friend WithEvents CmdSystemSet3 As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
#End Region 

    ''' <summary>
    ''' VB array declarations give the upper index, so fm6_Lan_Tab(5) holds six entries (0 to 5) and
    ''' fm6_Lcd_Tab(3) holds four.
    ''' </summary>
    Dim fm6_Lan_Tab(5) As String
    Dim fm6_Lcd_Tab(3) As String
    Dim fm6_Num As Short
    Dim fm6_Max_Cnt As Short
    Dim fm6_Flag As Short
    Dim fm6_myFileName As String
    Private lgatherErrCount As Integer
    ''' <summary>
    ''' As a Short, this length is limited to 32767.
    ''' </summary>
    Private lngReciveLen As Short
    Private strReciveData As String
    Dim fm6_SubTemp_Tab(1) As String
    Dim rinf As Double
    Dim fm6_RyuUnit_MTab(18) As String
    Dim fm6_RyuUnit_ITab(18) As String
    Dim fm6_RyuSeki_MTab(8) As String
    Dim fm6_RyuSeki_ITab(9) As String
    Dim fm6_Temp_MTab(2) As String
    Dim fm6_Temp_ITab(2) As String
    Dim fm6_Netsuryo_Tab(4) As String
    Dim fm6_NetsuSeki_Tab(2) As String
    Dim fm6_Energy_Tab(2) As String
    Dim fm6_Mode_Tab(2) As String
    Dim fm6_Operate_Tab(3) As String
    Dim fm6_MeasRyu_Tab(2) As String
    Dim fm6_SendTemp_Tab(2) As String
    Dim fm6_RetTemp_Tab(2) As String
    ''' <summary>
    ''' Starts False, just as the Short counters above start at 0, until other code of the form sets
    ''' it.
    ''' </summary>
    Dim mblnWriteFlag As Boolean
    Dim fm6_Unt_Tab(2) As String
    Dim fm6_Time_Set(3) As String
    Dim fm6_Meas_Mothod(2) As String
    Dim fm6_Print_Key(2) As String
    Dim fm6_Off_Light(2) As String
    Dim fm6_AI_InOut(2) As String
    Dim fm6_AI1_Tab(4) As String
    Dim fm6_AI2_Tab(4) As String
    ''' <summary>
    ''' These seven records live as long as the form instance, one per display type.
    ''' </summary>
    Dim tSechi_Settei_Disp As TYPE_SECHI_SETTEI_DISP
    Dim tDen_Syosai_Disp As TYPE_DEN_SYOSAI_DISP
    Dim tRenge_Settei_Disp As TYPE_RENGE_SETTEI_DISP
    Dim tSekisan_Settei_Disp As TYPE_SEKISAN_SETTEI_DISP
    Dim tStatus_Settei_Disp As TYPE_STATUS_SETTEI_DISP
    Dim tHyoji_Settei_Disp As TYPE_HYOJI_SETTEI_DISP
    Dim tSystem_Settei_Disp As TYPE_SYSTEM_SETTEI_DISP
End Class

' Declares the settings form for sites. It holds the designer-created controls: site name and
' number boxes, three radio options, two grids with four text columns, three sets of save, read
' and set buttons, and a timer. It also holds per-form state. Each string table is declared by its
' upper bound, so fm6_RyuUnit_ITab(18) holds 19 entries (indices 0 through 18) and
' fm6_RyuSeki_MTab(8) holds 9. Because Option Strict is Off, implicit narrowing and late-bound
' calls compile here, so type mismatches show up only at run time.
Option Strict Off
Option Explicit On

Imports System.Threading
Imports C1.Win.C1Chart ' [10/30]表示期間対応

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form
#Region "Windows Form デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        ' MyBase.New must run before InitializeComponent so the Form base is ready before any
        ' control is created and added to it.
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call. On the finalizer path the
        ' components container is left alone, because its managed objects may already have been
        ' finalized.
        If Disposing Then
            ' The components field stays Nothing when the designer created nothing that needs it,
            ' so the guard avoids a null call.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths, so the window handle and child controls are
        ' released even when Disposing is False.
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses. Assigning a new control to the
    ''' field moves those bindings to it.
    ''' </summary>
    Public WithEvents CmdDel As System.Windows.Forms.Button
    Public WithEvents CmdAdd As System.Windows.Forms.Button
    Public WithEvents CmdSiteChange As System.Windows.Forms.Button
    Public WithEvents txtSiteName As System.Windows.Forms.TextBox
    Public WithEvents Option32 As System.Windows.Forms.RadioButton
    Public WithEvents Option31 As System.Windows.Forms.RadioButton
    Public WithEvents Option30 As System.Windows.Forms.RadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtSiteNum As System.Windows.Forms.TextBox
    Friend WithEvents lbSiteNum As System.Windows.Forms.Label
    Friend WithEvents txtSiteNum2 As System.Windows.Forms.TextBox
    Friend WithEvents lbSiteNum2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The Save, Read and Set buttons come in three parallel sets (no suffix, 2 and 3), each
    ''' WithEvents, so every button can have its own handler.
    ''' </summary>
    Friend WithEvents SaveParameter As System.Windows.Forms.Button
    Friend WithEvents ReadParameter As System.Windows.Forms.Button
    Friend WithEvents SetParameter As System.Windows.Forms.Button
    Friend WithEvents SaveParameter2 As System.Windows.Forms.Button
    Friend WithEvents ReadParameter2 As System.Windows.Forms.Button
    Friend WithEvents SetParameter2 As System.Windows.Forms.Button
    Friend WithEvents SaveParameter3 As System.Windows.Forms.Button
    Friend WithEvents ReadParameter3 As System.Windows.Forms.Button
    Friend WithEvents SetParameter3 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region

    '=========================================================================================
    '   以下fm1_set.frmより移植
    '=========================================================================================
    '----- 1-1.センサ伝播速度単位 -----
    Dim fm1_Vel_Tab(13) As String
    '----- 1-3.センサ伝播時間単位 -----
    Dim fm1_Rng_Tab(8) As String
    '----- 1-4.測定プログラム選択 -----
    Dim fm1_Hdr_Tab(17) As String
    '----- 1-5.設定表示切替 -----
    Dim fm1_Set_Tab(2) As String
    '----- 1-6.トランス電圧切替 -----
    Dim fm1_Vlt_Tab(4) As String
    '----- 1-7.センサー設置方法切替 -----
    Dim fm1_Ssr_Tab(17) As String

    '===================================================================================
    '   以下fm6_Set.frmより移植
    '===================================================================================
    '***********************  2.流量関連  *****************************
    '----- 2-1.流量単位 -----
    '       流量単位選択の為、特殊なデータ構造となっている
    Dim fm6_RyuUnit_MTab(18) As String
    '       	 I-unit 19
    Dim fm6_RyuUnit_ITab(18) As String
    '----- 2-2.流量a積算スケール -----
    Dim fm6_RyuSeki_MTab(8) As String
    '	M-unit 9
    Dim fm6_RyuSeki_ITab(9) As String
    '	I-unit 10
    '----- 2-4.温度単位 -----
    Dim fm6_Temp_MTab(2) As String
    '  M-unit 3
    Dim fm6_Temp_ITab(2) As String
    '	I-unit 3

    '***********************  3.熱量関連  *****************************
    '----- 3-1.流量単位 -----
    Dim fm6_Netsuryo_Tab(7) As String
    '----- 3-2.積算スケール -----
    Dim fm6_NetsuSeki_Tab(7) As String
    '----- 3-3.熱エネルギーユニット -----
    Dim fm6_Energy_Tab(2) As String
    '----- 固有変数 -----
    Private fmSite_Num As Short
    '現在接続してるメインフロー計の台数であり、コンボボックスの内容として使用する
    Private fmSite_max_Cnt As Short
    'スイッチ動作用

    Private rinf As Integer
    ''' <summary>
    ''' Kept apart from fmSite_Num, which is a Short, so array index arithmetic uses the wider
    ''' Integer range.
    ''' </summary>
    Private G_Site_Num As Integer ' 配列計算に使用(Labelからの読込情報を使用)
    Private G_Site_Name As String ' Labelの部分に表示する為の変数

    'DEBUG 2007.8.11
    Private mblnWriteFlag As Boolean


    ' GetiniFileNameで取得したサイト番号を書き換える場合があるので、
    ' 現在のサイト番号を退避する変数を追加
    Dim Now_SiteNum As Integer

    Public Continue_Read As Boolean

    Private Beforetxt As String
    Private UP_Flg As Integer
End Class

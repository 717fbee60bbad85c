' Computes one transducer spacing figure from pipe, lining, fluid and sensor choices and shows it
' in the red result boxes. On load it fills captions from the resource table, picks metric or inch
' units and input ranges through SubGetUnitForm1 and SubGetUnitRange, fills the combo boxes from
' count-prefixed string tables, and builds the per-material speed tables and the per-sensor record
' table fm1_Ssr_Typ. The combo handlers switch dependent text boxes between read-only (value taken
' from a table) and editable (value typed), and the Leave handlers range-check typed values
' against mUnitRange. ExecuteCalc_Click reads that read-only state to pick table or typed values,
' converts inch inputs to metric, applies refraction angles through FncASin, and converts the
' result back for display.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmCalc
	Inherits System.Windows.Forms.Form
	
	
	'***********************************************************************
	'   Proc    : Definition Of Variable
	'***********************************************************************
	
	'ユニットフォーム文字列
	Dim mUnitForm1(3) As String
	'速度テーブル
	Dim fm1_Vel_Tab(13) As String
	'ヘッダタブル
	Dim fm1_Hdr_Tab(18) As String
	'ライニング材質テーブル
	Dim fm1_Rng_Tab(8) As String
	'取付け法テーブル
	Dim fm1_Mtd_Tab(3) As String
	'センサー取付け法テーブル
	Dim fm1_Set_Tab(4) As String
	'トランスデューサー配置法テーブル
	Dim fm1_Vlt_Tab(5) As String
	'センサーテーブル
	Dim fm1_Ssr_Tab(17) As String
	
	'テーブルの要素数
	Dim fm1_Num As Short
	''' <summary>
	''' fm1_Num and fm1_max_Cnt are reused by every combo-filling loop in frmCalc_Load: fm1_max_Cnt
	''' takes element 0 of a string table, which holds that table's item count as text, and fm1_Num
	''' walks elements 1 to that count, so combo index n shows table element n+1.
	''' </summary>
	Dim fm1_max_Cnt As Short
	
	
	''' <summary>
	''' Starts as a copy of the default control font; frmCalc_Load replaces it with a 12- or
	''' 14-point version, chosen by INI_LANG_FLAG, for the lblRequired markers.
	''' </summary>
	Dim Fnt As Font = CType(Control.DefaultFont.Clone, Font)
	
	
	'単位変換定数
	Const DBL_INCH_RATE As Double = 0.0393700787
	''' <summary>
	''' Millimetres times DBL_INCH_RATE give inches and metres per second times DBL_FT_RATE give
	''' feet per second; the convert functions divide by the same rates for the reverse, so 1 inch
	''' becomes about 25.4 mm and 3280 ft/s about 999.7 m/s.
	''' </summary>
	Const DBL_FT_RATE As Double = 3.28083989
	
	''' <summary>
	''' Min and Max are kept as strings so they can be shown in the range captions exactly as
	''' written and parsed with CDbl only when a Leave handler checks an entry.
	''' </summary>
	Private Structure TP_UNIT_RANGE
		'最小値
		Dim Min As String
		'最大値
		Dim Max As String
	End Structure
	
	''' <summary>
	''' Index use in this form: 0 outer diameter, 1 shared by TRANS_FREQUENCYText and
	''' LINING_S_VText, 2 wall thickness, 3 fluid speed, 4 lining thickness; filled by
	''' SubGetUnitRange before any caption or check reads it.
	''' </summary>
	Private mUnitRange(4) As TP_UNIT_RANGE
	
	''' <summary>
	''' Metric speeds indexed by PIPE_MATERIALCombo.SelectedIndex; ExecuteCalc_Click reads an entry
	''' only while TRANS_FREQUENCYText is read-only, and a typed value is converted to the same
	''' metric unit.
	''' </summary>
	Private fm1_Vel_Ons(10) As Integer
	''' <summary>
	''' Indexed by LINING_MATERIALCombo.SelectedIndex; entry 0 is 0, so with the first lining item
	''' ExecuteCalc_Click skips the lining refraction and the lining term stays 0.
	''' </summary>
	Private fm1_Rng_Ons(7) As Integer
	''' <summary>
	''' Indexed by KIND_OF_FLUIDCombo.SelectedIndex and read by ExecuteCalc_Click while
	''' FLUID_S_VText is read-only.
	''' </summary>
	Private fm1_Hdr_Ons(16) As Double
	
	'センサータイプ
	Private Structure TP_SSR_TYP
		'名称
		Dim Name_Renamed As String
		'周波数
		Dim Frequency As Double
		'楔の音速
		Dim KusabiOns As Integer
		'入射角
		Dim NyushaKaku As Short
		'測線
		Dim Sokusen As Double
		'楔高さ
		Dim KusabiHight As Double
		'楔長さ
		Dim KusabiLen As Double
		'オフセット
		Dim Offset As Double
	End Structure
	
	''' <summary>
	''' One record per SENSOR_TYPECombo item, indexed by SelectedIndex 0 to 16; KusabiOns,
	''' NyushaKaku, KusabiLen and Offset feed the spacing formula in ExecuteCalc_Click, with lengths
	''' on the same millimetre scale as the metric inputs.
	''' </summary>
	Private fm1_Ssr_Typ(17) As TP_SSR_TYP
	
	'************************************************************************
	'   Proc    : Execute Loading
	'************************************************************************
	Private Sub frmCalc_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		
		' Each caption is looked up by the key "str" plus BASE plus an offset, so BASE selects the
		' string set; combo items and message texts below use the same scheme.
		OUTER_DIAMETER.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1240)
		PIPE_MATERIAL.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2060)
		WALL_THICKNESS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2880)
		TRANS_FREQUENCY.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2050)
		LINING_MATERIAL.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1120)
		LINING_THICKNESS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1110)
		LINING_S_V.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1100)
		KIND_OF_FLUID.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2210)
		FLUID_S_V.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2200)
		SENSOR_MOUNT.Text = My.Resources.ResourceManager.GetString("str" & BASE + 790)
		SENSOR_TYPE.Text = My.Resources.ResourceManager.GetString("str" & BASE + 800)
		MOUNT_SIZE1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1380) & "1"
		MOUNT_SIZE2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1380) & "2"
		ExecuteCalc.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3922)
		fraResult.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3926)
		Me.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1382)
		'*** ﾕﾆｯﾄﾌｫｰﾑ取得  ***
		Call SubGetUnitForm1(UNIT_FLAG)
		' These unit captions read mUnitForm1, so they depend on the SubGetUnitForm1 call just
		' above having run first.
		Label8(0).Text = "[" & mUnitForm1(0) & "]"
		Label8(1).Text = "[" & mUnitForm1(0) & "]"
		Label2(0).Text = "[" & mUnitForm1(0) & "]"
		Label1(0).Text = "[" & mUnitForm1(1) & "]"
		Label1(1).Text = "[" & mUnitForm1(1) & "]"
		Label12(0).Text = "[" & mUnitForm1(1) & "]"
		Label4.Text = "[" & mUnitForm1(0) & "]"
		
		'*** ﾕﾆｯﾄﾚﾝｼﾞ取得
		Call SubGetUnitRange(UNIT_FLAG)
		' Range captions join the stored strings directly, e.g. metric gives "6.00-6200.00mm";
		' LINING_S_V_RANGE reuses index 1, the same range TRANS_FREQUENCYText is checked against.
		OUTER_DIAMETER_RANGE.Text = mUnitRange(0).Min & "-" & mUnitRange(0).Max & mUnitForm1(0)
		TRANS_FREQUENCY_RANGE.Text = mUnitRange(1).Min & "-" & mUnitRange(1).Max & mUnitForm1(1)
		WALL_THICKNESS_RANGE.Text = mUnitRange(2).Min & "-" & mUnitRange(2).Max & mUnitForm1(0)
		LINING_S_V_RANGE.Text = mUnitRange(1).Min & "-" & mUnitRange(1).Max & mUnitForm1(1)
		LINING_THICKNESS_RANGE.Text = mUnitRange(4).Min & "-" & mUnitRange(4).Max & mUnitForm1(0)
		FLUID_S_V_RANGE.Text = mUnitRange(3).Min & "-" & mUnitRange(3).Max & mUnitForm1(1)
		
		'***************************************************************
		'   配管材質共通テーブルをセットする。
		'***************************************************************
		fm1_Vel_Tab(0) = "13" '要素数(0要素,13要素)
		' Thirteen pipe items; the loop below adds elements 1 to 13, and combo index 12, the last
		' item, is the one PIPE_MATERIALCombo_SelectedIndexChanged makes editable.
		fm1_Vel_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 2760)
		fm1_Vel_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2770)
		fm1_Vel_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 2780)
		fm1_Vel_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 2790)
		fm1_Vel_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 2800)
		fm1_Vel_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 2810)
		fm1_Vel_Tab(7) = My.Resources.ResourceManager.GetString("str" & BASE + 2820)
		fm1_Vel_Tab(8) = My.Resources.ResourceManager.GetString("str" & BASE + 2830)
		fm1_Vel_Tab(9) = My.Resources.ResourceManager.GetString("str" & BASE + 2840)
		fm1_Vel_Tab(10) = My.Resources.ResourceManager.GetString("str" & BASE + 2850)
		fm1_Vel_Tab(11) = My.Resources.ResourceManager.GetString("str" & BASE + 2860)
		fm1_Vel_Tab(12) = My.Resources.ResourceManager.GetString("str" & BASE + 2861)
		fm1_Vel_Tab(13) = My.Resources.ResourceManager.GetString("str" & BASE + 2870)
		
		'***************************************************************
		'   ヘッダテーブルをセットする。
		'***************************************************************
		fm1_Hdr_Tab(0) = "17"
		' Seventeen fluid items; combo index 16, the last, is the one that unlocks FLUID_S_VText.
		fm1_Hdr_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 2950)
		fm1_Hdr_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2960)
		fm1_Hdr_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 2970)
		fm1_Hdr_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 2980)
		fm1_Hdr_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 2990)
		fm1_Hdr_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 3000)
		fm1_Hdr_Tab(7) = My.Resources.ResourceManager.GetString("str" & BASE + 3010)
		fm1_Hdr_Tab(8) = My.Resources.ResourceManager.GetString("str" & BASE + 3020)
		fm1_Hdr_Tab(9) = My.Resources.ResourceManager.GetString("str" & BASE + 3030)
		fm1_Hdr_Tab(10) = My.Resources.ResourceManager.GetString("str" & BASE + 3040)
		fm1_Hdr_Tab(11) = My.Resources.ResourceManager.GetString("str" & BASE + 3050)
		fm1_Hdr_Tab(12) = My.Resources.ResourceManager.GetString("str" & BASE + 3060)
		fm1_Hdr_Tab(13) = My.Resources.ResourceManager.GetString("str" & BASE + 3070)
		fm1_Hdr_Tab(14) = My.Resources.ResourceManager.GetString("str" & BASE + 3080)
		fm1_Hdr_Tab(15) = My.Resources.ResourceManager.GetString("str" & BASE + 3090)
		fm1_Hdr_Tab(16) = My.Resources.ResourceManager.GetString("str" & BASE + 3100)
		fm1_Hdr_Tab(17) = My.Resources.ResourceManager.GetString("str" & BASE + 2870) 'その他
		
		'***************************************************************
		'   ライニング材質テーブルをセットする。
		'***************************************************************
		fm1_Rng_Tab(0) = "8"
		' Eight lining items; combo index 0 locks both lining boxes and index 7, the last, unlocks
		' both.
		fm1_Rng_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 2890)
		fm1_Rng_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2900)
		fm1_Rng_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 2910)
		fm1_Rng_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 2920)
		fm1_Rng_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 2930)
		fm1_Rng_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 2940)
		fm1_Rng_Tab(7) = My.Resources.ResourceManager.GetString("str" & BASE + 4460)
		fm1_Rng_Tab(8) = My.Resources.ResourceManager.GetString("str" & BASE + 2870) 'その他
		
		'***************************************************************
		'   センサー取付け法テーブルをセットする。
		'***************************************************************
		fm1_Set_Tab(0) = "2"
		' With two items here, SENSOR_MOUNTCombo.SelectedIndex selects Case 0 or Case 1 in
		' ExecuteCalc_Click.
		fm1_Set_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 3140)
		fm1_Set_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 3150)
		
		'***************************************************************
		'   トランスデューサー配置法テーブルをセットする。(未使用)
		'***************************************************************
		fm1_Vlt_Tab(0) = "4"
		fm1_Vlt_Tab(1) = "20"
		fm1_Vlt_Tab(2) = "40"
		fm1_Vlt_Tab(3) = "80"
		fm1_Vlt_Tab(4) = "160"
		
		'***************************************************************
		'   センサーテーブルをセットする。
		'***************************************************************
		fm1_Ssr_Tab(0) = "17"
		' Sensor names in combo order; each name's combo index is one less than its element here
		' and is also its index into fm1_Ssr_Typ, so FLS_12 and FLS_22 are combo indices 11 and
		' 12.
		fm1_Ssr_Tab(1) = "FLD12"
		fm1_Ssr_Tab(2) = "FLD22"
		fm1_Ssr_Tab(3) = "FLD32"
		fm1_Ssr_Tab(4) = "FLD41"
		fm1_Ssr_Tab(5) = "FLD51"
		fm1_Ssr_Tab(6) = "FLW11/FSG31"
		fm1_Ssr_Tab(7) = "FLW12/FSG32"
		fm1_Ssr_Tab(8) = "FLW32"
		fm1_Ssr_Tab(9) = "FLW41/FSG41"
		fm1_Ssr_Tab(10) = "FLW51/FSG51"
		fm1_Ssr_Tab(11) = "FLW50/FSG50"
		fm1_Ssr_Tab(12) = "FLS_12"
		fm1_Ssr_Tab(13) = "FLS_22"
		fm1_Ssr_Tab(14) = "FSW12"
		fm1_Ssr_Tab(15) = "FSW21"
		fm1_Ssr_Tab(16) = "FSW40"
		fm1_Ssr_Tab(17) = "FSW50"
		
		'***************************************************************
		'   配管材質ｺﾝﾎﾞボックステーブルをセットする
		'***************************************************************
		Me.PIPE_MATERIALCombo.Items.Clear()
		fm1_max_Cnt = CShort(Me.fm1_Vel_Tab(0))
		For fm1_Num = 1 To fm1_max_Cnt
			Me.PIPE_MATERIALCombo.Items.Add((Me.fm1_Vel_Tab(fm1_Num)))
		Next fm1_Num
		Me.PIPE_MATERIALCombo.SelectedIndex = -1
		
		'***************************************************************
		'   流体種類ｺﾝﾎﾞボックステーブルをセットする
		'***************************************************************
		Me.KIND_OF_FLUIDCombo.Items.Clear()
		fm1_max_Cnt = CShort(Me.fm1_Hdr_Tab(0))
		For fm1_Num = 1 To fm1_max_Cnt
			Me.KIND_OF_FLUIDCombo.Items.Add((Me.fm1_Hdr_Tab(fm1_Num)))
		Next fm1_Num
		Me.KIND_OF_FLUIDCombo.SelectedIndex = -1
		
		'***************************************************************
		'   ライニング材質ｺﾝﾎﾞボックステーブルをセットする
		'***************************************************************
		Me.LINING_MATERIALCombo.Items.Clear()
		fm1_max_Cnt = CShort(Me.fm1_Rng_Tab(0))
		For fm1_Num = 1 To fm1_max_Cnt
			Me.LINING_MATERIALCombo.Items.Add((Me.fm1_Rng_Tab(fm1_Num)))
		Next fm1_Num
		Me.LINING_MATERIALCombo.SelectedIndex = -1
		
		'***************************************************************
		'   センサー取付法ｺﾝﾎﾞボックステーブルをセットする
		'***************************************************************
		Me.SENSOR_MOUNTCombo.Items.Clear()
		fm1_max_Cnt = CShort(Me.fm1_Set_Tab(0))
		For fm1_Num = 1 To fm1_max_Cnt
			Me.SENSOR_MOUNTCombo.Items.Add((Me.fm1_Set_Tab(fm1_Num)))
		Next fm1_Num
		Me.SENSOR_MOUNTCombo.SelectedIndex = -1
		
		'***************************************************************
		'   センサータイプｺﾝﾎﾞボックステーブルをセットする
		'***************************************************************
		Me.SENSOR_TYPECombo.Items.Clear()
		fm1_max_Cnt = CShort(Me.fm1_Ssr_Tab(0))
		For fm1_Num = 1 To fm1_max_Cnt
			Me.SENSOR_TYPECombo.Items.Add((Me.fm1_Ssr_Tab(fm1_Num)))
		Next fm1_Num
		Me.SENSOR_TYPECombo.SelectedIndex = -1
		
		txtResult1Text.ForeColor = System.Drawing.Color.Red
		txtResult2Text.ForeColor = System.Drawing.Color.Red
		
		'*** フォントの設定 ***
		If INI_LANG_FLAG = 0 Then
			Fnt = VB6.FontChangeSize(Fnt, 12)
		Else
			Fnt = VB6.FontChangeSize(Fnt, 14)
		End If
		' Eleven markers, lblRequired(0) to (10); the combo handlers later enable or disable
		' entries 2, 7, 8 and 10 to match which optional boxes are editable.
		For i = 0 To 10
			lblRequired(i).Text = "*"
			lblRequired(i).Font = Fnt
		Next i
		
		lblInputRequired.Text = "* : " & My.Resources.ResourceManager.GetString("str" & BASE + 1967)
		
		' Lists the two sensor types that ExecuteCalc_Click handles in its separate Case 11, 12
		' branch.
		lblMount2Sensor.Text = "(FLS_12,FLS_22)"
		
		'センサーのキャリブレーションデータを構築する
		fm1_Vel_Ons(0) = 3000
		' Speeds are stored by combo index, not by string-table element: fm1_Vel_Ons(0) belongs to
		' the first pipe item, which is fm1_Vel_Tab(1).
		fm1_Vel_Ons(1) = 3141
		fm1_Vel_Ons(2) = 2307
		fm1_Vel_Ons(3) = 2260
		fm1_Vel_Ons(4) = 2604
		fm1_Vel_Ons(5) = 3080
		fm1_Vel_Ons(6) = 2505
		fm1_Vel_Ons(7) = 3000
		fm1_Vel_Ons(8) = 2307
		fm1_Vel_Ons(9) = 2307
		fm1_Vel_Ons(10) = 2644
		
		' A 0 speed for the first lining item makes ExecuteCalc_Click skip FncASin, so FAI22 and
		' Offset_MM stay 0.
		fm1_Rng_Ons(0) = 0
		fm1_Rng_Ons(1) = 2505
		fm1_Rng_Ons(2) = 3000
		fm1_Rng_Ons(3) = 1510
		fm1_Rng_Ons(4) = 1240
		fm1_Rng_Ons(5) = 3280
		fm1_Rng_Ons(6) = 2307
		fm1_Rng_Ons(7) = 3700
		
		fm1_Hdr_Ons(0) = 1440
		fm1_Hdr_Ons(1) = 1522
		fm1_Hdr_Ons(2) = 1487
		fm1_Hdr_Ons(3) = 1376
		fm1_Hdr_Ons(4) = 1180
		fm1_Hdr_Ons(5) = 1327
		fm1_Hdr_Ons(6) = 904
		fm1_Hdr_Ons(7) = 1230
		fm1_Hdr_Ons(8) = 1668
		fm1_Hdr_Ons(9) = 1338
		fm1_Hdr_Ons(10) = 1497
		fm1_Hdr_Ons(11) = 1122
		fm1_Hdr_Ons(12) = 1325
		fm1_Hdr_Ons(13) = 1530
		fm1_Hdr_Ons(14) = 1250
		fm1_Hdr_Ons(15) = 1390
		fm1_Hdr_Ons(16) = 414
		
		fm1_Ssr_Typ(0).Name_Renamed = "小型"
		fm1_Ssr_Typ(1).Name_Renamed = "小口径"
		fm1_Ssr_Typ(2).Name_Renamed = "高温用"
		fm1_Ssr_Typ(3).Name_Renamed = "中型"
		fm1_Ssr_Typ(4).Name_Renamed = "大型"
		fm1_Ssr_Typ(5).Name_Renamed = "小型"
		fm1_Ssr_Typ(6).Name_Renamed = "小型"
		fm1_Ssr_Typ(7).Name_Renamed = "高温用"
		fm1_Ssr_Typ(8).Name_Renamed = "中型"
		fm1_Ssr_Typ(9).Name_Renamed = "大型"
		fm1_Ssr_Typ(10).Name_Renamed = "大型"
		fm1_Ssr_Typ(11).Name_Renamed = "M-Flow"
		fm1_Ssr_Typ(12).Name_Renamed = "M-Flow"
		fm1_Ssr_Typ(13).Name_Renamed = "小口径"
		fm1_Ssr_Typ(14).Name_Renamed = "小型"
		fm1_Ssr_Typ(15).Name_Renamed = "中型"
		fm1_Ssr_Typ(16).Name_Renamed = "大型"
		
		'*** ｾﾝｻ周波数 ***
		fm1_Ssr_Typ(0).Frequency = 2
		fm1_Ssr_Typ(1).Frequency = 2
		fm1_Ssr_Typ(2).Frequency = 2
		fm1_Ssr_Typ(3).Frequency = 1
		fm1_Ssr_Typ(4).Frequency = 1
		fm1_Ssr_Typ(5).Frequency = 1
		fm1_Ssr_Typ(6).Frequency = 2
		fm1_Ssr_Typ(7).Frequency = 2
		fm1_Ssr_Typ(8).Frequency = 1
		fm1_Ssr_Typ(9).Frequency = 1
		fm1_Ssr_Typ(10).Frequency = 0.5
		fm1_Ssr_Typ(11).Frequency = 2
		fm1_Ssr_Typ(12).Frequency = 2
		fm1_Ssr_Typ(13).Frequency = 2
		fm1_Ssr_Typ(14).Frequency = 1
		fm1_Ssr_Typ(15).Frequency = 0.5
		fm1_Ssr_Typ(16).Frequency = 0.5
		
		'*** 楔の音速 ***
		fm1_Ssr_Typ(0).KusabiOns = 2500
		' KusabiOns is the divisor in every refraction step of ExecuteCalc_Click, so each record
		' needs a positive value for the ratio to stay finite.
		fm1_Ssr_Typ(1).KusabiOns = 2500
		fm1_Ssr_Typ(2).KusabiOns = 2830
		fm1_Ssr_Typ(3).KusabiOns = 2505
		fm1_Ssr_Typ(4).KusabiOns = 2505
		fm1_Ssr_Typ(5).KusabiOns = 2505
		fm1_Ssr_Typ(6).KusabiOns = 2505
		fm1_Ssr_Typ(7).KusabiOns = 2830
		fm1_Ssr_Typ(8).KusabiOns = 2505
		fm1_Ssr_Typ(9).KusabiOns = 2505
		fm1_Ssr_Typ(10).KusabiOns = 2505
		fm1_Ssr_Typ(11).KusabiOns = 2500
		fm1_Ssr_Typ(12).KusabiOns = 2500
		fm1_Ssr_Typ(13).KusabiOns = 2500
		fm1_Ssr_Typ(14).KusabiOns = 2505
		fm1_Ssr_Typ(15).KusabiOns = 2505
		fm1_Ssr_Typ(16).KusabiOns = 2505
		
		'*** 入射角 ***
		fm1_Ssr_Typ(0).NyushaKaku = 42
		' Whole-degree angles, converted to radians in ExecuteCalc_Click; 42 degrees is about
		' 0.733 rad.
		fm1_Ssr_Typ(1).NyushaKaku = 42
		fm1_Ssr_Typ(2).NyushaKaku = 49
		fm1_Ssr_Typ(3).NyushaKaku = 42
		fm1_Ssr_Typ(4).NyushaKaku = 42
		fm1_Ssr_Typ(5).NyushaKaku = 42
		fm1_Ssr_Typ(6).NyushaKaku = 42
		fm1_Ssr_Typ(7).NyushaKaku = 49
		fm1_Ssr_Typ(8).NyushaKaku = 42
		fm1_Ssr_Typ(9).NyushaKaku = 42
		fm1_Ssr_Typ(10).NyushaKaku = 42
		fm1_Ssr_Typ(11).NyushaKaku = 42
		fm1_Ssr_Typ(12).NyushaKaku = 42
		fm1_Ssr_Typ(13).NyushaKaku = 42
		fm1_Ssr_Typ(14).NyushaKaku = 42
		fm1_Ssr_Typ(15).NyushaKaku = 42
		fm1_Ssr_Typ(16).NyushaKaku = 42
		
		'*** 測線 ***
		fm1_Ssr_Typ(0).Sokusen = 8.342923
		fm1_Ssr_Typ(1).Sokusen = 8.342923
		fm1_Ssr_Typ(2).Sokusen = 12.194025
		fm1_Ssr_Typ(3).Sokusen = 13.456327
		fm1_Ssr_Typ(4).Sokusen = 24.490516
		fm1_Ssr_Typ(5).Sokusen = 13.456327
		fm1_Ssr_Typ(6).Sokusen = 6.728164
		fm1_Ssr_Typ(7).Sokusen = 12.194025
		fm1_Ssr_Typ(8).Sokusen = 13.456327
		fm1_Ssr_Typ(9).Sokusen = 24.490516
		fm1_Ssr_Typ(10).Sokusen = 24.490516
		fm1_Ssr_Typ(11).Sokusen = 8.854263
		fm1_Ssr_Typ(12).Sokusen = 8.854263
		fm1_Ssr_Typ(13).Sokusen = 12
		fm1_Ssr_Typ(14).Sokusen = 14.5
		fm1_Ssr_Typ(15).Sokusen = 28
		fm1_Ssr_Typ(16).Sokusen = 28
		
		'*** 楔の高さ ***
		fm1_Ssr_Typ(0).KusabiHight = 6.2
		fm1_Ssr_Typ(1).KusabiHight = 6.2
		fm1_Ssr_Typ(2).KusabiHight = 8
		fm1_Ssr_Typ(3).KusabiHight = 10
		fm1_Ssr_Typ(4).KusabiHight = 18.2
		fm1_Ssr_Typ(5).KusabiHight = 10
		fm1_Ssr_Typ(6).KusabiHight = 5
		fm1_Ssr_Typ(7).KusabiHight = 8
		fm1_Ssr_Typ(8).KusabiHight = 10
		fm1_Ssr_Typ(9).KusabiHight = 18.2
		fm1_Ssr_Typ(10).KusabiHight = 18.2
		fm1_Ssr_Typ(11).KusabiHight = 6.58
		fm1_Ssr_Typ(12).KusabiHight = 6.58
		fm1_Ssr_Typ(13).KusabiHight = 8.92
		fm1_Ssr_Typ(14).KusabiHight = 10.78
		fm1_Ssr_Typ(15).KusabiHight = 20.81
		fm1_Ssr_Typ(16).KusabiHight = 20.81
		
		'*** 楔の長さ ***
		fm1_Ssr_Typ(0).KusabiLen = 5.58
		' KusabiLen is added inside the doubled term of every mount case in ExecuteCalc_Click.
		fm1_Ssr_Typ(1).KusabiLen = 5.58
		fm1_Ssr_Typ(2).KusabiLen = 9.2
		fm1_Ssr_Typ(3).KusabiLen = 9.07
		fm1_Ssr_Typ(4).KusabiLen = 16.4
		fm1_Ssr_Typ(5).KusabiLen = 9.07
		fm1_Ssr_Typ(6).KusabiLen = 4.5
		fm1_Ssr_Typ(7).KusabiLen = 9.2
		fm1_Ssr_Typ(8).KusabiLen = 9.07
		fm1_Ssr_Typ(9).KusabiLen = 16.4
		fm1_Ssr_Typ(10).KusabiLen = 16.4
		fm1_Ssr_Typ(11).KusabiLen = 5.92
		fm1_Ssr_Typ(12).KusabiLen = 5.92
		fm1_Ssr_Typ(13).KusabiLen = 8.03
		fm1_Ssr_Typ(14).KusabiLen = 9.7
		fm1_Ssr_Typ(15).KusabiLen = 18.74
		fm1_Ssr_Typ(16).KusabiLen = 18.74
		
		'*** オフセット ***
		fm1_Ssr_Typ(0).Offset = 16.4
		' Offset is subtracted twice in every mount case, so a large Offset with a small pipe can
		' push the result below zero, where it is clamped to 0.
		fm1_Ssr_Typ(1).Offset = 13.9
		fm1_Ssr_Typ(2).Offset = 20.2
		fm1_Ssr_Typ(3).Offset = 27
		fm1_Ssr_Typ(4).Offset = 16.4
		fm1_Ssr_Typ(5).Offset = 27
		fm1_Ssr_Typ(6).Offset = 13.5
		fm1_Ssr_Typ(7).Offset = 20.2
		fm1_Ssr_Typ(8).Offset = 27
		fm1_Ssr_Typ(9).Offset = 16.4
		fm1_Ssr_Typ(10).Offset = 16.4
		fm1_Ssr_Typ(11).Offset = 6.46
		fm1_Ssr_Typ(12).Offset = 6.46
		fm1_Ssr_Typ(13).Offset = 8.03
		fm1_Ssr_Typ(14).Offset = 9.7
		fm1_Ssr_Typ(15).Offset = 18.74
		fm1_Ssr_Typ(16).Offset = 18.74
		
		
		'初期設定
		PIPE_MATERIALCombo.SelectedIndex = 0
		SENSOR_MOUNTCombo.SelectedIndex = 0 'V
		SENSOR_TYPECombo.SelectedIndex = 0
		LINING_MATERIALCombo.SelectedIndex = 0 '"なし"
		KIND_OF_FLUIDCombo.SelectedIndex = 0
		With TRANS_FREQUENCYText
			.ReadOnly = True
			' &H8000000F is the colour every handler pairs with ReadOnly = True and &H80000005 the
			' one paired with ReadOnly = False, so a box's colour shows whether ExecuteCalc_Click
			' takes its text or a table value.
			.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
		End With
		With LINING_S_VText
			.ReadOnly = True
			.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
		End With
		With LINING_THICKNESSText
			.ReadOnly = True
			.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
		End With
		With FLUID_S_VText
			.ReadOnly = True
			.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
		End With
		' MaxLength fits the widest value in each range: in inch mode the speed maximum 12140 ft/s
		' needs five characters, while the fluid maximum 8203 ft/s still fits in four.
		If UNIT_FLAG = 0 Then
			OUTER_DIAMETERText.MaxLength = 7
			TRANS_FREQUENCYText.MaxLength = 4
			WALL_THICKNESSText.MaxLength = 6
			LINING_S_VText.MaxLength = 4
			LINING_THICKNESSText.MaxLength = 6
			FLUID_S_VText.MaxLength = 4
		Else
			OUTER_DIAMETERText.MaxLength = 7
			TRANS_FREQUENCYText.MaxLength = 5
			WALL_THICKNESSText.MaxLength = 6
			LINING_S_VText.MaxLength = 5
			LINING_THICKNESSText.MaxLength = 6
			FLUID_S_VText.MaxLength = 4
		End If
		
		Call Font_Set(Me.Controls)
		
	End Sub
	
	''' <summary>
	''' Runs when focus leaves the box: a chkNumeric result below zero is treated as unparseable
	''' text, 1 as empty and accepted, and anything else is compared numerically with mUnitRange(3),
	''' bounds included; on failure the text is selected, a message shown and focus returned.
	''' </summary>
	Private Sub FLUID_S_VText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FLUID_S_VText.Leave
		Dim I As Integer
		With Me.FLUID_S_VText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				' Selecting the whole text lets the next keystroke replace the bad entry once
				' focus is back.
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(3).Min)) Or (CDbl(.Text) > CDbl(mUnitRange(3).Max)) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Same check as FLUID_S_VText_Leave but against mUnitRange(1), the range shared with
	''' TRANS_FREQUENCYText; in metric mode 900 fails and 3700 passes.
	''' </summary>
	Private Sub LINING_S_VText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_S_VText.Leave
		Dim I As Integer
		With Me.LINING_S_VText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(1).Min)) Or (CDbl(.Text) > CDbl(mUnitRange(1).Max)) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Same check against mUnitRange(4); in metric mode 0.01 to 100.00 mm is accepted.
	''' </summary>
	Private Sub LINING_THICKNESSText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_THICKNESSText.Leave
		Dim I As Integer
		With Me.LINING_THICKNESSText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(4).Min)) Or (CDbl(.Text) > CDbl(mUnitRange(4).Max)) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Same check against mUnitRange(0); in metric mode 5 is rejected and 6 accepted.
	''' </summary>
	Private Sub OUTER_DIAMETERText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTER_DIAMETERText.Leave
		Dim I As Integer
		With Me.OUTER_DIAMETERText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(0).Min)) Or (CDbl(.Text) > CDbl(mUnitRange(0).Max)) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Same check against mUnitRange(1), although this box feeds the pipe speed in
	''' ExecuteCalc_Click.
	''' </summary>
	Private Sub TRANS_FREQUENCYText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRANS_FREQUENCYText.Leave
		Dim I As Integer
		With Me.TRANS_FREQUENCYText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(1).Min) Or (CDbl(.Text) > CDbl(mUnitRange(1).Max))) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Same check against mUnitRange(2); in metric mode 0.10 to 100.00 mm is accepted.
	''' </summary>
	Private Sub WALL_THICKNESSText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WALL_THICKNESSText.Leave
		Dim I As Integer
		With Me.WALL_THICKNESSText
			I = chkNumeric(.Text, Len(.Text))
			If I < 0 Then  'Enter Error
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.OkOnly)
				.Focus()
			ElseIf I = 1 Then 'Null
			ElseIf (CDbl(.Text) < CDbl(mUnitRange(2).Min) Or (CDbl(.Text) > CDbl(mUnitRange(2).Max))) Then 'Inuyre !!
				.SelectionStart = 0
				.SelectionLength = Len(.Text)
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3921), MsgBoxStyle.OkOnly)
				.Focus()
			End If
		End With
	End Sub
	''' <summary>
	''' Only the last pipe item, index 12, lets a speed be typed into TRANS_FREQUENCYText; every
	''' other item locks the box so ExecuteCalc_Click takes fm1_Vel_Ons by index, and lblRequired(2)
	''' is enabled only while typing is needed.
	''' </summary>
	Private Sub PIPE_MATERIALCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PIPE_MATERIALCombo.SelectedIndexChanged
		
        If PIPE_MATERIALCombo.SelectedIndex = 12 Then
            With Me.TRANS_FREQUENCYText
                .ReadOnly = False
                .BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
            End With
            Me.lblRequired(2).Enabled = True
        Else
            With Me.TRANS_FREQUENCYText
                .ReadOnly = True
                .BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
            End With
            Me.lblRequired(2).Enabled = False
        End If
        
    End Sub


	''' <summary>
	''' Three states: index 0 locks both lining boxes, index 7 unlocks both so speed and thickness
	''' are typed, and every other item locks only the speed, taken from fm1_Rng_Ons, while
	''' thickness must still be typed; lblRequired 7 and 8 follow the same pattern.
	''' </summary>
	Private Sub LINING_MATERIALCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_MATERIALCombo.SelectedIndexChanged
		
		If LINING_MATERIALCombo.SelectedIndex = 0 Then
			With Me.LINING_S_VText
				.ReadOnly = True
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			End With
			With Me.LINING_THICKNESSText
				.ReadOnly = True
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			End With
			Me.lblRequired.Item(7).Enabled = False
			Me.lblRequired.Item(8).Enabled = False
		ElseIf LINING_MATERIALCombo.SelectedIndex = 7 Then
			With Me.LINING_S_VText
				.ReadOnly = False
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
			End With
			With Me.LINING_THICKNESSText
				.ReadOnly = False
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
			End With
			Me.lblRequired.Item(7).Enabled = True
			Me.lblRequired.Item(8).Enabled = True
		Else
			
			With Me.LINING_S_VText
				.ReadOnly = True
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			End With
			
			With Me.LINING_THICKNESSText
				.ReadOnly = False
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
			End With
			Me.lblRequired.Item(7).Enabled = False
			Me.lblRequired.Item(8).Enabled = True
		End If
		
	End Sub
	
	
	''' <summary>
	''' Index 16, the last fluid item, unlocks FLUID_S_VText for a typed speed; any other item locks
	''' it so ExecuteCalc_Click uses fm1_Hdr_Ons by index.
	''' </summary>
	Private Sub KIND_OF_FLUIDCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KIND_OF_FLUIDCombo.SelectedIndexChanged
		If KIND_OF_FLUIDCombo.SelectedIndex = 16 Then
			With Me.FLUID_S_VText
				.ReadOnly = False
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H80000005)
			End With
			Me.lblRequired.Item(10).Enabled = True
		Else
			With Me.FLUID_S_VText
				.ReadOnly = True
				.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			End With
			Me.lblRequired.Item(10).Enabled = False
		End If
		
	End Sub
	
	
	'***********************************************************************
	'   Proc    : execute calculation
	'***********************************************************************
	Private Sub ExecuteCalc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExecuteCalc.Click
		' Any runtime error below, such as CDbl on text that is not a number, jumps to L0 and is
		' reported by its description.
		On Error GoTo L0
		Dim wPipeMaterial, wLingMaterial, wFluid As Short
		Dim mNissha, PI, SEN_ONS, Offset_MM, SOKUSEN1, NYUSHAKAKU1, FAI11, FAI22 As Double 'BV
		Dim LINING_THICKNESS, OUTER_DIAMETER, PIPE_THICKNESS, PIPE_ONS, LINING_ONS, FLUID_ONS As Double 'BV
		Dim CH1_TIME As Double
		Dim DIGIT As Short
		Dim scale As String
		Dim wSensorType As Short 'I2
		'***
		wSensorType = CShort(SENSOR_TYPECombo.SelectedIndex)
		wPipeMaterial = CShort(PIPE_MATERIALCombo.SelectedIndex)
		wLingMaterial = CShort(LINING_MATERIALCombo.SelectedIndex)
		wFluid = CShort(KIND_OF_FLUIDCombo.SelectedIndex)
		'***
		If (WALL_THICKNESSText.Text <> "") Then
			PIPE_THICKNESS = CDbl(WALL_THICKNESSText.Text)
			If UNIT_FLAG Then
				PIPE_THICKNESS = convertInch2Mm(PIPE_THICKNESS)
			End If
		End If
        ' Lining thickness is read only when a lining is chosen; with index 0 it stays 0 even if
        ' the box still holds text.
        If (wLingMaterial <> 0) Then
            If (LINING_THICKNESSText.Text <> "") Then
                LINING_THICKNESS = CDbl(LINING_THICKNESSText.Text)
                If UNIT_FLAG Then LINING_THICKNESS = convertInch2Mm(LINING_THICKNESS)
            End If
        End If
		If (OUTER_DIAMETERText.Text <> "") Then
			OUTER_DIAMETER = CDbl(OUTER_DIAMETERText.Text)
			If UNIT_FLAG Then
				OUTER_DIAMETER = convertInch2Mm(OUTER_DIAMETER)
			End If
		End If
		' The ReadOnly state set by PIPE_MATERIALCombo_SelectedIndexChanged picks the source:
		' locked means the table speed for the selected item, editable means the typed value,
		' converted from ft/s when UNIT_FLAG is set.
		If (TRANS_FREQUENCYText.ReadOnly = True) Then
            PIPE_ONS = fm1_Vel_Ons(wPipeMaterial)
		Else
			If (TRANS_FREQUENCYText.Text <> "") Then
				PIPE_ONS = CDbl(TRANS_FREQUENCYText.Text)
				If UNIT_FLAG Then
					PIPE_ONS = convertFt2M(PIPE_ONS)
				End If
			End If
		End If
		' Same source rule for the lining speed, driven by
		' LINING_MATERIALCombo_SelectedIndexChanged.
		If (LINING_S_VText.ReadOnly = True) Then
            LINING_ONS = fm1_Rng_Ons(wLingMaterial)
		Else
			If (LINING_S_VText.Text <> "") Then
				LINING_ONS = CDbl(LINING_S_VText.Text)
				If UNIT_FLAG Then
					LINING_ONS = convertFt2M(LINING_ONS)
				End If
			End If
		End If
		' Same source rule for the fluid speed, driven by KIND_OF_FLUIDCombo_SelectedIndexChanged.
		If (FLUID_S_VText.ReadOnly = True) Then
            FLUID_ONS = fm1_Hdr_Ons(wFluid)
		Else
			If (FLUID_S_VText.Text <> "") Then
				FLUID_ONS = CDbl(FLUID_S_VText.Text)
				If UNIT_FLAG Then
					FLUID_ONS = convertFt2M(FLUID_ONS)
				End If
			End If
		End If
		PI = 4 * System.Math.Atan(1)
		' Degrees to radians; 42 degrees gives about 0.733.
		NYUSHAKAKU1 = fm1_Ssr_Typ(wSensorType).NyushaKaku / 180 * PI
		' A zero speed skips FncASin and leaves the angle at 0, which makes the matching sideways
		' term 0.
		If (PIPE_ONS <> 0) Then
            ' Refraction from wedge into pipe: asin(pipe speed / wedge speed * sin(incidence)),
            ' which needs its argument between -1 and 1. Example: 3000 / 2500 * 0.669 = 0.803, an
            ' angle near 53.4 degrees, so a 5 mm wall gives mNissha = 5 * tan(53.4) ≈ 6.74 mm.
            FAI11 = FncASin(PIPE_ONS / fm1_Ssr_Typ(wSensorType).KusabiOns * System.Math.Sin(NYUSHAKAKU1))
		End If
		mNissha = PIPE_THICKNESS * System.Math.Tan(FAI11)
		If (LINING_ONS <> 0) Then
			' Same refraction for the lining; with no lining both FAI22 and LINING_THICKNESS stay
			' 0, so Offset_MM is 0.
			FAI22 = FncASin(LINING_ONS / fm1_Ssr_Typ(wSensorType).KusabiOns * System.Math.Sin(NYUSHAKAKU1))
		End If
		Offset_MM = LINING_THICKNESS * System.Math.Tan(FAI22)
		If (FLUID_ONS <> 0) Then
            ' Refraction into the fluid: 1440 / 2500 * 0.669 = 0.385, an angle near 22.7 degrees
            ' with tangent about 0.418.
            SOKUSEN1 = FncASin(FLUID_ONS / fm1_Ssr_Typ(wSensorType).KusabiOns * System.Math.Sin(NYUSHAKAKU1))
		End If
		' The inner bore is the outer diameter less twice the wall and lining: 100 mm outside with
		' a 5 mm wall leaves 90 mm, and 90 * 0.418 ≈ 37.6 mm of sideways travel across the fluid.
		CH1_TIME = (OUTER_DIAMETER - 2 * (PIPE_THICKNESS + LINING_THICKNESS)) * System.Math.Tan(SOKUSEN1)
		' Case 0 doubles the wedge, wall, lining and fluid terms together; the other cases double
		' only wedge, wall and lining and add the fluid term 1, 4 or 8 times. Continuing with
		' sensor 0 and Case 0: 2 * (5.58 + 6.74 + 0 + 37.6) - 2 * 16.4 ≈ 67.0 mm.
		Select Case (SENSOR_MOUNTCombo.SelectedIndex)
			Case 0
                SEN_ONS = 2 * (fm1_Ssr_Typ(wSensorType).KusabiLen + mNissha + Offset_MM + CH1_TIME) - 2 * fm1_Ssr_Typ(wSensorType).Offset
			Case 1
                SEN_ONS = 2 * (fm1_Ssr_Typ(wSensorType).KusabiLen + mNissha + Offset_MM) + CH1_TIME - 2 * fm1_Ssr_Typ(wSensorType).Offset
			Case 2
                SEN_ONS = 2 * (fm1_Ssr_Typ(wSensorType).KusabiLen + mNissha + Offset_MM) + 4 * CH1_TIME - 2 * fm1_Ssr_Typ(wSensorType).Offset
			Case 3
                SEN_ONS = 2 * (fm1_Ssr_Typ(wSensorType).KusabiLen + mNissha + Offset_MM) + 8 * CH1_TIME - 2 * fm1_Ssr_Typ(wSensorType).Offset
		End Select
		' A negative spacing is reported as 0.
		If (SEN_ONS < 0) Then
			SEN_ONS = 0
		End If
        ' Sensor indices 11 and 12 put the whole number of times 3 fits into txtResult2Text and
        ' cut the spacing down to that multiple of 3, so 67.04 gives 22 and 66; all other sensors
        ' format the FncRoundDown result with 2 decimals, or 3 in inch mode, and clear
        ' txtResult2Text.
        Select Case SENSOR_TYPECombo.SelectedIndex
            Case 11, 12 'FLS_12, FLS_22
                txtResult2Text.Text = Fix(SEN_ONS / 3)
                SEN_ONS = Fix(SEN_ONS / 3) * 3
                If UNIT_FLAG Then
                    DIGIT = 3
                    ' In inch mode the cut-down millimetre value is converted afterwards, so 66 mm
                    ' becomes about 2.598 inch, while the count in txtResult2Text stays based on
                    ' millimetres.
                    SEN_ONS = convertMm2Inch(SEN_ONS)
                    txtResult1Text.Text = FncRoundDown(SEN_ONS, DIGIT)
                Else
                    ' Metric shows the multiple of 3 as it is, without the number format used in
                    ' the other branch.
                    txtResult1Text.Text = (SEN_ONS)
                End If
            Case Else
                DIGIT = 2
                scale = "#,##0.00"
                If UNIT_FLAG Then
                    DIGIT = 3
                    scale = "#,##0.000"
                    SEN_ONS = convertMm2Inch(SEN_ONS)
                End If
                txtResult1Text.Text = VB6.Format(FncRoundDown(SEN_ONS, DIGIT), scale)
                txtResult2Text.Text = ""
        End Select
        ' Keeps the normal path from running into the L0 error handler.
        Exit Sub
L0:
        Call MsgBox(Err.Description, MsgBoxStyle.OkOnly)
	End Sub
	
	''' <summary>
	''' iFlag is only read: 0 selects millimetre and m/s units, any other value inch and ft/s; must
	''' run before the captions in frmCalc_Load that read mUnitForm1.
	''' </summary>
	Public Sub SubGetUnitForm1(ByRef iFlag As Short)
		'********************************************************************************
		'機能      :ユニットフォームの配列を返す
		'引数      :iFlag - (INPUT)0:Metric 1:Inch
		'********************************************************************************
		If iFlag = 0 Then
			mUnitForm1(0) = "mm"
			mUnitForm1(1) = "m/s"
			mUnitForm1(2) = "E-6m2/s"
			mUnitForm1(3) = "Vpp"
		Else
			mUnitForm1(0) = "inch"
			mUnitForm1(1) = "ft/s"
			mUnitForm1(2) = "E-6ft2/s"
			mUnitForm1(3) = "Vpp"
		End If
	End Sub
	
	''' <summary>
	''' Any non-zero flag selects the inch set; each inch bound is close to its metric one converted
	''' with the rate constants, e.g. 6200 mm * 0.03937 ≈ 244.1 inch and 2500 m/s * 3.2808 ≈ 8202
	''' ft/s.
	''' </summary>
	Public Sub SubGetUnitRange(ByRef iFlag As Short)
		'********************************************************************************
		'機能      :ユニットレンジの配列を返す
		'引数      :iFlag - (INPUT)0:Metric 1:Inch
		'********************************************************************************
		If iFlag = 0 Then
			mUnitRange(0).Min = "6.00" 'mm
			mUnitRange(0).Max = "6200.00" 'mm
			mUnitRange(1).Min = "1000" 'm/s
			'暫定***
			mUnitRange(1).Max = "3700" 'm/s
			'***暫定
			mUnitRange(2).Min = "0.10" 'mm
			mUnitRange(2).Max = "100.00" 'mm
			mUnitRange(3).Min = "300" 'm/s
			mUnitRange(3).Max = "2500" 'm/s
			mUnitRange(4).Min = "0.01" 'mm
			mUnitRange(4).Max = "100.00" 'mm
		Else
			mUnitRange(0).Min = "0.2362" 'inch
			mUnitRange(0).Max = "244.100" 'inch
			mUnitRange(1).Min = "3280" 'ft/s
			'暫定***
			mUnitRange(1).Max = "12140" 'ft/s
			'***暫定
			mUnitRange(2).Min = "0.0039" 'inch
			mUnitRange(2).Max = "3.9380" 'inch
			mUnitRange(3).Min = "984" 'ft/s
			mUnitRange(3).Max = "8203" 'ft/s
			mUnitRange(4).Min = "0.0003" 'inch
			mUnitRange(4).Max = "3.9380" 'inch
		End If
	End Sub
	
	Public Function FncPi() As Double
		'********************************************************************************
		'機能      :円周率(π)を返す
		'返り値    :擬似的定数(π)
		'機能説明  :Atanを利用して計算し円周率を求め、返す
		'              Tan(π/4) = 1 → π = 4Atan(1)
		'引数      :なし
		'********************************************************************************
		FncPi = 4 * System.Math.Atan(1)
	End Function
	
	'**********************************************************************
	'   Proc : Function
	'**********************************************************************
	Public Function FncASin(ByRef X As Double) As Double
		'********************************************************************************
		'機能      :逆正弦(Sin-1)を返す
		'返り値    :アークサイン(θ)
		'機能説明  :   Sin-1θ = X → θ = ATan(X / (-X * X + 1)^ 0.5 )
		'              Sinθ / Cosθ = X / (1 - Sinθ * Sinθ)^ 0.5 = X / (-X * X + 1)^ 0.5
		'              Tanθ = X / (-X * X + 1)^ 0.5
		'引数      :X - (INPUT)Sin-1値
		'********************************************************************************
        FncASin = System.Math.Atan(X / System.Math.Sqrt(-X * X + 1))
    End Function

    '単位変換関数
    '*** 変換レートは上記の単位変換定数を使用(DBL_INCH_RATE , DBL_FT_RATE)
    '*** インチ→ミリメーター
    '*** ミリメーター→インチ
    '*** ｍ/s→ｆｔ/s
    '*** ｆｔ/s→m/s
    Private Function convertInch2Mm(ByRef dblVal) As Double
        ' dblVal has no declared type, so with Option Strict Off the division is late-bound and
        ' returns a Double; 1 / 0.0393700787 ≈ 25.4.
        convertInch2Mm = dblVal / DBL_INCH_RATE
    End Function
    
    ''' <summary>
    ''' Feet per second to metres per second: 12140 / 3.28083989 ≈ 3700, the metric speed maximum.
    ''' </summary>
    Private Function convertFt2M(ByRef dblVal) As Double
        convertFt2M = dblVal / DBL_FT_RATE
    End Function
	
    ''' <summary>
    ''' Millimetres to inches by multiplying, the reverse of convertInch2Mm: 66 mm gives about 2.598
    ''' inch.
    ''' </summary>
    Private Function convertMm2Inch(ByRef dblVal) As Double
        convertMm2Inch = dblVal * DBL_INCH_RATE
    End Function

    ''' <summary>
    ''' Metres per second to feet per second by multiplying: 1000 gives about 3280.8.
    ''' </summary>
    Private Function convertM2Ft(ByVal dblVal) As Double
        convertM2Ft = dblVal * DBL_FT_RATE
    End Function
End Class

' Prepares the maintenance form when it loads. It fills an 18-row item/unit grid, loads matching
' label and unit pairs into the shared g_tDenKado table, and builds several global option tables
' that feed their combo boxes. It then resets collection and control defaults and sets up the
' chart and status bar. Each option table keeps its item count as a string in slot 0 and its
' labels in the following slots. With Option Strict Off, that string turns into the numeric upper
' bound of each fill loop, so the count must match the number of filled slots. Most visible text
' is fetched from resources by a numeric id offset by BASE.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Chart
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The steps run in a fixed order. SubGetUnitForm11 is called before mUnitForm11 is read for
	''' unit cells. Grid rows are added before any cell is written. Each option table is filled
	''' before the loop that copies it into its combo. The font helper runs last, after every
	''' control has its text. Resource keys are built as "str" &amp; n + BASE; because + binds
	''' tighter than &amp;, the sum is formed first, so a BASE of 1000 with n = 1430 gives the key
	''' "str2430".
	''' </summary>
	Private Sub frmMaintenance_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim ww As Integer           ' ワーク変数
		
		Dim sMaintenanceInit_total As Short 'MainTenanceメニューの幅
		Dim sTaiton As Short
		Dim sTaidr As Short
		Dim sCalc As Short
		Dim sPulse As Short
		Dim sOpg As Short
		Dim sTr As Short
		Dim sTcr As Short
		Dim sEtr As Short
		Dim sOc As Short
		Dim sGain As Short
		
		' ダイアログ設定中
		SSTab1.SelectedIndex = 0
		
		'=========データグリッドビュー表示形式の初期設定=========
		'データグリッドビューのフォントを設定
		DataGridView1.Font = VB6.FontChangeName(DataGridView1.Font, "TERMINAL")
		
		'UNITによってフォームのタイトル変更(64D,30D,60B)
		Call SubGetUnitForm11(UNIT_FLAG, INI_LANG_FLAG)
		
		'初期値設定
		With DataGridView1
			
			' INI_LANG_FLAG = 0 picks the first branch and any other value picks the second. Both
			' branches give the three columns the same widths (250, 100, 150). The only
			' differences are the per-language counts stored in the Short variables.
			If INI_LANG_FLAG = 0 Then
				'日本語表記時の幅とか位置を設定
				.Columns(0).Width = 250 '項目
				.Columns(1).Width = 100 '単位
				.Columns(2).Width = 150 '設定値
				
				sMaintenanceInit_total = 13
				
				sTaiton = 11
				sTaidr = 13
				sCalc = 11
				sOpg = 11
				sPulse = 9
				sTr = 13
				' sTcr and sEtr become the Space() padding counts in the item text of grid rows 16
				' and 17. For example, this branch inserts 7 and 3 blanks, while the other branch
				' inserts 14 and 5.
				sTcr = 7
				sEtr = 3
				sOc = 11
			Else
				'英語表記時の幅とか位置を設定
				.Columns(0).Width = 250 '項目
				.Columns(1).Width = 100 '単位
				.Columns(2).Width = 150 '設定値
				
				sMaintenanceInit_total = 23
				
				sTaiton = 18
				sTaidr = 29
				sCalc = 20
				sOpg = 26
				sPulse = 17
				sTr = 27
				sTcr = 14
				sEtr = 5
				sOc = 18
				
			End If
			
			'項目
			.Columns(0).HeaderText = My.Resources.ResourceManager.GetString("str" & 1430 + BASE)
			
			'行数を設定
			DataGridView1.Rows.Clear()
			' Rows.Clear runs just before these adds, so reloading the form does not stack extra
			' rows. Exactly eighteen Add calls create rows 0 to 17, which are the only rows
			' written below. Writing a higher row index would fail, so adding an item means adding
			' both a row and its cell writes.
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			DataGridView1.Rows.Add()
			
			'項目
			'区間長(起点/過長)
			DataGridView1(0, 0).Value = My.Resources.ResourceManager.GetString("str" & 3580 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3582 + BASE) + ")"
			'結合損失(起点/過長)
			DataGridView1(0, 1).Value = My.Resources.ResourceManager.GetString("str" & 3600 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3601 + BASE) + ")"
			'エコー量(起点)
			DataGridView1(0, 2).Value = My.Resources.ResourceManager.GetString("str" & 3610 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3611 + BASE) + ")"
			'反射減衰量(起点)
			DataGridView1(0, 3).Value = My.Resources.ResourceManager.GetString("str" & 3620 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3621 + BASE) + ")"
			'エントランスゴースト(起点)
			DataGridView1(0, 4).Value = My.Resources.ResourceManager.GetString("str" & 3630 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3631 + BASE) + ")"
			'クロストーク(起点)
			DataGridView1(0, 5).Value = My.Resources.ResourceManager.GetString("str" & 3640 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3641 + BASE) + ")"
			'出力パルス幅(起点)
			DataGridView1(0, 6).Value = My.Resources.ResourceManager.GetString("str" & 3650 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3651 + BASE) + ")"
			'屈折率(起点)
			DataGridView1(0, 7).Value = My.Resources.ResourceManager.GetString("str" & 4720 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4721 + BASE) + ")"
			'パルス幅(起点)
			DataGridView1(0, 8).Value = My.Resources.ResourceManager.GetString("str" & 4710 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4711 + BASE) + ")"
			'挿入損失(起点/過長)
			DataGridView1(0, 9).Value = My.Resources.ResourceManager.GetString("str" & 3660 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3661 + BASE) + ")"
			'エコー量(過長)
			DataGridView1(0, 10).Value = My.Resources.ResourceManager.GetString("str" & 3670 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3671 + BASE) + ")"
			'反射減衰量(過長)
			DataGridView1(0, 11).Value = My.Resources.ResourceManager.GetString("str" & 3680 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3681 + BASE) + ")"
			'エントランスゴースト(過長)
			DataGridView1(0, 12).Value = My.Resources.ResourceManager.GetString("str" & 3690 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3691 + BASE) + ")"
			'ｸﾛｽﾄｰｸ(過長)
			DataGridView1(0, 13).Value = My.Resources.ResourceManager.GetString("str" & 3700 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3701 + BASE) + ")"
			'出力パルス幅(過長)
			DataGridView1(0, 14).Value = My.Resources.ResourceManager.GetString("str" & 3710 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3711 + BASE) + ")"
			' The grid indexer takes the column first and the row second, so (0, 15) is the item
			' column of the sixteenth row. Like the other item cells, it is built as main label +
			' "(" + sub label + ")".
			DataGridView1(0, 15).Value = My.Resources.ResourceManager.GetString("str" & 4850 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4851 + BASE) + ")"
			'起点
			DataGridView1(0, 16).Value = My.Resources.ResourceManager.GetString("str" & 3580 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3581 + BASE) + ")" + Space(sTcr) + "(" + My.Resources.ResourceManager.GetString("str" & 4790 + BASE) + ")"
			'過長
			DataGridView1(0, 17).Value = My.Resources.ResourceManager.GetString("str" & 3590 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3591 + BASE) + ")" + Space(sEtr) + "(" + My.Resources.ResourceManager.GetString("str" & 4790 + BASE) + ")"
			
			'単位
			.Columns(1).HeaderText = My.Resources.ResourceManager.GetString("str" & 1901 + BASE)
			' Column 1 holds the unit text for each row. Rows 3 and 5 to 8 and 13 to 15 are set
			' inline; the other rows take a resource string. Some rows show a fixed "[ns]" or stay
			' empty. Rows 5, 8 and 15 wrap an mUnitForm11 element in brackets, using whatever
			' SubGetUnitForm11 left there earlier in this method.
			DataGridView1(1, 0).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			DataGridView1(1, 1).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			DataGridView1(1, 2).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			DataGridView1(1, 3).Value = "[ns]"
			DataGridView1(1, 4).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			DataGridView1(1, 5).Value = "[" & mUnitForm11(3) & "]"
			DataGridView1(1, 6).Value = ""
			DataGridView1(1, 7).Value = ""
			DataGridView1(1, 8).Value = "[" & mUnitForm11(0) & "]"
			DataGridView1(1, 9).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
			DataGridView1(1, 10).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
			DataGridView1(1, 11).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
			DataGridView1(1, 12).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
			DataGridView1(1, 13).Value = ""
			DataGridView1(1, 14).Value = ""
			DataGridView1(1, 15).Value = "[" & mUnitForm11(0) & "]"
			DataGridView1(1, 16).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			DataGridView1(1, 17).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
			
		End With
		
		'================================================================
		'データ収集項目の初期化 (g_tDenKado)
		'================================================================
		g_tDenKado(1, 1).sKomoku = My.Resources.ResourceManager.GetString("str" & 600 + BASE)
		' g_tDenKado is filled only at first index 1, entries 1 to 26, each with a label (sKomoku)
		' and unit (sUnit). Entries 1 to 8 pair a single label with a bracketed mUnitForm11
		' element, alternating elements 0 and 3.
		g_tDenKado(1, 1).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 2).sKomoku = My.Resources.ResourceManager.GetString("str" & 3550 + BASE)
		g_tDenKado(1, 2).sUnit = "[" & mUnitForm11(3) & "]"
		g_tDenKado(1, 3).sKomoku = My.Resources.ResourceManager.GetString("str" & 2050 + BASE)
		g_tDenKado(1, 3).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 4).sKomoku = My.Resources.ResourceManager.GetString("str" & 3560 + BASE)
		g_tDenKado(1, 4).sUnit = "[" & mUnitForm11(3) & "]"
		g_tDenKado(1, 5).sKomoku = My.Resources.ResourceManager.GetString("str" & 1100 + BASE)
		g_tDenKado(1, 5).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 6).sKomoku = My.Resources.ResourceManager.GetString("str" & 3570 + BASE)
		g_tDenKado(1, 6).sUnit = "[" & mUnitForm11(3) & "]"
		g_tDenKado(1, 7).sKomoku = My.Resources.ResourceManager.GetString("str" & 2200 + BASE)
		g_tDenKado(1, 7).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 8).sKomoku = My.Resources.ResourceManager.GetString("str" & 3640 + BASE)
		g_tDenKado(1, 8).sUnit = "[" & mUnitForm11(3) & "]"
		
		' Entries 9 to 26 repeat the grid's label pairs but in a different order. For example,
		' entry 13 holds the 3580/3582 pair used by grid row 0, and entry 9 holds the pair used by
		' grid row 16, without padding. A label or unit changed in the grid therefore has to be
		' changed here separately.
		g_tDenKado(1, 9).sKomoku = My.Resources.ResourceManager.GetString("str" & 3580 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3581 + BASE) + ")"
		g_tDenKado(1, 9).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 10).sKomoku = My.Resources.ResourceManager.GetString("str" & 3590 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3591 + BASE) + ")"
		g_tDenKado(1, 10).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 11).sKomoku = My.Resources.ResourceManager.GetString("str" & 3600 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3601 + BASE) + ")"
		g_tDenKado(1, 11).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 12).sKomoku = My.Resources.ResourceManager.GetString("str" & 3610 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3611 + BASE) + ")"
		g_tDenKado(1, 12).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 13).sKomoku = My.Resources.ResourceManager.GetString("str" & 3580 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3582 + BASE) + ")"
		g_tDenKado(1, 13).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 14).sKomoku = My.Resources.ResourceManager.GetString("str" & 3620 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3621 + BASE) + ")"
		' The unit mirrors grid row 3, which also shows a literal "[ns]" rather than a resource
		' string.
		g_tDenKado(1, 14).sUnit = "[ns]"
		g_tDenKado(1, 15).sKomoku = My.Resources.ResourceManager.GetString("str" & 3630 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3631 + BASE) + ")"
		g_tDenKado(1, 15).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
		g_tDenKado(1, 16).sKomoku = My.Resources.ResourceManager.GetString("str" & 3640 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3641 + BASE) + ")"
		g_tDenKado(1, 16).sUnit = "[" & mUnitForm11(3) & "]"
		g_tDenKado(1, 17).sKomoku = My.Resources.ResourceManager.GetString("str" & 4850 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4851 + BASE) + ")"
		g_tDenKado(1, 17).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 18).sKomoku = My.Resources.ResourceManager.GetString("str" & 3650 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3651 + BASE) + ")"
		g_tDenKado(1, 18).sUnit = ""
		g_tDenKado(1, 19).sKomoku = My.Resources.ResourceManager.GetString("str" & 4720 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4721 + BASE) + ")"
		g_tDenKado(1, 19).sUnit = ""
		g_tDenKado(1, 20).sKomoku = My.Resources.ResourceManager.GetString("str" & 4710 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 4711 + BASE) + ")"
		g_tDenKado(1, 20).sUnit = "[" & mUnitForm11(0) & "]"
		g_tDenKado(1, 21).sKomoku = My.Resources.ResourceManager.GetString("str" & 3660 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3661 + BASE) + ")"
		g_tDenKado(1, 21).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
		g_tDenKado(1, 22).sKomoku = My.Resources.ResourceManager.GetString("str" & 3670 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3671 + BASE) + ")"
		g_tDenKado(1, 22).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
		g_tDenKado(1, 23).sKomoku = My.Resources.ResourceManager.GetString("str" & 3700 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3701 + BASE) + ")"
		g_tDenKado(1, 23).sUnit = ""
		g_tDenKado(1, 24).sKomoku = My.Resources.ResourceManager.GetString("str" & 3710 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3711 + BASE) + ")"
		g_tDenKado(1, 24).sUnit = ""
		g_tDenKado(1, 25).sKomoku = My.Resources.ResourceManager.GetString("str" & 3680 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3681 + BASE) + ")"
		g_tDenKado(1, 25).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
		g_tDenKado(1, 26).sKomoku = My.Resources.ResourceManager.GetString("str" & 3690 + BASE) + "(" + My.Resources.ResourceManager.GetString("str" & 3691 + BASE) + ")"
		g_tDenKado(1, 26).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
		
		'1.連続収集中断カウントの初期化
		glBackCount = 0
		
		'2."収集・中止"ボタン使用可
		intDataTraceCountOK = 0
		' After the trace counter reset, only the start button is usable, so collection can begin
		' but there is nothing to stop yet.
		ProfileStartButton.Enabled = True
		ProfileStopButton.Enabled = False
		
		'===================================
		'配列Fm11_Bst_Tab (代入式： "項目数","項目名称"...)(バースト数の設定)----→ document "FMISA11"
		'===================================
		'バースト数の最大値設定
		fm11_Bst_Tab(0) = "8"
		' Slot 0 above holds "8", and slots 1 to 8 receive the eight labels. The combo loop below
		' reads slot 0 as its upper bound, so raising the count without filling the new slot would
		' add an empty item.
		fm11_Bst_Tab(1) = My.Resources.ResourceManager.GetString("str" & 3440 + BASE)
		fm11_Bst_Tab(2) = My.Resources.ResourceManager.GetString("str" & 3450 + BASE)
		fm11_Bst_Tab(3) = My.Resources.ResourceManager.GetString("str" & 3460 + BASE)
		fm11_Bst_Tab(4) = My.Resources.ResourceManager.GetString("str" & 3470 + BASE)
		fm11_Bst_Tab(5) = My.Resources.ResourceManager.GetString("str" & 3480 + BASE)
		fm11_Bst_Tab(6) = My.Resources.ResourceManager.GetString("str" & 3490 + BASE)
		fm11_Bst_Tab(7) = My.Resources.ResourceManager.GetString("str" & 3500 + BASE)
		fm11_Bst_Tab(8) = My.Resources.ResourceManager.GetString("str" & 3510 + BASE)
		'===================================
		'配列Fm11_Smt_Tab (代入式： "項目数","項目名称"...)(送信方法の設定)----→ document "FMISA11"
		'===================================
		'送信方法の最大時設定
		fm11_Smt_Tab(0) = "2"
		fm11_Smt_Tab(1) = My.Resources.ResourceManager.GetString("str" & 3400 + BASE) '装置からのタイミング信号
		fm11_Smt_Tab(2) = My.Resources.ResourceManager.GetString("str" & 3410 + BASE) '手動信号
		'===================================
		'配列Fm11_Rpk_Tab (代入式： "項目数","項目名称"...)(受信ピーク値の設定)----→ document "FMISA11"
		'===================================
		'受信ピーク値の設定
		fm11_Rpk_Tab(0) = "4"
		' These four entries are literal strings and are shown in the combo exactly as written.
		fm11_Rpk_Tab(1) = "0.125V(1024)"
		fm11_Rpk_Tab(2) = "0.25V (2048)"
		fm11_Rpk_Tab(3) = "0.375V(3072)"
		fm11_Rpk_Tab(4) = "0.5V  (4096)"
		
		'===================================
		'配列Fm11_Specification (代入式： "項目数","項目名称"...)(測定対象物設定)
		'===================================
		fm11_Specification(0) = "10"
		' Slot 1 is a resource label and slots 2 to 10 are the digits "1" to "9". Together they
		' are the ten items announced by the "10" in slot 0.
		fm11_Specification(1) = My.Resources.ResourceManager.GetString("str" & 7626 + BASE)
		fm11_Specification(2) = "1"
		fm11_Specification(3) = "2"
		fm11_Specification(4) = "3"
		fm11_Specification(5) = "4"
		fm11_Specification(6) = "5"
		fm11_Specification(7) = "6"
		fm11_Specification(8) = "7"
		fm11_Specification(9) = "8"
		fm11_Specification(10) = "9"
		
		'データコンボの消去
		SendPatternCombo.Items.Clear()
		'データコンボへの追加
		fm11_max_Cnt = fm11_Bst_Tab(0)
		' fm11_max_Cnt receives the string "8", which is implicitly converted to 8, so the loop
		' adds table slots 1 to 8 in order. SelectedIndex -1 then leaves nothing chosen, and the
		' combo stays disabled until other code enables it.
		For fm11_Num = 1 To fm11_max_Cnt
			SendPatternCombo.Items.Add(fm11_Bst_Tab(fm11_Num))
		Next fm11_Num
		'内容のハイライト表示
		SendPatternCombo.SelectedIndex = -1
		'コントロールを使用不可へ
		SendPatternCombo.Enabled = False
		'---オヤスミの時間
		Call createSendCountCombo()
		
		'データコンボの消去
		MeasureMethodCombo.Items.Clear()
		'データコンボへの追加
		fm11_max_Cnt = fm11_Smt_Tab(0)
		' The same fill pattern adds the two measure-method labels; the count comes from the "2"
		' in slot 0.
		For fm11_Num = 1 To fm11_max_Cnt
			Me.MeasureMethodCombo.Items.Add(fm11_Smt_Tab(fm11_Num))
		Next fm11_Num
		'内容のハイライト表示
		Me.MeasureMethodCombo.SelectedIndex = -1
		'コントロールを使用不可へ
		Me.MeasureMethodCombo.Enabled = False
		
		'データコンボの消去
		ReceivePeakCombo.Items.Clear()
		'データコンボへの追加
		ww = 0
		fm11_max_Cnt = fm11_Rpk_Tab(0)
		' The loop bound is the "4" in slot 0, giving four receive-peak items in table order,
		' index 0 to 3.
		For fm11_Num = 1 To fm11_max_Cnt
			ReceivePeakCombo.Items.Add(fm11_Rpk_Tab(fm11_Num))
		Next fm11_Num
		'内容のハイライト表示
		ReceivePeakCombo.SelectedIndex = -1
		'コントロールを使用不可へ
		ReceivePeakCombo.Enabled = False
		
		'データコンボの消去
		cmbSpecification.Items.Clear()
		'データコンボへの追加
		ww = 0
		fm11_max_Cnt = fm11_Specification(0)
		' The ten specification items are added so that combo index 0 is the resource label and
		' indexes 1 to 9 are the digits "1" to "9".
		For fm11_Num = 1 To fm11_max_Cnt
			cmbSpecification.Items.Add(fm11_Specification(fm11_Num))
		Next fm11_Num
		'内容のハイライト表示
		cmbSpecification.SelectedIndex = -1
		'コントロールを使用不可へ
		cmbSpecification.Enabled = False
		
		If (INI_LANG_FLAG = 0) Then
			' The font name was switched to TERMINAL at the start; this step changes only its
			' size, 12 for INI_LANG_FLAG = 0 and 11 otherwise.
			DataGridView1.Font = VB6.FontChangeSize(DataGridView1.Font, 12)
		Else
			DataGridView1.Font = VB6.FontChangeSize(DataGridView1.Font, 11)
		End If
		'流量最適化オプション
		'配列Fm11_FlowOpt_Tab (代入式： "項目数","項目名称"...)
		'===================================
		fm11_FlowOpt_Tab(0) = "2"
		fm11_FlowOpt_Tab(1) = My.Resources.ResourceManager.GetString("str" & 671 + BASE)
		fm11_FlowOpt_Tab(2) = My.Resources.ResourceManager.GetString("str" & 7604 + BASE)
		'コンボボックスのクリア
		cmbFlowOpt.Items.Clear()
		'コンボボックスへの追加
		fm11_max_Cnt = fm11_FlowOpt_Tab(0)
		' This loop follows the same slot-0-count pattern with two entries. The bare Next closes
		' the fm11_Num loop.
		For fm11_Num = 1 To fm11_max_Cnt
			cmbFlowOpt.Items.Add(fm11_FlowOpt_Tab(fm11_Num))
		Next 
		'リストインデックス番号を-1に設定(最初の行を選択状態にしない)
		cmbFlowOpt.SelectedIndex = -1
		'コントロールを使用不可へ
		cmbFlowOpt.Enabled = False
		
		'===================================
		'配列 Fm11_TestMode_Tab (代入式 : "項目数","項目名称"...)(検査モードの設定)----→ document "Set-up Flie Specificaton"
		'===================================
		fm11_TestMode_Tab(0) = "2"
		fm11_TestMode_Tab(1) = My.Resources.ResourceManager.GetString("str" & 2420 + BASE)
		fm11_TestMode_Tab(2) = My.Resources.ResourceManager.GetString("str" & 3200 + BASE)
		
		' The combo is cleared first so a repeated load does not duplicate the two test-mode
		' items.
		cmbTestMode.Items.Clear()
		fm11_max_Cnt = fm11_TestMode_Tab(0)
		For fm11_Num = 1 To fm11_max_Cnt
			cmbTestMode.Items.Add(fm11_TestMode_Tab(fm11_Num))
		Next fm11_Num
		cmbTestMode.SelectedIndex = -1
		cmbTestMode.Enabled = False
		
		'feet展開ルーチンへの入力文字数制限
		If UNIT_FLAG = 0 Then
			' Both UNIT_FLAG branches set identical limits: 5 characters for the four time and
			' gain inputs and 2 for the wait time.
			Me.OpenTimeFInput.MaxLength = 5
			Me.OpenTimeRInput.MaxLength = 5
			Me.AgcForwardInput.MaxLength = 5
			Me.AgcReverseInput.MaxLength = 5
			Me.txtTRWaitTim.MaxLength = 2
		Else
			Me.OpenTimeFInput.MaxLength = 5
			Me.OpenTimeRInput.MaxLength = 5
			Me.AgcForwardInput.MaxLength = 5
			Me.AgcReverseInput.MaxLength = 5
			Me.txtTRWaitTim.MaxLength = 2
		End If
		
		'ローディングトレース測定ポート初期設定
		sMeasureLine = "1" '測定ポート[1(正方向)]
		' sMeasureLine "1" and the checked forward option are set together so the stored port and
		' the visible radio button agree.
		Me.ForwardReceiveOption.Checked = True '正方向ボタン ON
		
		'表示データ種別としてデフォルトの稼動数データを表示
		gsDispData = "0"
		' gsDispData "0" selects the default data kind, and sDispData holds the label text shown
		' for it.
		sDispData = My.Resources.ResourceManager.GetString("str" & 1580 + BASE)
		'ゲート閾値制御オプション
		Me.TriggerLevelCtlAutoOption.Checked = True
		' All three control modes start in their automatic option.
		Me.WindowTimeCtlAutoOption.Checked = True
		Me.AgcCtlAutoOption.Checked = True
		' The trigger level input is limited to 10 through 90.
		TriggerLevelInput.Maximum = 90
		TriggerLevelInput.Minimum = 10
		
		'受信波形バランスをの選択範囲(-100.0dB～0.0dB)
		ReceiveBalanceInput.Maximum = 100
		ReceiveBalanceInput.Minimum = 0
		
		'基線電力オプション
		Me.chkCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
		
		'読込選択フラグクリア
		gReadChk_F_1 = 0
		
		'===================================================================================================
		'波形グラフ初期設定
		'===================================================================================================
		'MAXMIN波形用テーブルの初期化
		ModGraph.gfMAXMIN_Range_Disp.Initialize(0, 1100, 0, 1)
		' The MAXMIN range table is initialized before the chart is set up.
		ModGraph.Graph_Init(Me.C1Chart1, 2)
		
		' Den_Sokusen.sData is assigned "1" immediately before SetteiHannei is called.
		Module2.gtDen_Syosai_Disp.Den_Sokusen.sData = "1"
		Call SetteiHannei()
		'How to Lang
		StatusBar2.Items(1).Text = My.Resources.ResourceManager.GetString("str" & 1070 + BASE)
		' This Select is keyed on LANG_FLAG, not INI_LANG_FLAG. Values 0 to 5 each pick a resource
		' string for status item 2; any other value leaves that item's text unchanged.
		Select Case LANG_FLAG
			Case 0
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 2280 + BASE)
			Case 1
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 3890 + BASE)
			Case 2
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 2290 + BASE)
			Case 3
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 2300 + BASE)
			Case 4
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 2310 + BASE)
			Case 5
				StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & 2285 + BASE)
		End Select
		'UNIT_FlagにPFC760かPFC755かをセット
		If UNIT_FLAG = 0 Then
			' UNIT_FLAG = 0 selects one resource string for status item 3, and every other value
			' selects the second.
			StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & 2260 + BASE)
		Else
			StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & 2270 + BASE) 'DORVALIN755
		End If
		'現在時刻をセット
		StatusBar2.Items(4).Text = gstrTime
		
		'TRACE測定中でない場合に、FM-11に測定方式をセットして情報選択を行う
		If gblnUnderComm = False Then
			' mlngMeasMethod is re-read only while gblnUnderComm is False. During communication it
			' keeps its previous value, which is still passed to Set_SyusyuSyubetu on the next
			' line.
			mlngMeasMethod = getMeasMethod()
		End If
		Set_SyusyuSyubetu(mlngMeasMethod)
		
		'FMサブ画面の起動処理
		Call C07_MENTE_FrmInit()
		
		'-**************************************************************************
		'優先言語指定
		Call Font_Set(Me.Controls)
		'-**************************************************************************
		
	End Sub
End Class

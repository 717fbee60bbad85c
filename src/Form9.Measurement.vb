' Runs a timed measurement and plots readings into a scrolling two-series C1Chart. Start_Click
' checks the scale inputs, opens the device, locks the controls, sizes the point window, builds
' the unit and series labels, opens the first CSV file, plots one sample at once and then enables
' CycleTimer. CycleTimer_Tick runs every second and calls dispGraph once per configured cycle, or
' shuts the timer off when lstartFlag is no longer 1. dispGraph reads one sample with getData and
' appends it to each selected series. Once the window is full, it drops the oldest point and
' slides the X axis. State shared across the three methods includes NextX, NextPoint, LastPoint,
' ArrySize, ShiftSize, Csv_Counter and lstartFlag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Threading
Imports C1.Win.C1Chart

Partial Friend Class Form9
	Inherits System.Windows.Forms.Form

	Private Sub Start_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Start.Click
		'**********************************************************************
		' 機能：開始ボタンClickｲﾍﾞﾝﾄ
		'
		' 戻値：なし
		'
		' 機能説明 : STARTボタンClick時の処理を行う
		'
		' 備考 :
		'
		'**********************************************************************
		Dim msgout As String
		Dim SysTimeWK As SYSTEMTIME

		msgout = ""
		g_iRcv_Stop_F = 0

		With Me
			' When both selectors are empty nothing happens at all: no message is shown and no run
			' starts.
			If _cmbSelect_0.Text = "" And _cmbSelect_1.Text = "" Then
			Else

				' These checks come before Device_Open so the later CInt and CDbl conversions of
				' the same texts cannot fail on non-numeric input.
				If Not IsNumeric(Trim(frmConfScale.PointText.Text)) Or Not IsNumeric(Trim(frmConfScale.Min.Text)) Or Not IsNumeric(Trim(frmConfScale.Max.Text)) Then
					MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, MSG_TITLE)
					Exit Sub
				End If
				' On a failed open only a message and status text are shown, and every control
				' stays as it was.
				If Device_Open() = False Then
					MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					MDIForm1.StatusBar1.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
				Else

					intDataTraceCountOK = 0
					modifyStateButtonCtrl(Me, 0)
					setOpenFormCtrl(False)
					.Start.Enabled = False

					.SaveCSV.Enabled = False
					.Frame6.Enabled = False
					.Stop_Renamed.Enabled = True
					' The scale inputs are locked for the run, so ArrySize, the range and the
					' cycle cannot change while dispGraph depends on them.
					frmConfScale.Max.Enabled = False
					frmConfScale.Min.Enabled = False
					frmConfScale.Cycle.Enabled = False
					frmConfScale.PointText.Enabled = False
					' NextX is the X value of the next plotted sample, and it restarts at 0 on
					' each run.
					NextX = 0
					' The point text is checked as numeric before the device opens. The shift is the point count less 2%, or
					' count minus one under 50 points. For 500 points, 2% is 10, so ShiftSize is
					' 490; for 30 points, 0.6 is under 1, so ShiftSize is 29.
					ArrySize = CInt(Trim(frmConfScale.PointText.Text))
					If ((ArrySize * 2) / 100) < 1 Then
						ShiftSize = ArrySize - 1
					Else : ShiftSize = ArrySize - (ArrySize * 2) / 100
					End If
					NextPoint = 0
					LastPoint = 0
					' The X range is 0 to ArrySize and the Y range comes from the Min and Max
					' boxes; it is applied to the chart before Graph_Init.
					gfMAXMIN_Range_Disp.Initialize(0, ArrySize, CDbl(Trim(frmConfScale.Min.Text)), CDbl(Trim(frmConfScale.Max.Text)))
					MAXMIN_Range(C1Chart1)
					Graph_Init(C1Chart1, 2)
					''''''事前に本体、測定器の単位を取得して後の処理で参照
					''''''コンボボックスの選択文字が変わったときの処理
					_cmbSelect_0_SelectedValueChanged(_cmbSelect_0, New System.EventArgs())

					''''''コンボボックスの表示で軸を決める

					gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, Color.Blue, 4, C1.Win.C1Chart.FitTypeEnum.Line, 1, gfSeries_Disp.Label)

					' gfSeries_Disp is reinitialised between the two Series calls, so series 0
					' takes the blue settings and series 1 the red ones; the order of these steps
					' matters.
					Series(C1Chart1, 0)
					_cmbSelect_1_SelectedIndexChanged(_cmbSelect_1, New System.EventArgs())
					gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, Color.Red, 4, C1.Win.C1Chart.FitTypeEnum.Line, 1, gfSeries_Disp.Label)

					Series(C1Chart1, 1)

					' DummyY is added to each Y value only until the window fills, and it is zero
					' here, so readings are plotted unchanged.
					DummyY = 0

					'システムの単位を得る
					Call getSystemUnit()
					'フォーム 表示データのシステム単位の部分を空白にする。
					Call setBlankForm1UnitLabel()
					'流量の単位をもらうため初期化
					Call getRyuryoUnit()
					'Syatemにおける流量の単位を取得する
					Call SubGetUnit(UNIT_FLAG)
					'流量表示部分の流量単位表示を空白にする。
					Call setBlankRyuryoUnitLabel()
					'積算量を得るための初期化
					Call getSekisanUnit()
					'Syatemにおける積算量の単位を得る
					Call SubGetSekisanUnit(UNIT_FLAG)
					'積算量の単位の部分を空白にする。
					Call setBlankSekisanUnitLabel()
					'温度単位（4つ部分の単位）を得る
					Call get6Unit()
					' UNIT_FLAG 0 selects metric texts, and any other value selects English; index
					' 1 uses the same resource in both cases.
					If UNIT_FLAG = 0 Then
						' METRIC
						fm9_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5644)
						fm9_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					Else
						' ENGLISH
						fm9_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5646)
						fm9_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					End If
					'***流量セレクト4（一般流量）
					lblRyuryoUnit.Text = "[" & g_Unt_M_Tab(gintRyuryoUnit) & "]"
					'***流速の単位
					lblRyusokuUnit.Text = IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]")
					'***積算流量
					If UNIT_FLAG = 0 And gintSekisanUnit = 8 Then
						' Index 8 is not used for metric totals, so it falls back to index 0
						' before indexing g_SekisanUnt_Tab.
						gintSekisanUnit = 0
					End If

					lblSekisanUnit(0).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]"
					lblSekisanUnit(1).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]"

					'***熱量測定セレクト
					lblNetsuRyuryoUnit.Text = "[" & fm9_SubNRyuuryo_Tab(gintNRyuryoUnit) & "]"

					NetsuSekisanUnit(0).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"
					NetsuSekisanUnit(1).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"
					lblTempUnit(0).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"
					lblTempUnit(1).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"
					lblTempUnit(2).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"


					' Each series label is the selector text plus the unit label for that
					' quantity, and indices 3 and 4 have no unit. With no selection (index -1),
					' only gfSeries_Disp.Label becomes "No Select" and the chart label is left
					' unchanged.
					If (_cmbSelect_0.SelectedIndex = 0) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblRyuryoUnit.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & lblRyuryoUnit.Text
					ElseIf (_cmbSelect_0.SelectedIndex = 1) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblPerUnit_0.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & _lblPerUnit_0.Text
					ElseIf (_cmbSelect_0.SelectedIndex = 2) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblRyusokuUnit.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & lblRyusokuUnit.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 3) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 4) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 5) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_0.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_0.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 6) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_1.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_1.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 7) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_2.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_2.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 8) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblNetsuRyuryoUnit.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & lblNetsuRyuryoUnit.Text

					ElseIf (_cmbSelect_0.SelectedIndex = 9) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblPerUnit_1.Text
						gfSeries_Disp.Label = _cmbSelect_0.Text & _lblPerUnit_1.Text

					Else
						gfSeries_Disp.Label = "No Select"
					End If
					' This chain runs second, so gfSeries_Disp.Label ends up holding the series 1
					' label.
					If (_cmbSelect_1.SelectedIndex = 0) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblRyuryoUnit.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & lblRyuryoUnit.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 1) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblPerUnit_0.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & _lblPerUnit_0.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 2) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblRyusokuUnit.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & lblRyusokuUnit.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 3) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 4) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 5) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_0.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_0.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 6) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_1.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_1.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 7) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_2.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_2.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 8) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblNetsuRyuryoUnit.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & lblNetsuRyuryoUnit.Text

					ElseIf (_cmbSelect_1.SelectedIndex = 9) Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblPerUnit_1.Text
						gfSeries_Disp.Label = _cmbSelect_1.Text & _lblPerUnit_1.Text
					Else
						gfSeries_Disp.Label = "No Select"
					End If

					lgatherErrCount = 0

					StatusBar2.Items.Item(0).Text = Now & " " & msgout & My.Resources.ResourceManager.GetString("str" & BASE + 1390)
					' lstartFlag = 1 marks the run as active, and CycleTimer_Tick checks it on
					' every tick.
					lstartFlag = 1

					' Csv_Counter starts at 1, and dispGraph ends the run once it reaches 501.
					Csv_Counter = 1

					Call GetLocalTime(SysTimeWK)
					' The file stem is the data file name without ".csv" plus a 14-digit
					' timestamp. For "run.csv", the first file is "run" followed by the timestamp
					' and "_001.csv".
					fm9_PatCsv = Replace(fm9_gStrDataFile, ".csv", "") & VB6.Format(Now, "yyyymmddhhnnss")

					' If the raw data file cannot be set up, the timer is never started, so no
					' sampling takes place.
					If Not SetRawData(fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv") Then
						MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4903), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MSG_TITLE)
					Else
						Open_CSV_Record()

						' The first sample is plotted immediately, and later ones come from the
						' timer.
						dispGraph()

						g_iTimeCount = 0
						' With a 1000 ms interval, g_iTimeValue counts seconds. Val gives 0 for
						' non-numeric text, in which case the test in CycleTimer_Tick passes on
						' every tick.
						g_iTimeValue = Val(Trim(frmConfScale.Cycle.Text))
						CycleTimer.Interval = 1000
						CycleTimer.Enabled = True

					End If
				End If
			End If

		End With

	End Sub

	Private Sub CycleTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CycleTimer.Tick
		'**************************************************************************
		' 戻値：なし
		'
		' 機能説明：時間間隔ごとに呼ばれる
		'
		' 備考 :
		'
		'**************************************************************************
		On Error Resume Next

		If lstartFlag <> 1 Then
			' STOPｻﾌﾞによるMODBUSｴﾗｰで終了してる場合
			CycleTimer.Enabled = False
			' FileSystem.Reset closes every file opened through the VB file functions, which
			' includes the CSV record.
			FileSystem.Reset()
			StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
			' When the MDI form is not open, End terminates the whole application.
			If gblnMDIFormOpen = False Then
				End
				Exit Sub
			End If
			Exit Sub
		End If

		g_iTimeCount = g_iTimeCount + 1
		' For example, with a cycle of 5, ticks 1 to 4 only count, the 5th tick plots a sample,
		' and then the count resets to 0.
		If g_iTimeCount >= g_iTimeValue Then
			dispGraph()
			g_iTimeCount = 0
		End If

	End Sub

	Private Sub dispGraph()
		'********************************************************************
		'機能：ｸﾞﾗﾌの表示
		'
		'戻値　　　：なし
		'
		'備考      :
		'********************************************************************
		Dim fm9_i As Integer
		Dim fm9_loop As Integer
		Dim FastFlag As Boolean
		Dim SysTimeWK As SYSTEMTIME
		Dim fm9_count As Object

		On Error Resume Next
		' Once the window is full, LastPoint is held at ArrySize - 1 and NextPoint at ArrySize,
		' and TotalCount grows by ShiftSize on every call.
		If LastPoint >= ArrySize Then
			LastPoint = ArrySize - 1
			NextPoint = ArrySize
			TotalCount = TotalCount + ShiftSize
		Else
			LastPoint = NextPoint
		End If

		fm9_loop = 1
		' fm9_loop is capped so LastPoint never passes ArrySize. With ArrySize 500 and LastPoint
		' 499, 499 + 1 is not over 500, so one sample is taken per call.
		If (LastPoint + fm9_loop) > ArrySize Then
			fm9_loop = ArrySize - LastPoint
		End If

		LastPoint = LastPoint + 1

		For fm9_count = 1 To fm9_loop

			fm9_i = getData()
			' A non-zero result from getData or the 501st CSV counter stops the run through the
			' Stop handler, and the function returns before that sample is plotted.
			If fm9_i <> 0 Or Csv_Counter = 501 Then

				Call Stop_Renamed_Click(Stop_Renamed, New System.EventArgs())

				Exit Sub ' データ保存中にエラーの場合
			End If
			' PlusOne is set once, the first time NextPoint exceeds ArrySize, and is never cleared
			' here.
			If ArrySize < NextPoint And PlusOne = 0 Then
				PlusOne = 1
			End If
			If ArrySize <= NextPoint Then
				' 全領域にデータが入った後の処理
				If ArrySize <= NextX Then
					If cmbSelect(0).Text <> "" Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.RemoveAt(0)
						C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.RemoveAt(0)
					End If
					If cmbSelect(1).Text <> "" Then
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.RemoveAt(0)
						C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.RemoveAt(0)
					End If

				End If
				If cmbSelect(0).Text <> "" Then
					C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Add(NextX)
					C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Add(CDbl(msngMeasData))
				End If
				If cmbSelect(1).Text <> "" Then
					C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Add(NextX)
					C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Add(CDbl(msngMeasData2))
				End If
				' The axis slides with the data. For ArrySize 500 and NextX 600, Min is 101 and
				' Max is 601.
				C1Chart1.ChartArea.AxisX.Min = NextX + 1 - ArrySize
				C1Chart1.ChartArea.AxisX.Max = NextX + 1
			Else


				' Until the window is full, only points are appended, with DummyY added to each Y
				' value, and the axis keeps the range set at start.
				If cmbSelect(0).Text <> "" Then
					C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Add(NextX)
					C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Add(CDbl(msngMeasData) + DummyY)
				End If
				If cmbSelect(1).Text <> "" Then
					C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Add(NextX)
					C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Add(CDbl(msngMeasData2) + DummyY)
				End If


			End If

			' NextX and NextPoint both advance once per plotted sample.
			NextX = NextX + 1


			NextPoint = NextPoint + 1


			Call GetLocalTime(SysTimeWK)

			' Start_Click resets this flag to 0, and it is set to 1 after each sample plotted in
			' the run.
			intDataTraceCountOK = 1

			' The start time is recorded from the first sample only, while wYear is still zero.
			If gfStartTime.wYear = 0 Then
				gfStartTime = SysTimeWK
			End If

		Next

		If FastFlag Then
			FastCount = FastCount + fm9_loop
		End If

		StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4190)

	End Sub
End Class

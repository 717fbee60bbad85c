' Acquires one flow-profile trace per call, adjusts it, logs it and redraws the profile chart.
' dispGraph1 checks that analysis is running, prepares collection and reads the channel data,
' stopping collection and leaving if either step fails. It then balances the two channel halves by
' an offset, stores the trace with its time, status and flow in the shared history arrays indexed
' by gintDataTraceCount, and either averages it over the last gintDispCount traces or uses it as
' is. MakeGraphData turns the result into PlotData, which is plotted against Distance before the
' median line and status bar are updated and the counter advances.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Chart
Partial Friend Class form10
	Inherits System.Windows.Forms.Form

	' True once gintDataTraceCount has wrapped during the current run, so the ring is already full.
	Private mblnTraceWrapped As Boolean

	''' <summary>
	''' Must be called repeatedly; gintDataTraceCount, gdblDataSum and gdblDataTrace carry the
	''' running average between calls, so they must not be reset between traces of one run.
	''' </summary>
	Private Sub dispGraph1()

		' getData fills this array from index 1; in calibration mode the corrected values follow
		' the first intlChanndelNo entries.
		Dim TVTData(256) As Double '----- データ取り込み配列 -----
		Dim PlotData() As Double
		'ＧｒｐｈＤａｔａテンポラリ
		mblnCollectionFlag = False
		Dim intDispCount As Integer
		Dim dblData_Offset As Double


		Dim intlChanndelNo As Integer
		' Holds the averaged or raw values passed to MakeGraphData; it is Double despite its
		' prefix.
		Dim intDataSum() As Double
		Dim intChanndelNo As Integer
		Dim lngResult As Integer '戻り値
		Dim bStopFlag As Boolean
		Dim Tdate As SYSTEMTIME


		Dim Startchannel1 As Integer
		Dim Endchannel1 As Integer
		Dim AddChannel1 As Integer
		Dim AddChannel2 As Integer
		Dim Startchannel2 As Integer
		Dim StartChannel3 As Integer
		Dim Endchannel2 As Integer

		'複数表示モード
		Dim i As Integer

		' Without calibration both channel halves are kept, so the count doubles: for glChannelNo
		' 64, channels 1 to 128 are used.
		If gintDopplerSensorCalib = 0 Then
			intlChanndelNo = glChannelNo * 2
		Else
			intlChanndelNo = glChannelNo
		End If

		'    解析中を表す。
		If lstartFlag = 0 Then Exit Sub
		'    流量計ユーザーフォームへ戻る。
		If getRyuryo() = False Then
			Exit Sub
		End If
		'----- データ制御 -------------------------------------------------------
		'  データ収集準備
		lngResult = preparedDataCollection()
		'  準備に失敗したときは終了する。
		If lngResult <> 0 Then
			' Both outcomes of the stop call leave the routine, so a failed preparation never
			' reaches the chart.
			bStopFlag = execCollectionStop()
			If bStopFlag = True Then
				Exit Sub
			End If
			Exit Sub
		End If
		'  データ取り込み
		lngResult = CInt(getData(TVTData))
		'  取り込みに失敗したときは終了する。
		If lngResult <> 0 Then
			bStopFlag = execCollectionStop()
			If bStopFlag = True Then
				Exit Sub
			End If
			Exit Sub
		End If
		mblnCollectionFlag = False

		' glBackCount follows the trace counter within 0 to 999; for trace 2345 it is 345.
		glBackCount = gintDataTraceCount Mod 1000
		'-------------------------------------------------------------------------
		gintDataTraceCountOK = 1
		intDataTraceCountOK = 1
		ReDim intDataSum(intlChanndelNo)
		If gsIntegral = 0 Then '指数なし
			If g_OffsetT_F = 1 Then
				If mlngSensorMode = 2 Then '最終ビット[2011/02/01]
					' Half the gap between two channels set symmetrically around glChannelNo; for
					' values 10 and 4 the offset is 3.
					dblData_Offset = (TVTData(glChannelNo - glStartChannel) - TVTData(glChannelNo + glStartChannel)) / 2
				Else
					dblData_Offset = 0
				End If
			Else
				dblData_Offset = 0
			End If
		ElseIf gsIntegral = 1 Then '１回指数計算
			If g_OffsetT_F = 1 Then
				If mlngSensorMode = 2 Then '最終ビット[2011/02/01]
					' Compares glEndChannel with its mirror 2*glChannelNo - glEndChannel, the same
					' half-gap rule as above.
					dblData_Offset = (TVTData(glEndChannel) - TVTData(glChannelNo + (glChannelNo - glEndChannel))) / 2
				Else
					dblData_Offset = 0
				End If
			Else
				dblData_Offset = 0
			End If
		Else
			dblData_Offset = 0
		End If

		gdblDataDiff = dblData_Offset
		If CInt(gsIntegral) = 0 Or CInt(gsIntegral) = 1 Then

			Startchannel1 = glChannelNo * 2
			' The halves move toward each other by the offset. With offset 3, channels 1 to
			' glChannelNo drop by 3 and the channels above rise by 3, so both mirrored values end
			' at 7. A negative offset swaps the signs.
			If dblData_Offset > 0 Then
				For Endchannel1 = 1 To glChannelNo
					TVTData(Endchannel1) = TVTData(Endchannel1) - Math.Abs(gdblDataDiff)
				Next
				For AddChannel1 = glChannelNo + 1 To Startchannel1
					TVTData(AddChannel1) = TVTData(AddChannel1) + Math.Abs(gdblDataDiff)
				Next
			ElseIf dblData_Offset < 0 Then
				For AddChannel2 = 1 To glChannelNo
					TVTData(AddChannel2) = TVTData(AddChannel2) + Math.Abs(gdblDataDiff)
				Next
				For Startchannel2 = glChannelNo + 1 To Startchannel1
					TVTData(Startchannel2) = TVTData(Startchannel2) - Math.Abs(gdblDataDiff)
				Next
			End If
		End If

		GetLocalTime(Tdate)
		' The trace goes into the history slot for the current counter, before the counter is
		' advanced at the end, so each call uses its own index.
		gTdateBack(gintDataTraceCount) = Tdate
		For StartChannel3 = 1 To intlChanndelNo
			gdblDataBack(gintDataTraceCount, StartChannel3) = TVTData(StartChannel3)
		Next
		gsRasDataBack(gintDataTraceCount) = gDop_Ryuryo.RasJoho  'データのステータスデータを収納する。
		gsFlowDataBack(gintDataTraceCount) = gDop_Ryuryo.Ryuryou  '流量データデータを収納する。
		' An unset start time means the first trace of a run; the wrap flag is cleared so
		' averaging starts from a partly filled ring.
		If gfStartTime.wYear = 0 Then
			gfStartTime = Tdate
			mblnTraceWrapped = False
		End If
		If gintDispMode = 0 Then  '通常モード
			' Ring slot for this trace; with gintDispCount 10 and counter 23, slot 3 is replaced.
			intDispCount = (gintDataTraceCount Mod gintDispCount)
			'-----------移動平均の計算----------------------------------------------------
			'流体密度の演算-----
			If gintDopplerSensorCalib = 1 Then
				For Endchannel2 = 1 To intlChanndelNo
					' The running sum is kept in O(1): the new value is added and the value that
					' slot held from gintDispCount traces ago is subtracted, before the slot is
					' overwritten.
					gdblDataSum(Endchannel2) = gdblDataSum(Endchannel2) + TVTData(Endchannel2 + intlChanndelNo) - gdblDataTrace(intDispCount, Endchannel2)
					gdblDataTrace(intDispCount, Endchannel2) = TVTData(Endchannel2 + intlChanndelNo)
				Next
			Else
				For Endchannel2 = 1 To intlChanndelNo
					gdblDataSum(Endchannel2) = gdblDataSum(Endchannel2) + TVTData(Endchannel2) - gdblDataTrace(intDispCount, Endchannel2)
					gdblDataTrace(intDispCount, Endchannel2) = TVTData(Endchannel2)
				Next
			End If
			' Until the ring has filled once, only the traces so far are averaged: at counter 3
			' with gintDispCount 10 the sum is divided by 4. After a wrap the full count is used.
			If (gintDataTraceCount < gintDispCount) And Not mblnTraceWrapped Then
				intChanndelNo = gintDataTraceCount + 1
			Else
				intChanndelNo = gintDispCount
			End If
			For StartChannel3 = 1 To intlChanndelNo
				intDataSum(StartChannel3) = gdblDataSum(StartChannel3) / intChanndelNo
			Next
		ElseIf gintDispMode = 1 Then 'オーバーラップ
			' Overlap mode plots each trace unaveraged.
			If gintDopplerSensorCalib = 1 Then
				For Endchannel2 = 1 To intlChanndelNo '流体密度補正モードのときは補正データを採用する。
					intDataSum(Endchannel2) = TVTData(Endchannel2 + intlChanndelNo)
				Next
			Else
				For Endchannel2 = 1 To intlChanndelNo
					intDataSum(Endchannel2) = TVTData(Endchannel2)
				Next
			End If
		End If

		' Sized to two entries here; MakeGraphData must resize it to fit the data it writes.
		ReDim Preserve PlotData(1)
		MakeGraphData(intDataSum, PlotData)

		'データのクリア
		C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Clear()
		C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Clear()
		C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Clear()
		C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Clear()
		C1Chart1.ChartArea.AxisY.AutoMax = True
		Dim Endchannel3 As Integer
		If gintDopplerSensorCalib = 0 Then
			With C1Chart1.ChartGroups(0).ChartData
				If mintSourceIndex = 0 Then
					'１ｃｈ 片指数
					Select Case CInt(gsIntegral)
						Case 0        '指数なし
							' Series 1 starts after the first glEndChannel - glStartChannel
							' entries and reads PlotData one index ahead, so X again begins from
							' the same index-based distance scale.
							Endchannel3 = UBound(PlotData) - 1
							For i = glEndChannel - glStartChannel + 1 To Endchannel3
								.SeriesList(1).X.Add(Distance * (i - 1))
								.SeriesList(1).Y.Add(PlotData(i + 1))
							Next
						Case 1        '１回指数計算
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
						Case 2        '２回指数計算
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
					End Select
				ElseIf mintSourceIndex = 1 Then '２ｃｈ

					Select Case CInt(gsIntegral)
						Case 0        '指数なし
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next

						Case 1        '１回指数計算
							Endchannel3 = UBound(PlotData) - 1
							For i = glEndChannel - glStartChannel + 1 To Endchannel3
								.SeriesList(1).X.Add(Distance * (i - 1))
								.SeriesList(1).Y.Add(PlotData(i + 1))
							Next
						Case 2        '２回指数計算
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
					End Select
				ElseIf mintSourceIndex = 2 Then
					'１，２ｃｈ
					Select Case CInt(gsIntegral)
						Case 0, 1
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
							Endchannel3 = UBound(PlotData) - 1
							For i = glEndChannel - glStartChannel + 1 To Endchannel3
								.SeriesList(1).X.Add(Distance * (i - 1))
								.SeriesList(1).Y.Add(PlotData(i + 1))
							Next
						Case 2
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
					End Select
				Else
					' This branch tests gsIntegral as text, while the others convert it with CInt
					' first.
					Select Case gsIntegral
						Case "0", "1"
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
							Endchannel3 = UBound(PlotData) - 1
							For i = glEndChannel - glStartChannel + 1 To Endchannel3
								.SeriesList(1).X.Add(Distance * (i - 1))
								.SeriesList(1).Y.Add(PlotData(i + 1))
							Next
						Case "2"
							Endchannel3 = glEndChannel - glStartChannel + 1
							For i = 1 To Endchannel3
								.SeriesList(0).X.Add(Distance * (i - 1))
								.SeriesList(0).Y.Add(PlotData(i))
							Next
					End Select
				End If
			End With
		Else
			With C1Chart1.ChartGroups(0).ChartData   '１ch
				If gintDispMode = 0 Then
					For i = 1 To intlChanndelNo
						.SeriesList(0).X.Add(Distance * (i - 1))
						.SeriesList(0).Y.Add(intDataSum(i))
					Next
				ElseIf gintDispMode = 1 Then
					'指数計算有り(ｵｰﾊﾞｰﾗｯﾌﾟ)
					intChanndelNo = gintDataTraceCount Mod gintDispCount
					For i = 1 To intlChanndelNo
						.SeriesList(intChanndelNo + 1).X.Add(Distance * (i - 1))
						.SeriesList(intChanndelNo + 1).Y.Add(intDataSum(i))
					Next
				ElseIf gintDispMode = 2 Then
					For i = 1 To intlChanndelNo
						.SeriesList(0).X.Add(Distance * (i - 1))
						.SeriesList(0).Y.Add(intDataSum(i))
					Next
				End If
			End With
		End If
		Median_Line(C1Chart1)


		' The status text is the resource string named "str" followed by BASE + 4190.
		StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4190))

		gintDataTraceCount = gintDataTraceCount + 1
		' After 65532 the counter returns to 0 and the wrap flag keeps the average divisor at
		' gintDispCount.
		If gintDataTraceCount > 65532 Then
			gintDataTraceCount = 0
			mblnTraceWrapped = True
		End If
	End Sub
End Class

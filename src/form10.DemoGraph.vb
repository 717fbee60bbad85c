' Sets up the profile chart C1Chart1 for a demo measurement run. The single method first clears
' the first two data series. It then derives the X-axis range and a 25-entry tick label set from
' the channel spacing, the channel count and the integral type in gsIntegral_Demo. Axis titles
' follow the unit selector mlngXUnit_Demo, and tick text is scaled from dblWallTop, which is
' computed from the demo pipe dimensions. Once the axes are set it initializes
' gfMAXMIN_Range_Disp, calls MAXMIN_Range and then Median_Line, and finally stores the spacing in
' Distance.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class form10
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Every X position is argChDistance times a point index. The point count lngMaxNum comes from
	''' the channel range and the integral type, and it drives the axis limits, the label positions
	''' and the range passed to gfMAXMIN_Range_Disp.
	''' </summary>
	Private Sub Demo_Prot_Init(ByVal argChDistance As Double, ByVal argStartChannel As Integer, ByVal argEndChannel As Integer)
		'--- <説  明>
		'    Demo計測時のプロファイル面グラフを初期化
		'    引数は、各チャンネル間隔（ｍ）、使用開始CH番号、終了CH番号
		'--- <書  式>
		'    Demo_Prot_Init(ChDistance,StartChannel,EndChannel)
		'--- <引  数>
		'    argStartChannel = 開始CH番号 - 1
		'    argEndChannel = 終了CH番号
		'--- <履  歴>
		' V1.00.00 2006/02/02 @初版作成
		'****************************************************************************************
		Dim lngNum As Integer
		Dim lngMaxNum As Integer
		Dim dblWallTop As Double
		
		' Types "0" and "1" double the channel count, and type "2" uses it as is. Any other value
		' leaves lngMaxNum at 0. Example: start 0 and end 7 give 16 for "0"/"1" and 8 for "2".
		Select Case gsIntegral_Demo
			Case "0", "1"
				lngMaxNum = (argEndChannel - argStartChannel + 1) * 2
			Case "2"
				lngMaxNum = argEndChannel - argStartChannel + 1
		End Select
		
		With C1Chart1
			'---- データ初期化 ----
			C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Clear()
			C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Clear()
			C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Clear()
			C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Clear()
			
			'代表壁厚の算出 外径-(壁厚*2.0)-(内面被覆*2.0)
			dblWallTop = gdblOuterDiameter_Demo - (gdblWallThickness_Demo * 2) - (gdblLiningThickness * 2)
			
			'---- 軸設定 ----
			With .ChartArea.Axes("Y")
				' A unit value of 1 selects ft/s. A value of 0, or any value other than 1, falls
				' back to m/s.
				If mlngXUnit_Demo = 0 Then
					'>>>  V1.12.00 2006.09.20 Mod Start  <<<
					.Text = "[m/s]"
				ElseIf mlngXUnit_Demo = 1 Then 
					.Text = "[ft/s]"
				Else
					.Text = "[m/s]"
					'>>>  V1.12.00 2006.09.20 Mod End  <<<
				End If
			End With
			
			With .ChartArea.Axes("X")
				' V1.21 2007/11/27 Distance-->argChDistance Modify
				' V2.03 インテグラルタイプ別 Modify STR
				.Min = argChDistance * lngMaxNum / 160 * -1
				' Min and Max are both padded by argChDistance*lngMaxNum/160. Type 2 spans
				' lngMaxNum-1 spacings, and the other types span lngMaxNum-2. Example with spacing
				' 1.0: 16 points give -0.1 to 14.1, and type 2 with 8 points gives -0.05 to 7.05.
				' CDbl requires gsIntegral_Demo to hold a numeric string.
				If CDbl(gsIntegral_Demo) = 2 Then
					.Max = (argChDistance * (lngMaxNum - 1)) + argChDistance * lngMaxNum / 160
				Else
					.Max = (argChDistance * (lngMaxNum - 2)) + argChDistance * lngMaxNum / 160
				End If
				' V2.03 インテグラルタイプ別 Modify END
				
				'>>>  V1.13.00 2006.09.21 Mod Start  <<<
				If mlngXUnit_Demo = 0 Then
					' The title text is resource "str" & (BASE+4440). The unit suffix is [inch]
					' only for unit 1, and [mm] otherwise.
					.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4440)) & "[mm]"
				ElseIf mlngXUnit_Demo = 1 Then 
					.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4440)) & "[inch]"
				Else
					.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4440)) & "[mm]"
				End If
				'>>>  V1.13.00 2006.09.21 Mod End  <<<
				.AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
				' The labels are cleared so that repeated calls do not pile up labels. With
				' AnnoMethod set to ValueLabels, the axis shows only the labels added below.
				.ValueLabels.Clear()
				'インテグラルタイプ：ATのみの場合 0 - 1.0 - 2.0 - 3.0 - 4.0
				If CDbl(gsIntegral_Demo) = 2 Then
					' Thirteen labelled ticks sit at k/12 of the span for k = 0 to 12. Each tick's
					' text is dblWallTop*k/12, formatted "###0.00". Example: with span 7 and
					' dblWallTop 60, k=1 sits at 0.5833 reading "5.00", and k=12 sits at 7 reading
					' "60.00".
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 0) / 12)), VB6.Format((dblWallTop * 0) / 12, "###0.00")) '0
					' The blank " " labels sit halfway between neighbouring ticks, at
					' (k-0.5)*span/12. This first one leaves out the zero term. With span 7 it
					' lands at 0.2917.
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 1) / 12) - ((argChDistance * (lngMaxNum - 1) * 0) / 12)) / 2)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 1) / 12)), VB6.Format((dblWallTop * 1) / 12, "###0.00")) '1.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 2) / 12) - ((argChDistance * (lngMaxNum - 1) * 1) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 1) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 2) / 12)), VB6.Format((dblWallTop * 2) / 12, "###0.00")) '2.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 3) / 12) - ((argChDistance * (lngMaxNum - 1) * 2) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 2) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 3) / 12)), VB6.Format((dblWallTop * 3) / 12, "###0.00")) '3.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 4) / 12) - ((argChDistance * (lngMaxNum - 1) * 3) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 3) / 12)), " ") 
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 4) / 12)), VB6.Format((dblWallTop * 4) / 12, "###0.00")) '4.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 5) / 12) - ((argChDistance * (lngMaxNum - 1) * 4) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 4) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 5) / 12)), VB6.Format((dblWallTop * 5) / 12, "###0.00")) '5.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 6) / 12) - ((argChDistance * (lngMaxNum - 1) * 5) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 5) / 12)), " ") 
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 6) / 12)), VB6.Format((dblWallTop * 6) / 12, "###0.00")) '6.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 7) / 12) - ((argChDistance * (lngMaxNum - 1) * 6) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 6) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 7) / 12)), VB6.Format((dblWallTop * 7) / 12, "###0.00")) '7.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 8) / 12) - ((argChDistance * (lngMaxNum - 1) * 7) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 7) / 12)), " ") 
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 8) / 12)), VB6.Format((dblWallTop * 8) / 12, "###0.00")) '8.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 9) / 12) - ((argChDistance * (lngMaxNum - 1) * 8) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 8) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 9) / 12)), VB6.Format((dblWallTop * 9) / 12, "###0.00")) '9.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 10) / 12) - ((argChDistance * (lngMaxNum - 1) * 9) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 9) / 12)), " ") 
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 10) / 12)), VB6.Format((dblWallTop * 10) / 12, "###0.00")) '10.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 11) / 12) - ((argChDistance * (lngMaxNum - 1) * 10) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 10) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 11) / 12)), VB6.Format((dblWallTop * 11) / 12, "###0.00")) '11.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 1) * 12) / 12) - ((argChDistance * (lngMaxNum - 1) * 11) / 12)) / 2) + ((argChDistance * (lngMaxNum - 1) * 11) / 12)), " ") 
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 1)) * 12) / 12)), VB6.Format((dblWallTop * 12) / 12, "###0.00")) '12.0
				Else
					'Addtive 2005.4.7
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 0) / 12)), VB6.Format((dblWallTop * 0) / 12, "###0.00")) '0
					' These are the same 25 labels, but the span uses lngMaxNum-2 to match the Max
					' set for types other than 2. Example: 16 points at spacing 1 give span 14,
					' with a tick every 1.1667.
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 1) / 12) - ((argChDistance * (lngMaxNum - 2) * 0) / 12)) / 2)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 1) / 12)), VB6.Format((dblWallTop * 1) / 12, "###0.00")) '1.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 2) / 12) - ((argChDistance * (lngMaxNum - 2) * 1) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 1) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 2) / 12)), VB6.Format((dblWallTop * 2) / 12, "###0.00")) '2.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 3) / 12) - ((argChDistance * (lngMaxNum - 2) * 2) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 2) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 3) / 12)), VB6.Format((dblWallTop * 3) / 12, "###0.00")) '3.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 4) / 12) - ((argChDistance * (lngMaxNum - 2) * 3) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 3) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 4) / 12)), VB6.Format((dblWallTop * 4) / 12, "###0.00")) '4.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 5) / 12) - ((argChDistance * (lngMaxNum - 2) * 4) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 4) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 5) / 12)), VB6.Format((dblWallTop * 5) / 12, "###0.00")) '5.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 6) / 12) - ((argChDistance * (lngMaxNum - 2) * 5) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 5) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 6) / 12)), VB6.Format((dblWallTop * 6) / 12, "###0.00")) '6.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 7) / 12) - ((argChDistance * (lngMaxNum - 2) * 6) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 6) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 7) / 12)), VB6.Format((dblWallTop * 7) / 12, "###0.00")) '7.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 8) / 12) - ((argChDistance * (lngMaxNum - 2) * 7) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 7) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 8) / 12)), VB6.Format((dblWallTop * 8) / 12, "###0.00")) '8.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 9) / 12) - ((argChDistance * (lngMaxNum - 2) * 8) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 8) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 9) / 12)), VB6.Format((dblWallTop * 9) / 12, "###0.00")) '9.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 10) / 12) - ((argChDistance * (lngMaxNum - 2) * 9) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 9) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 10) / 12)), VB6.Format((dblWallTop * 10) / 12, "###0.00")) '10.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 11) / 12) - ((argChDistance * (lngMaxNum - 2) * 10) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 10) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 11) / 12)), VB6.Format((dblWallTop * 11) / 12, "###0.00")) '11.0
					.ValueLabels.Add((((((argChDistance * (lngMaxNum - 2) * 12) / 12) - ((argChDistance * (lngMaxNum - 2) * 11) / 12)) / 2) + ((argChDistance * (lngMaxNum - 2) * 11) / 12)), " ")
					.ValueLabels.Add(((((argChDistance * (lngMaxNum - 2)) * 12) / 12)), VB6.Format((dblWallTop * 12) / 12, "###0.00")) '12.0
				End If
				' V2.03 インテグラルタイプ別 Modify END
			End With
			
			' The upper bound is argChDistance*(lngMaxNum-2) for every integral type, and the
			' *12/12 leaves it unchanged. Example: 8 points at spacing 1 give 6, and 16 points
			' give 14.
			gfMAXMIN_Range_Disp.Initialize(0, (argChDistance * (lngMaxNum - 2) * 12 / 12), 0, 0)
			' This is called right after gfMAXMIN_Range_Disp is initialized, with the chart
			' already holding the new axis limits and labels.
			MAXMIN_Range((C1Chart1))
			
			'---- グリッド設定 ----
			.ChartArea.AxisX.UnitMinor = 0
			' Minor X units are switched off, while the Y axis picks its own major spacing.
			.ChartArea.AxisY.AutoMajor = True
			
			' Median_Line runs last, after the data has been cleared and both axes are configured.
			Median_Line(C1Chart1)
		End With
		' Distance is assigned only after the chart is configured. It keeps the spacing from this
		' call for other members of form10.
		Distance = argChDistance
	End Sub
	
End Class

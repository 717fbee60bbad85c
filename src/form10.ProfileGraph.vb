' Drives the profile chart on form10. ButtonClick checks the display mode and sample count, clears
' the shared trace buffers and locks the settings controls. It then reads the channel geometry
' through getDimension and starts CycleTimer with a one-second tick. Graph_InitD reads the same
' geometry, rejects zero values, stores it in the global gd/gl fields, sets up two chart series
' and calls Prot_Init to build the X axis in units of inner pipe diameter. Both entry points
' choose the Y-axis caption from gsDispData and UNIT_FLAG, and both rewrite gsDispData to "1" when
' it holds any other value.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports C1.Win.C1Chart
Partial Friend Class form10
	Inherits System.Windows.Forms.Form
#Region "전체모듈변수선언부"
	
#End Region
	
#Region "속도그래프"
	Private Sub ButtonClick()
		gintDopplerSensorCalib = 0
		
		Dim dimDstart, dimChDistance As Double
		Dim dimChannelNo, dimStartChannel, dimEndChannel As Integer
		Dim sKindString As String ''( 그래프종류 )
		
		' Picks the status-bar caption from gsDispData. Any value other than "1", "2" or "3" is
		' rewritten to "1", so the later CShort conversion and Select Case get a valid kind.
		If gsDispData = "1" Then
			sKindString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810)) ''(유속-파이프)
		ElseIf gsDispData = "2" Then 
			sKindString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6625)) ''(유속-라이닝)
		ElseIf gsDispData = "3" Then 
			sKindString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 970)) '' (유속-물)
		Else
			gsDispData = "1"
			sKindString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810))
		End If
		
		' Mode 0 uses the count the user entered, which must be in 1..1000. That matches the 1001
		' buffer rows cleared below. Mode 1 fixes the count at 1000. Any other mode leaves
		' gintDispMode and gintDispCount as they were.
		If mintDispMode = 0 Then ''--밀기
			
			gintDispMode = mintDispMode
			
			gintDispCount = mintDispCount
			''gintDispCount -->지정갯수
			
			If gintDispCount <= 0 Then
				' On a rejected count, the buttons and controls are restored before leaving.
				' Nothing has been cleared, locked or started at this point.
				MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4580)), MsgBoxStyle.Critical, MSG_TITLE)
				modifyStateButtonCtrl(Me, 1)
				changeStateControls()
				Exit Sub
				
			ElseIf gintDispCount > 1000 Then 
				MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4600)), MsgBoxStyle.Critical, MSG_TITLE)
				modifyStateButtonCtrl(Me, 1)
				changeStateControls()
				Exit Sub
			End If
			
		ElseIf mintDispMode = 1 Then ''--멈추기
			
			gintDispMode = mintDispMode
			gintDispCount = 1000
		End If
		
		mlngKind_Demo = gsDispData
		
		' Clears all 1001 rows of 257 slots in the trace and back buffers, their timestamps, the
		' per-slot sum and the trace counters, so the new run starts with no history.
		Dim i, j As Integer
		''초기화
		For i = 0 To 1000
			gTdateBack(i).wYear = 0
			For j = 0 To 256
				gdblDataTrace(i, j) = 0.0#
				gdblDataBack(i, j) = 0.0#
			Next 
		Next 
		
		For j = 0 To 256
			gdblDataSum(j) = 0.0#
		Next 
		
		gintDataTraceCountOK = 0
		gfStartTime.wYear = 0
		''-----
		StatusBar2.Items(0).Text = Now & " " & sKindString & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4700)) ''(데모 설정)
		gintDataTraceCount = 0
		
		' Sets lstartFlag to 1 and disables the start and save buttons and every settings frame
		' and button, so parameters stay fixed while CycleTimer runs.
		lstartFlag = 1
		VProfileStartButton.Enabled = False
		VProfileSaveButton.Enabled = False
		Frame1.Enabled = False
		Frame2.Enabled = False
		Frame3.Enabled = False
		Frame4.Enabled = False
		Frame5.Enabled = False
		Frame6.Enabled = False
		Frame7.Enabled = False
		_Frame8_10.Enabled = False
		Frame9.Enabled = False
		Frame10.Enabled = False
		Frame11.Enabled = False
		Frame12.Enabled = False
		Frame13.Enabled = False
		Frame14.Enabled = False
		Frame15.Enabled = False
		Frame18.Enabled = False
		Frame19.Enabled = False
		Frame20.Enabled = False
		SetParameter.Enabled = False
		ReadParameter.Enabled = False
		SaveParameter.Enabled = False
		ReadInfButton.Enabled = False
		SaveInfButton.Enabled = False
		chkOffset.Enabled = False
		fraDemo.Enabled = False
		
		'---------------------------------------
		dimDstart = 0
		dimChDistance = 0
		dimChannelNo = 0
		dimStartChannel = 0
		dimEndChannel = 0
		
		Dim iBadValue As Integer ''(Set)
		' getDimension gets the five zeroed locals and returns nonzero on failure. The locals are
		' copied to the globals only when it returns zero.
		iBadValue = getDimension(dimDstart, dimChDistance, dimChannelNo, dimStartChannel, dimEndChannel) ''Start - Set
		
		If iBadValue <> 0 Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4450)), MsgBoxStyle.Critical, MSG_TITLE)
			' On failure, the stop handler runs and then the buttons and controls are restored,
			' which undoes the lock above. The timer is not started.
			VProfileStopButton_Click(VProfileStopButton, New System.EventArgs())
			'자동변수
			modifyStateButtonCtrl(Me, 1)
			'버튼칼라상관
			changeStateControls()
		Else
			' These are the same globals Graph_InitD fills. Unlike Graph_InitD, this path does not
			' reject zero values.
			gdStartDistance = dimDstart
			gdChDistance = dimChDistance
			glChannelNo = dimChannelNo
			glStartChannel = dimStartChannel
			glEndChannel = dimEndChannel
			
			With C1Chart1
				' Kind 1 (and any other value) shows m/s, or ft/s when UNIT_FLAG is nonzero. Kind
				' 2 has no caption, and kind 3 takes a resource string.
				Select Case CShort(gsDispData)
					Case 1
						If UNIT_FLAG = 0 Then
							.ChartArea.AxisY.Text = "[m/s]"
						Else
							.ChartArea.AxisY.Text = "[ft/s]"
						End If
					Case 2
						.ChartArea.AxisY.Text = "" ''(유량)
					Case 3
						.ChartArea.AxisY.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5004)) ''(상태)
					Case Else
						If UNIT_FLAG = 0 Then
							.ChartArea.AxisY.Text = "[m/s]"
						Else
							.ChartArea.AxisY.Text = "[ft/s]"
						End If
				End Select
			End With
			
			Dim iTimeterval As Integer
			StatusBar2.Items(0).Text = Now & " " & sKindString & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1390)) ''(측정 중입니다.)
			
			' Interval is in milliseconds, so 1 gives a 1000 ms tick. The timer is enabled last,
			' after the buffers and geometry are ready.
			iTimeterval = 1
			CycleTimer.Interval = iTimeterval * 1000
			CycleTimer.Enabled = True
			''1초로 변경
			
		End If
	End Sub
	
	''' <summary>
	''' Returns True unless getDimension fails or any of start distance, channel spacing, channel
	''' count or end channel is zero. A zero start channel is accepted. On success it stores the
	''' geometry in the globals, sets series 0 (red, labelled with g_sDemo_Unit) and series 1 (lime,
	''' no label), rebuilds the X axis through Prot_Init, and sets the Y caption.
	''' </summary>
	Private Function Graph_InitD() As Boolean
		Dim largStartDistance As Double
		Dim largChDistance As Double
		Dim largChannelNo As Integer
		Dim largStartChannel As Integer
		Dim largEndChannel As Integer
		
		Dim sTitle As String
		Dim iBadValue As Integer
		
		Graph_InitD = True
		
		''그래프 타이틀 설정----------------------------------------
		If gsDispData = "1" Then ''~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
			sTitle = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810)) ''(유속-파이프)
		ElseIf gsDispData = "2" Then 
			sTitle = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6625)) ''(유속-라이닝)
		ElseIf gsDispData = "3" Then 
			sTitle = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 970)) '' (유속-물)
		Else
			gsDispData = "1"
			sTitle = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810))
		End If
		'''~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
		
		
		
		''Data GET 대신
		largStartDistance = 0
		largChDistance = 0
		largChannelNo = 0
		largStartChannel = 0
		largEndChannel = 0
		
		' Both failure exits return False before any global, series or axis is changed.
		iBadValue = getDimension(largStartDistance, largChDistance, largChannelNo, largStartChannel, largEndChannel) ''GET
		If iBadValue <> 0 Then
			Graph_InitD = False
			Exit Function
		ElseIf largStartDistance = 0 Or _
			largChDistance = 0 Or _
			largChannelNo = 0 Or _
			largEndChannel = 0 Then
			
			Graph_InitD = False
			Exit Function
		End If
		'''------------------------------------------------------------
		
		gdStartDistance = largStartDistance
		gdChDistance = largChDistance
		glChannelNo = largChannelNo
		glStartChannel = largStartChannel
		glEndChannel = largEndChannel
		
		' gfSeries_Disp holds the settings that Series applies to the given series index. Each
		' Initialize must therefore come directly before its own Series call, or series 1 would
		' take the red settings.
		gfSeries_Disp.Initialize(SymbolShapeEnum.Dot, Color.Red, 6, FitTypeEnum.Spline, 1, g_sDemo_Unit)
		Call Series(C1Chart1, 0)
		gfSeries_Disp.Initialize(SymbolShapeEnum.Dot, Color.Lime, 6, FitTypeEnum.Spline, 1, "")
		Call Series(C1Chart1, 1)
		' Receives the local geometry values, which at this point equal the globals just set.
		Prot_Init(largChDistance, largStartChannel, largEndChannel)
		
		''With ---------------------------------------------------------
		With C1Chart1
			Select Case CShort(gsDispData)
				Case 1
					If UNIT_FLAG = 0 Then
						.ChartArea.AxisY.Text = "[m/s]"
					Else
						.ChartArea.AxisY.Text = "[ft/s]"
					End If
				Case 2
					.ChartArea.AxisY.Text = "" ''(유량)
				Case 3
					.ChartArea.AxisY.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5004)) ''(상태)
				Case Else
					If UNIT_FLAG = 0 Then
						.ChartArea.AxisY.Text = "[m/s]"
					Else
						.ChartArea.AxisY.Text = "[ft/s]"
					End If
			End Select
		End With
	End Function
	
	''C1Chart component - Profile
	''No Lining (Flow)---------------------------------------------------------------
	Private Sub Prot_Init(ByVal argChDistance As Double, ByVal argStartChannel As Integer, ByVal argEndChannel As Integer)
		
		' Points per profile. With gsIntegral "0" or "1", each channel gives two points; with "2",
		' one point. Any other value leaves larrayDim at 0. Example: channels 1..10 give 20 points
		' in modes 0/1 and 10 in mode 2.
		Dim larrayDim As Integer
		
		Dim sIntegral As String
		
		sIntegral = gsIntegral
		If sIntegral = "0" Or sIntegral = "1" Then
			larrayDim = (argEndChannel - argStartChannel + 1) * 2
		ElseIf sIntegral = "2" Then 
			larrayDim = (argEndChannel - argStartChannel + 1)
		End If
		
		With C1Chart1
			''-----------------------------------------------------------
			
			C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Clear()
			' Both series are emptied so the rebuilt axis does not show points from an earlier
			' run.
			C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Clear()
			C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Clear()
			C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Clear()
			
			Dim ldActualDiameter As Double
			' Inner diameter is the outer diameter minus two walls and two linings. For example,
			' outer 100, wall 5 and lining 2 give 86. It is used only for the axis label text.
			ldActualDiameter = gdblOuterDiameter - gdblWallThickness * 2 - gdblLiningThickness * 2
			
			''Protile------------------------------------------------------------
			
			With .ChartArea.AxisX
				' Both ends are padded by argChDistance*larrayDim/160. Example: spacing 5 with 20
				' points gives padding 0.625, so Min is -0.625 and Max is 5*18+0.625 = 90.625. In
				' mode "2" with 10 points, the span is 5*9, so Max is 45.3125.
				.Min = (argChDistance * larrayDim / 160) * (-1)
				
				If gsIntegral = "2" Then
					.Max = (argChDistance * (larrayDim - 1)) + (argChDistance * larrayDim / 160)
				Else
					.Max = (argChDistance * (larrayDim - 2)) + (argChDistance * larrayDim / 160)
				End If
				
				If UNIT_FLAG = 0 Then
					.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4440)) & "[mm]"
				Else ''FEET=1
					.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4440)) & "[inch]"
				End If
				' Value labels replace the numeric ticks. The span is split into twelfths, and
				' each is labelled with the same twelfth of the inner diameter, so the axis reads
				' 0 to the full diameter instead of distance. Blank labels sit halfway between
				' each pair.
				.AnnoMethod = AnnotationMethodEnum.ValueLabels
				.ValueLabels.Clear()
				If gsIntegral = 2 Then
					' Mode "2" spans argChDistance*(larrayDim-1). Example: spacing 5 with 10
					' points gives span 45. The first label at 3.75 reads 86/12 as "7.17", and its
					' blank midpoint is at 1.875.
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 0 / 12), VB6.Format(ldActualDiameter * 0 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 1 / 12 - argChDistance * (larrayDim - 1) * 0 / 12) / 2, " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 1 / 12), VB6.Format(ldActualDiameter * 1 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 2 / 12 - argChDistance * (larrayDim - 1) * 1 / 12) / 2 + (argChDistance * (larrayDim - 1) * 1 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 2 / 12), VB6.Format(ldActualDiameter * 2 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 3 / 12 - argChDistance * (larrayDim - 1) * 2 / 12) / 2 + (argChDistance * (larrayDim - 1) * 2 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 3 / 12), VB6.Format(ldActualDiameter * 3 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 4 / 12 - argChDistance * (larrayDim - 1) * 3 / 12) / 2 + (argChDistance * (larrayDim - 1) * 3 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 4 / 12), VB6.Format(ldActualDiameter * 4 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 5 / 12 - argChDistance * (larrayDim - 1) * 4 / 12) / 2 + (argChDistance * (larrayDim - 1) * 4 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 5 / 12), VB6.Format(ldActualDiameter * 5 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 6 / 12 - argChDistance * (larrayDim - 1) * 5 / 12) / 2 + (argChDistance * (larrayDim - 1) * 5 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 6 / 12), VB6.Format(ldActualDiameter * 6 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 7 / 12 - argChDistance * (larrayDim - 1) * 6 / 12) / 2 + (argChDistance * (larrayDim - 1) * 6 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 7 / 12), VB6.Format(ldActualDiameter * 7 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 8 / 12 - argChDistance * (larrayDim - 1) * 7 / 12) / 2 + (argChDistance * (larrayDim - 1) * 7 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 8 / 12), VB6.Format(ldActualDiameter * 8 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 9 / 12 - argChDistance * (larrayDim - 1) * 8 / 12) / 2 + (argChDistance * (larrayDim - 1) * 8 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 9 / 12), VB6.Format(ldActualDiameter * 9 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 10 / 12 - argChDistance * (larrayDim - 1) * 9 / 12) / 2 + (argChDistance * (larrayDim - 1) * 9 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 10 / 12), VB6.Format(ldActualDiameter * 10 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 11 / 12 - argChDistance * (larrayDim - 1) * 10 / 12) / 2 + (argChDistance * (larrayDim - 1) * 10 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 11 / 12), VB6.Format(ldActualDiameter * 11 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 12 / 12 - argChDistance * (larrayDim - 1) * 11 / 12) / 2 + (argChDistance * (larrayDim - 1) * 11 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 1) * 12 / 12), VB6.Format(ldActualDiameter * 12 / 12, "###0.00"))
				Else
					' Same layout over argChDistance*(larrayDim-2). With spacing 5 and 20 points,
					' the span is 90, so labels fall every 7.5 and blank labels at 3.75, 11.25 and
					' so on.
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 0 / 12), VB6.Format(ldActualDiameter * 0 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 1 / 12 - argChDistance * (larrayDim - 2) * 0 / 12) / 2, " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 1 / 12), VB6.Format(ldActualDiameter * 1 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 2 / 12 - argChDistance * (larrayDim - 2) * 1 / 12) / 2 + (argChDistance * (larrayDim - 2) * 1 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 2 / 12), VB6.Format(ldActualDiameter * 2 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 3 / 12 - argChDistance * (larrayDim - 2) * 2 / 12) / 2 + (argChDistance * (larrayDim - 2) * 2 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 3 / 12), VB6.Format(ldActualDiameter * 3 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 4 / 12 - argChDistance * (larrayDim - 2) * 3 / 12) / 2 + (argChDistance * (larrayDim - 2) * 3 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 4 / 12), VB6.Format(ldActualDiameter * 4 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 5 / 12 - argChDistance * (larrayDim - 2) * 4 / 12) / 2 + (argChDistance * (larrayDim - 2) * 4 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 5 / 12), VB6.Format(ldActualDiameter * 5 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 6 / 12 - argChDistance * (larrayDim - 2) * 5 / 12) / 2 + (argChDistance * (larrayDim - 2) * 5 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 6 / 12), VB6.Format(ldActualDiameter * 6 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 7 / 12 - argChDistance * (larrayDim - 2) * 6 / 12) / 2 + (argChDistance * (larrayDim - 2) * 6 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 7 / 12), VB6.Format(ldActualDiameter * 7 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 8 / 12 - argChDistance * (larrayDim - 2) * 7 / 12) / 2 + (argChDistance * (larrayDim - 2) * 7 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 8 / 12), VB6.Format(ldActualDiameter * 8 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 9 / 12 - argChDistance * (larrayDim - 2) * 8 / 12) / 2 + (argChDistance * (larrayDim - 2) * 8 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 9 / 12), VB6.Format(ldActualDiameter * 9 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 10 / 12 - argChDistance * (larrayDim - 2) * 9 / 12) / 2 + (argChDistance * (larrayDim - 2) * 9 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 10 / 12), VB6.Format(ldActualDiameter * 10 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 11 / 12 - argChDistance * (larrayDim - 2) * 10 / 12) / 2 + (argChDistance * (larrayDim - 2) * 10 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 11 / 12), VB6.Format(ldActualDiameter * 11 / 12, "###0.00"))
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 12 / 12 - argChDistance * (larrayDim - 2) * 11 / 12) / 2 + (argChDistance * (larrayDim - 2) * 11 / 12), " ")
					.ValueLabels.Add((argChDistance * (larrayDim - 2) * 12 / 12), VB6.Format(ldActualDiameter * 12 / 12, "###0.00"))
				End If
			End With
			
			''MaxMin범위
			gfMAXMIN_Range_Disp.Initialize(0.0#, (argChDistance * (larrayDim - 2) * 12 / 12), 0, 0)
			' MAXMIN_Range reads its range from gfMAXMIN_Range_Disp, so Initialize has to come
			' first. The range runs from 0 to argChDistance*(larrayDim-2) in every mode. Minor
			' ticks are turned off and Y major ticks are set to automatic.
			MAXMIN_Range(C1Chart1)
			.ChartArea.AxisX.UnitMinor = 0
			.ChartArea.AxisY.AutoMajor = True
		End With
		
		'' Draw Grid Line
		Call Median_Line(C1Chart1)
		
		' Keeps the channel spacing in Distance once the axis has been built.
		Distance = argChDistance
	End Sub
	
#End Region
	
End Class

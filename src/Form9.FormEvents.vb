' Event handlers for a measurement graph window. Load fills unit-label tables and two selection
' lists from resource strings, reads the scale settings held in gtKeisoku_Disp, and sets up a
' two-series C1Chart. The scale dialog edits the same gtKeisoku_Disp values and rebuilds the graph
' when it closes. Activated decides which buttons are usable. SaveCSV picks the output file that
' Start depends on. Stop and FormClosed put the controls back and raise g_iRcv_Stop_F to stop
' receiving.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form9
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Prepares frmConfScale's captions and fonts, fills its four fields, shows it, then rebuilds
	''' the graph. The rebuild runs whether the dialog was confirmed or cancelled.
	''' </summary>
	Private Sub cmdConfScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConfScale.Click
		
		' Fnt is a shared field. Each FontChange call returns a new font, so the result must be
		' reassigned at every step. Every control set below gets this 12-point bold font.
		Fnt = VB6.FontChangeName(Fnt, glCommFontNmae)
		Fnt = VB6.FontChangeBold(Fnt, True)
		Fnt = VB6.FontChangeSize(Fnt, 12)
		With frmConfScale
			.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6206)
			.cmdSettei.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
			.cmdSettei.Font = Fnt
			.cmdCancel.Text = My.Resources.ResourceManager.GetString("str" & BASE + 580)
			.cmdCancel.Font = Fnt
			.Frame4.Text = My.Resources.ResourceManager.GetString("str" & BASE + 680)
			.Frame4.Font = Fnt
			.Label11.Text = My.Resources.ResourceManager.GetString("str" & BASE + 510)
			.Label11.Font = Fnt
			.Label14.Text = My.Resources.ResourceManager.GetString("str" & BASE + 500)
			.Label14.Font = Fnt
			.Label12.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1370)
			.Label12.Font = Fnt
			.Label13.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1350)
			.Label13.Font = Fnt
			.Label15.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1450)
			.Label15.Font = Fnt
			.Label5.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1990)
			.Label5.Font = Fnt
			.Label16.Text = My.Resources.ResourceManager.GetString("str" & BASE + 100)
			.Label16.Font = Fnt
			.Max.MaxLength = 10
			.Min.MaxLength = 11
		End With
		
        ' Fills the fields before the dialog opens so it shows the current scale.
        frmConfScale.Max.Text = gtKeisoku_Disp.YScaleMax.sData
        frmConfScale.Min.Text = gtKeisoku_Disp.YScaleMin.sData
        frmConfScale.Cycle.Text = gtKeisoku_Disp.XScaleCycle.sData
        frmConfScale.PointText.Text = gtKeisoku_Disp.XScalePoint.sData
		
		' Style 1 makes the dialog modal, owned by this form, so the lines below run only after it
		' closes.
		VB6.ShowForm(frmConfScale, 1, Me) '2010/07/05
		
        ' Reloads the fields from gtKeisoku_Disp after the dialog closes. Edits that did not reach
        ' gtKeisoku_Disp are overwritten here.
        frmConfScale.Max.Text = gtKeisoku_Disp.YScaleMax.sData
        frmConfScale.Min.Text = gtKeisoku_Disp.YScaleMin.sData
        frmConfScale.Cycle.Text = gtKeisoku_Disp.XScaleCycle.sData
        frmConfScale.PointText.Text = gtKeisoku_Disp.XScalePoint.sData
		
		Call initGraph()
		
	End Sub
	
	Private Sub Form9_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Starts False, so when gblnUnderComm is True, checkDenso is skipped and the three buttons
        ' below are disabled.
        Dim enableFlag As Boolean
		
		If gblnUnderComm = False Then
			enableFlag = checkDenso(Me)
		End If
		
		If enableFlag = False Then
			Start.Enabled = False
			SaveCSV.Enabled = False
			cmdConfScale.Enabled = False
			
		Else
			' Start is enabled only once an output file has been chosen. When no file is set,
			' Start keeps whatever state it already had and is not forced off.
			If fm9_gStrDataFile <> "" Then
				
				Start.Enabled = True
				
			End If
			
			SaveCSV.Enabled = True
			cmdConfScale.Enabled = True
		End If
		
	End Sub
	
	Private Sub Form9_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        
        ' Puts the main window's measure button back to the colour held in bf_btn_color whenever
        ' this form loses focus.
        MDIForm1.CmdMeasure.BackColor = bf_btn_color
		
	End Sub
	
	Private Sub Form9_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim intSekiSanUnit() As Integer

        ' Entry 0 holds the item count as text. Entries 1 to 10 are the selectable items read by
        ' the loops below through CShort(fm9_Show_Tab(0)).
        fm9_Show_Tab(0) = "10"
        fm9_Show_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 2220) '"温度/流速"
		fm9_Show_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2230) '流量/熱量
		fm9_Show_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 2180) '積算
		fm9_Show_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 6200) '計測時間
		fm9_Show_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 6201) '区間平均質量流量
		fm9_Show_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 5681) '入ロート質量
		fm9_Show_Tab(7) = My.Resources.ResourceManager.GetString("str" & BASE + 5683) '出ロート質量
		fm9_Show_Tab(8) = My.Resources.ResourceManager.GetString("str" & BASE + 6202) '質量流量
		fm9_Show_Tab(9) = My.Resources.ResourceManager.GetString("str" & BASE + 5404) '体積流量
		fm9_Show_Tab(10) = My.Resources.ResourceManager.GetString("str" & BASE + 6203) 'エネルギー
		
		fm9_SubNRyuuryo_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5647) '/分
		fm9_SubNRyuuryo_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5648) '/時
		fm9_SubNRyuuryo_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 5685) 'Kg
		fm9_SubNRyuuryo_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 5686) 'g
		fm9_SubNRyuuryo_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 5687) 't
		fm9_SubNRyuuryo_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 5691) 'KL
		fm9_SubNRyuuryo_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 5692) 'L
		
		fm9_SubEnergy_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5653) 'kwh
		fm9_SubEnergy_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5654) 'MJ
		
		fm9_SubNSekisannT_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5651) '/分
		fm9_SubNSekisannT_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5652) '/日
		fm9_SubNSekisannT_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 5688) 'Kg
		fm9_SubNSekisannT_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 5689) 'g
		fm9_SubNSekisannT_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 5690) 't
		fm9_SubNSekisannT_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 5693) 'KL
		fm9_SubNSekisannT_Tab(6) = My.Resources.ResourceManager.GetString("str" & BASE + 5694) 'L
		
		' Only temperature entry 0 depends on UNIT_FLAG. Entry 1 uses the same resource in both
		' branches.
		If UNIT_FLAG = 0 Then
			fm9_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5644) '℃
			fm9_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5645) '℃
		Else
			fm9_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & BASE + 5646) '℉を追加     Add 20061122
			fm9_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5645) '℃
		End If
		
		' Both combo boxes get the same ten items. Each is left with no selection (index -1).
		cmbSelect(0).Items.Clear()
        fm9_Max_Cnt = CShort(fm9_Show_Tab(0))
        For fm9_Num = 1 To fm9_Max_Cnt
            cmbSelect(0).Items.Add((fm9_Show_Tab(fm9_Num)))
        Next fm9_Num
		cmbSelect(0).SelectedIndex = -1
        cmbSelect(1).Items.Clear()
        fm9_Max_Cnt = CShort(fm9_Show_Tab(0))
        For fm9_Num = 1 To fm9_Max_Cnt
            cmbSelect(1).Items.Add((fm9_Show_Tab(fm9_Num)))
        Next fm9_Num
        cmbSelect(1).SelectedIndex = -1
		
		lblRyuryoUnit.Text = "[" & getRangeKindUnit(1) & "]"
		lblRyusokuUnit.Text = "[" & getRyusokuUnit() & "]"
		intSekiSanUnit = VB6.CopyArray(get6Unit())
		lblNetsuRyuryoUnit.Text = "[" & getRangeKindUnit(2) & "]"
		
		SubGetSekisanUnit(UNIT_FLAG)
		
		' With UNIT_FLAG 0, a Sekisan unit of 8 is reset to 0 before it is used to index
		' g_SekisanUnt_Tab for the labels below.
		If UNIT_FLAG = 0 And gintSekisanUnit = 8 Then
			gintSekisanUnit = 0
		End If
        lblSekisanUnit(0).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]" '2006/09/12  積算単位
		lblSekisanUnit(1).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]" '2006/09/12  積算単位
		
		' gintNSekisanUnit must be 0 to 6 and gintTempUnit must be 0 or 1, the filled ranges of
		' their tables. Any other value makes the index fail.
		NetsuSekisanUnit(0).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"
		NetsuSekisanUnit(1).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"
		lblTempUnit(0).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"
		lblTempUnit(1).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"
		lblTempUnit(2).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"
		
		Stop_Renamed.Enabled = False
		Start.Enabled = False
		
		m_dblYMax = 1000
		m_dblYMin = -1000
        m_lngXPoint = 50 '2006/09/13 UPDATE
        m_lngXTime = 1 '2006/09/13 UPDATE
		
		' These replace the defaults above with the stored scale. CDbl and CInt throw if the
		' stored text is not numeric. CInt rounds fractions to the nearest even integer.
		m_dblYMax = CDbl(gtKeisoku_Disp.YScaleMax.sData)
		m_dblYMin = CDbl(gtKeisoku_Disp.YScaleMin.sData)
        m_lngXPoint = CInt(gtKeisoku_Disp.XScalePoint.sData)
        m_lngXTime = CInt(gtKeisoku_Disp.XScaleCycle.sData)
        frmConfScale.Max.Text = gtKeisoku_Disp.YScaleMax.sData
        frmConfScale.Min.Text = gtKeisoku_Disp.YScaleMin.sData
        frmConfScale.Cycle.Text = gtKeisoku_Disp.XScaleCycle.sData
        frmConfScale.PointText.Text = gtKeisoku_Disp.XScalePoint.sData
		ArrySize = 50
        Text_Box_Enable()
		
		CycleTimer.Enabled = False
		
		' Resets the CSV counters so a new recording starts at 1 with no rows written.
		Csv_Counter = 1
		Csv_Rec_Counter = 0
        StatusBar2.Items(1).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1310))
        ' LANG_FLAG 0 to 5 chooses the status text. Any other value leaves Items(2) unchanged.
        Select Case LANG_FLAG
            Case 0
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2280))
            Case 1
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3890))
            Case 2
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2290))
            Case 3
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2300))
            Case 4
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2310))
            Case 5
                StatusBar2.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2285))
        End Select
		If UNIT_FLAG = 0 Then
			StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2260)
		Else
			StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2270)
		End If
		StatusBar2.Items(4).Text = gstrTime
		
		' Resets the plotting position, then sizes the data buffer to the configured number of X
		' points.
		Row = 1
		NextX = 0
		NextPoint = 0
        ArrySize = m_lngXPoint
		' ShiftSize keeps about 98% of the points. The division is floating point. ArrySize 200
		' gives 4, so ShiftSize is 196. ArrySize 20 gives 0.4, which is below 1, so ShiftSize is
		' 19. At 50 both branches give 49.
		If ArrySize * 2 / 100 < 1 Then
			ShiftSize = ArrySize - 1
		Else
			ShiftSize = ArrySize - ArrySize * 2 / 100
		End If
		
		
		' Each gf..._Disp object is filled immediately before the call that applies it to
		' C1Chart1, so each pair must stay in this order.
		Call gfMAXMIN_Range_Disp.Initialize(0, ArrySize, m_dblYMin, m_dblYMax)
		Call MAXMIN_Range(C1Chart1)
		
		Call gfAxisX_Disp.Initialize(2, "", 0, 3, 3)
		Call AxisX(C1Chart1)
		
		Call gfAxisY_Disp.Initialize(2, "", 0, 1, 1)
		Call AxisY(C1Chart1)
		
		Call Graph_Init(C1Chart1, 2)
		' The same gfSeries_Disp is refilled between the two Series calls. Series 0 is drawn in
		' blue and series 1 in red, both as box symbols joined by lines.
		Call gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, System.Drawing.Color.Blue, 4, C1.Win.C1Chart.FitTypeEnum.Line, 1, "No Select")
		Call Series(C1Chart1, 0)
		Call gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, System.Drawing.Color.Red, 4, C1.Win.C1Chart.FitTypeEnum.Line, 1, "No Select")
		Call Series(C1Chart1, 1)
		
        PlusOne = 0 'グラフ表示用変数

        '2011/10/19 PID Ver up SW時
        Call C01_KEISOKU_FrmInit()

        ' Runs last so the font pass covers every control after all initialisation.
        Call Font_Set(Me.Controls)
	End Sub
	
	Private Sub Form9_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		Dim enableFlag As Boolean
        ' Re-enables the buttons and scale fields that Stop also restores. Closing therefore
        ' leaves frmConfScale's fields editable.
        Start.Enabled = True
        SaveCSV.Enabled = True

        Frame6.Enabled = True
        frmConfScale.Max.Enabled = True
        frmConfScale.Min.Enabled = True
        frmConfScale.Cycle.Enabled = True
        frmConfScale.PointText.Enabled = True

        lstartFlag = 0
        CycleTimer.Enabled = False
        ' Clears the chosen file, so after reopening, Start stays off until a file is picked
        ' again.
        fm9_gStrDataFile = ""
        Text_Box_Enable()
		
		' When not communicating, the Stop handler is called directly with empty event arguments
		' so the same reset runs on close.
		If gblnUnderComm = False Then
			Call Stop_Renamed_Click(Stop_Renamed, New System.EventArgs())
		End If
		
        ' A True result from checkDenso sets the receive-stop flag here, whatever the Stop handler
        ' did.
        enableFlag = checkDenso(Me)
        If enableFlag = True Then
            g_iRcv_Stop_F = 1
        End If


        MDIForm1.StatusBar1.Items(0).Text = "" '２００５．０７．２１ 追加
        MDIForm1.CmdMeasure.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F) '２００６．０１．１６

	End Sub
	
    ''' <summary>
    ''' Index 0 selects command "0001" and index 1 selects "0000". Both use 66-byte input and 9-byte
    ''' output buffers. Any other index leaves all three globals unchanged.
    ''' </summary>
    Private Sub InstantValueOption_Click(ByRef Index As Short)
        Select Case Index
            Case 0
                gsFcodeCommand = "0001"
                gintInBufLen = 66 : gintOutBufLen = 9
            Case 1
                gsFcodeCommand = "0000"
                gintInBufLen = 66 : gintOutBufLen = 9
        End Select
	End Sub
	
    Public Sub Text_Box_Enable()

    End Sub
	
	Public Sub Text_Box_Able()

	End Sub
	
	''' <summary>
	''' Chooses the CSV output file. A valid choice is stored in fm9_gStrDataFile and enables Start.
	''' Errors jump to the label at the end, which restores the cursor.
	''' </summary>
	Private Sub SaveCSV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveCSV.Click
		
		'ＣＳＶファイル名指定
		
		On Error GoTo UserKeisoku_CmdDataFile_Click_Err
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		
		CommonDialog1Save.Title = My.Resources.ResourceManager.GetString("str" & BASE + 4530) '"ファイルのオープン"
		
		CommonDialog1Save.OverwritePrompt = True
		CommonDialog1Save.Filter = My.Resources.ResourceManager.GetString("str" & BASE + 4540) & "(*.csv)|*.csv|" & My.Resources.ResourceManager.GetString("str" & BASE + 4550) & "(*.*)|*.*"
		
		CommonDialog1Save.FilterIndex = 1
		
		Dim cnt As Integer = 0
        Dim strFolder As String
        Dim ret As System.Windows.Forms.DialogResult


		Dim i As Integer
		' Keeps the position of the last backslash. For "C:\data\a.csv", cnt ends at 8 and the
		' folder becomes "C:\data". With no backslash, cnt stays 0 and the dialog's initial
		' directory is left as it was.
		For i = 1 To Len(gStrDataFile)
			If Mid(gStrDataFile, i, 1) = "\" Then
				cnt = i
			End If
		Next 
		If cnt <> 0 Then
			strFolder = Mid(gStrDataFile, 1, cnt - 1)
			CommonDialog1Save.InitialDirectory = strFolder
		End If
		
		ret = CommonDialog1Save.ShowDialog()
        ' On cancel, the cursor is restored and the previously chosen file is kept.
        If ret = System.Windows.Forms.DialogResult.Cancel Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

		
		If CommonDialog1Save.FileName = "" Then 'ファイル名なし
			Exit Sub
		ElseIf CommonDialog1Save.FileName = INI_FILENAME Then '全てに対して同じファイル名をつけてきた場合
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4510), MsgBoxStyle.Critical, MSG_TITLE)
			Exit Sub
		Else
			fm9_gStrDataFile = CommonDialog1Save.FileName
			Start.Enabled = True
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
UserKeisoku_CmdDataFile_Click_Err: 
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub Stop_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Stop_Renamed.Click

        ' The receive-stop flag is raised only when gblnMeasProcessFlag is False. Otherwise it is
        ' left for other code to set.
        If gblnMeasProcessFlag = False Then
            g_iRcv_Stop_F = 1
        End If
		' Clears the running flag and unlocks the file button, scale fields and frames that a
		' running measurement would hold.
		lstartFlag = 0
        Call modifyStateButtonCtrl(Me, 1)
        Call setOpenFormCtrl(True)
		Start.Enabled = True
        Stop_Renamed.Enabled = False
		SaveCSV.Enabled = True
		Frame6.Enabled = True
		Frame5.Enabled = True
        frmConfScale.Max.Enabled = True
        frmConfScale.Min.Enabled = True
        frmConfScale.Cycle.Enabled = True
        frmConfScale.PointText.Enabled = True
        ' Shows the stop time, a resource message and the current gstrModbusErr text in the first
        ' status pane.
        StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
        Text_Box_Enable()
	End Sub
End Class

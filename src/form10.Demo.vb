' Loads a recorded demo CSV and replays it as a velocity profile on a C1Chart, plus wiring for the
' demo controls and the form's enable state. cmdDemo_Click reads the file's settings, sets the
' display options and graph, and sets g_DemoInit_F to 1 only when the data read also succeeds.
' Demo_dispGraph then takes one frame at a time, either averages it over a ring of recent frames
' or uses it as is, and redraws series 0 and 1. gintDataTraceCount, which Demo_dispGraph advances
' on each call, picks the ring slot and the averaging divisor.
Imports C1.Win.C1Chart
Partial Friend Class form10
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    'グラフ表示用変数

    'データ取得用変数

    'デモデータ
    'Demoデータ取得用変数


    'ドップラーセンサー対応
    Private Sub Demo_dispGraph(ByRef data() As Double)
        Dim i As Object
        Dim tmpDataCnt As Object
        Dim tmpdata() As Double
        Dim intCnt As Integer
        Dim j As Object
        Dim mdata() As Double
        Dim objMed As C1.Win.C1Chart.ChartData

        ' Each frame holds glChannelNo_Demo * 2 values used for display; for the Doppler
        ' calibration case they are read from the second block, starting at data(intCnt + 1).
        intCnt = glChannelNo_Demo * 2

        ' mdata runs from 0 to intCnt and only indexes 1..intCnt are filled; if the display mode
        ' is neither 0 nor 1, it stays all zeros.
        ReDim mdata(intCnt)

        If gintDispMode_Demo = 0 Then '移動平均の時
            ' Ring-buffer slot for this frame: with gintDispCount = 10 and a trace count of 12,
            ' slot 2 is overwritten.
            i = gintDataTraceCount Mod gintDispCount

            If gintDopplerSensorCalib = 1 Then
                'ドップラーのとき,超音波振動子分ずらす
                For j = 1 To intCnt
                    ' Running sum update: the value leaving slot i is subtracted and the new one
                    ' added, so the sum always covers exactly the frames now stored in the ring.
                    gdblDataSum(j) = gdblDataSum(j) + data(j + intCnt) - gdblDataTrace(i, j)
                    gdblDataTrace(i, j) = data(j + intCnt)
                Next
            Else
                'TASのとき
                For j = 1 To intCnt
                    gdblDataSum(j) = gdblDataSum(j) + data(j) - gdblDataTrace(i, j)
                    gdblDataTrace(i, j) = data(j)
                Next
            End If

            ' Until the ring is full, divide by the number of frames seen so far, for example 4
            ' after the fourth call (trace count 3); after that, divide by gintDispCount.
            If gintDataTraceCount < gintDispCount Then
                tmpDataCnt = gintDataTraceCount + 1
            Else
                tmpDataCnt = gintDispCount
            End If

            For j = 1 To intCnt
                mdata(j) = gdblDataSum(j) / tmpDataCnt
            Next

        Else    'リアルタイムの時
            ' Real-time mode shows the current frame directly and leaves the averaging ring
            ' untouched.
            If gintDispMode_Demo = 1 Then

                If gintDopplerSensorCalib = 1 Then
                    'ドップラーのとき,超音波振動子分ずらす
                    For j = 1 To intCnt
                        mdata(j) = data(j + intCnt)
                    Next
                Else
                    'TASのとき
                    For j = 1 To intCnt
                        mdata(j) = data(j)
                    Next
                End If

            End If
        End If

        ' The upper bound of tmpdata after Demo_MakeGraphData decides how far the series 1 loops
        ' run below.
        ReDim Preserve tmpdata(1)
        'グラフデータの作成(グラフデータの量が倍になる？？)
        Demo_MakeGraphData(mdata, tmpdata)

        'オートスケールのクリア
        C1Chart1.ChartGroups(0).ChartData.SeriesList(0).X.Clear()
        ' Both series are emptied before refilling so points from the previous frame do not
        ' accumulate.
        C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Clear()
        C1Chart1.ChartGroups(0).ChartData.SeriesList(1).X.Clear()
        C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Y.Clear()
        'オートスケールON
        C1Chart1.ChartArea.AxisY.AutoMax = True

        ' Series 0 takes points 1..N with N = glEndChannel_Demo - glStartChannel_Demo + 1. Series
        ' 1 starts at X = Distance*(N-1), so it joins the end of series 0, and reads tmpdata
        ' shifted by one. Example: N = 62 and UBound 124 gives series 1 over j = 62..123 with Y
        ' from tmpdata(63..124).
        objMed = C1Chart1.ChartGroups(0).ChartData

        ' Sensor modes 0 to 2 pick series by the numeric integral setting; modes 0 and 1 draw only
        ' one series in each case, while mode 2 with setting 0 or 1 draws both.
        If mlngSernsorMode_Demo = 0 Then
            Select Case CInt(gsIntegral_Demo)
                Case 0      '点線+実線  'Synapse:0 Verall:4
                    'Now Setting
                    For j = glEndChannel_Demo - glStartChannel_Demo + 1 To UBound(tmpdata, 1) - 1
                        objMed.SeriesList(1).X.Add(Distance * (j - 1))
                        objMed.SeriesList(1).Y.Add(tmpdata(j + 1)) '<080122> add "+1"
                    Next j
                Case 1      '実線      'Synapse:1 Verall:5
                    'Now Setting   Y 1 to 62
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
                Case 2      '実線      'Synapse:1 Verall:5
                    'Now Setting   Y 1 to 62
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
            End Select
        ElseIf mlngSernsorMode_Demo = 1 Then
            Select Case CInt(gsIntegral_Demo)
                Case 0      '実線
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
                Case 1      '点線+実線
                    For j = glEndChannel_Demo - glStartChannel_Demo + 1 To UBound(tmpdata, 1) - 1
                        objMed.SeriesList(1).X.Add(Distance * (j - 1))
                        objMed.SeriesList(1).Y.Add(tmpdata(j + 1))
                    Next j
                Case 2      '実線
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
            End Select
        ElseIf mlngSernsorMode_Demo = 2 Then
            Select Case CInt(gsIntegral_Demo)
                Case 0, 1   '点線+実線
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
                    For j = glEndChannel_Demo - glStartChannel_Demo + 1 To UBound(tmpdata, 1) - 1
                        objMed.SeriesList(1).X.Add(Distance * (j - 1))
                        objMed.SeriesList(1).Y.Add(tmpdata(j + 1))
                    Next j
                Case 2      '実線
                    For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                        objMed.SeriesList(0).X.Add(Distance * (j - 1))
                        objMed.SeriesList(0).Y.Add(tmpdata(j))
                    Next j
            End Select
        ElseIf gsIntegral_Demo = "0" Or gsIntegral_Demo = "1" Then
            For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                objMed.SeriesList(0).X.Add(Distance * (j - 1))
                objMed.SeriesList(0).Y.Add(tmpdata(j))
            Next j
            For j = glEndChannel_Demo - glStartChannel_Demo + 1 To UBound(tmpdata, 1) - 1
                objMed.SeriesList(1).X.Add(Distance * (j - 1))
                objMed.SeriesList(1).Y.Add(tmpdata(j + 1))
            Next j
        ElseIf gsIntegral_Demo = "2" Then
            '実線のみ
            For j = 1 To glEndChannel_Demo - glStartChannel_Demo + 1
                objMed.SeriesList(0).X.Add(Distance * (j - 1))
                objMed.SeriesList(0).Y.Add(tmpdata(j))
            Next j
        End If

        ' Median_Line runs after both series are refilled, so it sees the current frame's points.
        Median_Line(C1Chart1)

        objMed = Nothing

        ' Advancing the counter after plotting moves the next call to the next ring slot and
        ' raises the divisor until the ring is full.
        gintDataTraceCount = gintDataTraceCount + 1
        ' The status text is the current time plus two localized strings whose keys are "str"
        ' followed by BASE plus an offset.
        StatusBar2.Items(0).Text = Now & " <" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4750)) & "> " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4190))
    End Sub

    Private Sub chkDemo_Sel_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDemo_Sel.CheckStateChanged
        ' Selecting demo mode turns on the demo controls and locks the live-measurement frames and
        ' profile saving. It also forces the offset box checked and disables it. Clearing demo
        ' mode re-enables that box but leaves it checked.
        If chkDemo_Sel.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkDemo.Enabled = True
            cmdDemo.Enabled = True
            Frame19.Enabled = False
            fraSyunji.Enabled = False
            VProfileSaveButton.Enabled = False
            chkOffset.CheckState = System.Windows.Forms.CheckState.Checked
            chkOffset.Enabled = False
            Frame18.Enabled = True
        Else
            chkDemo.Enabled = False
            cmdDemo.Enabled = False
            Frame19.Enabled = True
            fraSyunji.Enabled = True
            VProfileSaveButton.Enabled = True
            chkOffset.Enabled = True
            Frame18.Enabled = False
        End If

    End Sub

    Private Sub cmdDemo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDemo.Click
        Dim res As System.Windows.Forms.DialogResult
        Dim FileName As String

        ' Any runtime error in loading jumps to the handler at the end.
        On Error GoTo cmdDemo_Click_Error

        CommonDialog1Open.Filter = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & "(*.csv)|*.csv|" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4550)) & "(*.*)|*.*"
        CommonDialog1Open.FilterIndex = 1

        CommonDialog1Open.CheckFileExists = True
        CommonDialog1Open.CheckPathExists = True
        res = CommonDialog1Open.ShowDialog()

        If res = System.Windows.Forms.DialogResult.Cancel Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' A cleared file name is treated like a cancel.
        If CommonDialog1Open.FileName = "" Then
            Exit Sub
        End If

        FileName = CommonDialog1Open.FileName

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Cleared before loading so a failed or partial load leaves the demo marked as not ready.
        g_DemoInit_F = 0

        If Demo_IniData_Read(FileName) = True Then
            'select type of input file
            If mlngKind_Demo = 1 Then
                DispdataFlowOption.Checked = True
            ElseIf mlngKind_Demo = 2 Then
                DispdataSTDOption.Checked = True
            ElseIf mlngKind_Demo = 3 Then
                DispdataPowerOption.Checked = True
            Else
                DispdataFlowOption.Checked = True
            End If

            'Set Display Unit
            If gsFlowUnit_Demo = "[m/s]" Or gsFlowUnit_Demo = "[ft/s]" Then
                optSyunji(1).Checked = True
            Else
                optSyunji(0).Checked = True
            End If
            lblUnit_Data.Text = gsFlowUnit_Demo

            '流速断面(グラフ)の初期化
            Demo_Graph_Init()

            ' The value left in rinf by the data read is kept as the frame count, and the ready
            ' flag is set only on this success path.
            If Demo_GetData(FileName, rinf) = True Then
                g_GetDataCnt = rinf
                g_DemoInit_F = 1
            Else
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4902)), MsgBoxStyle.Critical, MSG_TITLE)
            End If

        Else
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4902)), MsgBoxStyle.Critical, MSG_TITLE)
        End If

        Exit Sub
' The error path restores the cursor and shows the load failure message.
cmdDemo_Click_Error:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4902)), MsgBoxStyle.Critical, MSG_TITLE)

    End Sub

    Private Sub CmdGraphSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdGraphSet.Click
        ' Copies the current four display settings into the dialog, and copies them back only when
        ' it closes with OK. blnFlowSetting records which way it closed.
        frmFlowSetting.DispData = gsDispData
        frmFlowSetting.DispMode = mintDispMode
        frmFlowSetting.DispCount = mintDispCount
        frmFlowSetting.SourceIndex = mintSourceIndex

        If frmFlowSetting.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            gsDispData = frmFlowSetting.DispData
            mintDispMode = frmFlowSetting.DispMode
            mintDispCount = frmFlowSetting.DispCount
            mintSourceIndex = frmFlowSetting.SourceIndex
            blnFlowSetting = True
        Else
            blnFlowSetting = False
        End If

        ' The dialog is disposed after each use, so each click works with a fresh instance.
        frmFlowSetting.Dispose()

    End Sub


    Private Sub DispCycleText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DispCycleText.Leave
        Dim chknum As String

        ' A negative result from chkNumeric marks the text as non-numeric; rinf is a shared
        ' variable reused here.
        rinf = chkNumeric((DispCycleText.Text), Len(DispCycleText.Text))
        If rinf < 0 Then
            MsgBox("Not Numeric error", MsgBoxStyle.Critical, MSG_TITLE)
            DispCycleText.SelectionStart = 0
            DispCycleText.SelectionLength = Len(DispCycleText.Text)
            DispCycleText.Focus()
        Else
            ' The accepted range is 1 to 60 inclusive, so "0" or "61" is rejected. Focus goes back
            ' to the box with its whole text selected so it can be retyped.
            If CInt(DispCycleText.Text) > 60 Or CInt(DispCycleText.Text) < 1 Then
                chknum = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4480)) & vbCrLf
                MsgBox(chknum, MsgBoxStyle.Critical, MSG_TITLE)
                DispCycleText.SelectionStart = 0
                DispCycleText.SelectionLength = Len(DispCycleText.Text)
                DispCycleText.Focus()
            End If
        End If
    End Sub

    Private Sub EgainUpDown_DownClick()

        ' An empty box becomes 0; any other text is left unchanged.
        EgainInput.Text = IIf(EgainInput.Text = "", 0, EgainInput.Text)

    End Sub

    Private Sub EgainUpDown_UpClick()

        ' Same empty-to-0 rule as the down handler.
        EgainInput.Text = IIf(EgainInput.Text = "", 0, EgainInput.Text)

    End Sub


    'UPGRADE_WARNING: イベント form10.Activated は、フォームがアクティブになるときに発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
    Private Sub form10_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim blnSensor As Boolean

        ' While communication is in progress, the sensor check is skipped and all sensor commands
        ' are treated as unavailable.
        If gblnUnderComm Then
            blnSensor = False
        Else
            blnSensor = CheckDenso(Me)
        End If

        If blnSensor = False Then
            VProfileStartButton.Enabled = False
            SetParameter.Enabled = False
            ReadParameter.Enabled = False
            SaveParameter.Enabled = False
            VProfileSaveButton.Enabled = False
            CmdGraphSet.Enabled = False
            ReadInfButton.Enabled = False
            SaveInfButton.Enabled = False
        Else
            VProfileStartButton.Enabled = True
            SetParameter.Enabled = True
            ReadParameter.Enabled = True
            SaveParameter.Enabled = True
            ' Saving stays off while demo mode is selected, matching what the demo checkbox
            ' handler sets.
            VProfileSaveButton.Enabled = (chkDemo_Sel.CheckState <> System.Windows.Forms.CheckState.Checked)
            CmdGraphSet.Enabled = True
            ReadInfButton.Enabled = True
            SaveInfButton.Enabled = True
        End If
    End Sub
    'UPGRADE_WARNING: イベント form10.Deactivate は、フォームがアクティブでなくなるときに、発生します。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"' をクリックしてください。
    Private Sub form10_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        ' Restores the main window's flow-velocity button to its normal color when this form loses
        ' focus.
        MDIForm1.CmdFlowVelocity.BackColor = bf_btn_color
    End Sub


End Class

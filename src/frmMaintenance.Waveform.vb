' Reads a measurement waveform from a station over Modbus requests sent through execProcess, plots
' it on the chart, and validates the maintenance form's numeric and combo inputs. dispGraph drives
' the read. It reads a status pair, optionally reads the alarm level and data size, and writes the
' selected display channel to register 0x03DC. It then polls that register until the station
' reports 20, calls getData for the 1024 samples, and draws them with an optional horizontal alarm
' line. Every communication failure takes the same route: it calls ProfileStopButton_Click, shows
' a timestamped status message and leaves. The Leave handlers check each field as focus moves
' away, while checkForm rechecks every enabled setting at once.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form
#Region "Code do perl"
    ''' <summary>
    ''' Runs one complete acquisition and redraw. Each step depends on the previous one succeeding,
    ''' so any failed exchange stops the profile and returns before the chart is touched.
    ''' mblnCollectionFlag is True only while the poll loop is waiting for the station.
    ''' </summary>
    Private Sub dispGraph()

        Dim i As Integer
        Dim bFunc As Boolean
        Dim lngData(1023) As Integer

        Dim lngHightRAS As Integer
        Dim lngLowRAS As Integer
        Dim strRAS() As String

        Dim bytRtn() As Byte
        Dim bytRcvData() As Byte
        Dim intSndDataSize As Short
        Dim intRcvDataSize As Short
        Dim wRet As Integer
        Dim dblAlarmLevel As Double
        Dim intDataSize As Integer
        Dim gfTime As SYSTEMTIME
        mblnCollectionFlag = False

        ' Function 4 reads input registers. The request asks for two registers starting at 0x0078.
        ' In the reply, the first register is at bytes 3-4 and the second at 5-6, after the
        ' station, function and byte-count bytes.
        intSndDataSize = 7
        ReDim bytRtn(intSndDataSize)
        bytRtn(0) = CShort(gstrCommStaitionNo) 'Module 1ID
        bytRtn(1) = &H4 'Function
        bytRtn(2) = &H0 'Start Address Hi
        bytRtn(3) = &H78 'Start Address Low
        bytRtn(4) = &H0 'No Of RegisterHi
        bytRtn(5) = &H2 'No Of Register Low
        intRcvDataSize = 8
        ReDim bytRcvData(intRcvDataSize)
        bFunc = execProcess(bytRtn, intSndDataSize, bytRcvData, intRcvDataSize, 0)
        If bFunc = True Then
            lngHightRAS = ByteToUInt16(bytRcvData(3), bytRcvData(4))
            lngLowRAS = ByteToUInt16(bytRcvData(5), bytRcvData(6))
            ' The two 16-bit words are passed separately to getRAS, and only its first returned
            ' string is shown.
            strRAS = getRAS(lngHightRAS, lngLowRAS)
            Me.txtRAS.Text = strRAS(0)
        Else
            ' Shared failure path: stop the running profile through its button handler, then
            ' report the Modbus error text with the current time in the status bar.
            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
            ' The "+" binds tighter than "&", so the resource key is "str" followed by the sum of
            ' BASE and the offset.
            StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
            Exit Sub
        End If

        ' The alarm level and data size are read only for these measure method and channel pairs.
        ' The same condition later decides whether the alarm line is drawn, so the two tests must
        ' stay identical.
        If (mlngMeasMethod = 0 And (gsDispData = 3 Or gsDispData = 4)) Or (mlngMeasMethod = 1 And (gsDispData = 1 Or gsDispData = 2)) Then
            intSndDataSize = 7
            ReDim bytRtn(intSndDataSize)
            bytRtn(0) = CShort(gstrCommStaitionNo) 'Module 1ID
            bytRtn(1) = &H4 'Function
            bytRtn(2) = &H1 'Start Address Hi
            bytRtn(3) = &H1C 'Start Address Low
            bytRtn(4) = &H0 'No Of RegisterHi
            bytRtn(5) = &H8 'No Of Register Low
            ' Eight registers come back as 16 data bytes after the three header bytes, so register
            ' n sits at bytes 3+2n and 4+2n.
            intRcvDataSize = 2 * 8 + 4
            ReDim bytRcvData(intRcvDataSize)
            bFunc = execProcess(bytRtn, intSndDataSize, bytRcvData, intRcvDataSize, 0)
            If bFunc = True Then
                ' Channels 1 and 2 take their signed alarm level from register 0 or 1 and their
                ' data size from register 2 or 3. Channels 3 and 4 take only the alarm level here,
                ' and their data size comes from the next read.
                Select Case CShort(gsDispData)
                    Case 1
                        intDataSize = ByteToUInt16(bytRcvData(7), bytRcvData(8))
                        dblAlarmLevel = ByteToInt16(bytRcvData(3), bytRcvData(4))
                    Case 2
                        intDataSize = ByteToUInt16(bytRcvData(9), bytRcvData(10))
                        dblAlarmLevel = ByteToInt16(bytRcvData(5), bytRcvData(6))
                    Case 3
                        dblAlarmLevel = ByteToInt16(bytRcvData(3), bytRcvData(4))
                    Case 4
                        dblAlarmLevel = ByteToInt16(bytRcvData(5), bytRcvData(6))
                End Select
            Else
                Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
                Exit Sub
            End If

            intSndDataSize = 7
            ReDim bytRtn(intSndDataSize)
            bytRtn(0) = CShort(gstrCommStaitionNo) 'Module 1ID
            bytRtn(1) = &H4 'Function
            bytRtn(2) = &H1 'Start Address Hi
            bytRtn(3) = &H34 'Start Address Low
            bytRtn(4) = &H0 'No Of RegisterHi
            bytRtn(5) = &H4 'No Of Register Low
            intRcvDataSize = 2 * 4 + 4
            ReDim bytRcvData(intRcvDataSize)
            bFunc = execProcess(bytRtn, intSndDataSize, bytRcvData, intRcvDataSize, 0)
            If bFunc = True Then
                ' Only channels 3 and 4 use this read. Each takes a 32-bit data size from a
                ' register pair: 0-1 for channel 3 and 2-3 for channel 4. Channels 1 and 2 keep
                ' the size read above.
                Select Case CShort(gsDispData)
                    Case 1
                    Case 2
                    Case 3
                        intDataSize = ByteToInt32(bytRcvData(3), bytRcvData(4), bytRcvData(5), bytRcvData(6))
                    Case 4
                        intDataSize = ByteToInt32(bytRcvData(7), bytRcvData(8), bytRcvData(9), bytRcvData(10))
                End Select
            Else
                Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
                Exit Sub
            End If
        End If

        intSndDataSize = 7
        ReDim bytRtn(intSndDataSize)
        bytRtn(0) = CShort(gstrCommStaitionNo) 'Module 1ID
        ' Function 6 writes a single register. The selected display channel is written into
        ' register 0x03DC as its low byte, and checkWriteWord then checks the echoed reply.
        bytRtn(1) = &H6 'Function
        bytRtn(2) = &H3 'Start Address Hi
        bytRtn(3) = &HDC 'Start Address Low
        bytRtn(4) = &H0 'No Of RegisterHi
        bytRtn(5) = CShort(gsDispData)    'No of Register Low
        intRcvDataSize = 7
        ReDim bytRcvData(intRcvDataSize)
        bFunc = execProcess(bytRtn, intSndDataSize, bytRcvData, intRcvDataSize, 0)
        Dim j As Short = 0
        If bFunc = True Then
            If checkWriteWord(bytRcvData, gsDispData, 0) = False Then
                ' wRet has not been assigned yet at this point, so it is still 0 and this branch
                ' runs. It records a no-response error without updating the status bar.
                If wRet = 0 Then
                    mblnCollectionFlag = False
                    Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                    gstrModbusErr = "[NO RESPONSE ERROR]"
                    Exit Sub
                Else
                    Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                    StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
                    Exit Sub
                End If
            Else
                mblnCollectionFlag = True
                Do
                    System.Windows.Forms.Application.DoEvents()
                    ' DoEvents keeps the form responsive, and the 50 ms sleep paces the polls. A
                    ' maximum of 400 polls therefore waits at least 20 seconds.
                    Call Sleep(50)

                    intSndDataSize = 7
                    ReDim bytRtn(intSndDataSize)
                    bytRtn(0) = CShort(gstrCommStaitionNo)  'Module 1ID
                    ' Function 3 reads back the same register 0x03DC that was just written. The
                    ' station changes its value to report progress.
                    bytRtn(1) = &H3                        'Function
                    bytRtn(2) = &H3                        'Start Address Hi
                    bytRtn(3) = &HDC                       'Start Address Low
                    bytRtn(4) = &H0                        'No Of Register Hi
                    bytRtn(5) = &H1                        'No Of Register Low
                    intRcvDataSize = 6
                    ReDim bytRcvData(intRcvDataSize)
                    bFunc = execProcess(bytRtn, intSndDataSize, bytRcvData, intRcvDataSize, 0)
                    If bFunc = True Then
                        wRet = ByteToInt16(bytRcvData(3), bytRcvData(4))
                        ' A value of 0 is treated as no response and ends the collection at once.
                        If wRet = 0 Then
                            mblnCollectionFlag = False
                            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                            gstrModbusErr = "[NO RESPONSE ERROR]"
                            Exit Sub
                        End If
                    Else
                        Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                        StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
                        Exit Sub
                    End If
                    j = j + 1
                Loop Until wRet = 20 Or j = 400
                If wRet <> 20 Then
                    Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
                    StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
        Else
            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
            StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & " " & gstrModbusErr
            Exit Sub
        End If

        ' getData fills lngData with all 1024 samples, updates MaxY, and stores a raw copy in the
        ' current history slot.
        rinf = getData(lngData)
        If rinf <> 0 Then
            ' A read failure (-7000) first tries execCollectionStop. If that succeeds, the profile
            ' is not stopped and only g_iRcv_Stop_F is cleared. In every other case the profile is
            ' stopped.
            If rinf = -7000 Then
                bFunc = CBool(execCollectionStop())
                If bFunc = True Then
                    g_iRcv_Stop_F = 0
                    Exit Sub
                End If
            End If
            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
            Exit Sub
        End If

        ' With lstartFlag at 0, the data has been read and stored but is not timestamped or
        ' plotted.
        If lstartFlag = 0 Then
            Exit Sub
        End If

        intDataTraceCountOK = 1

        Call GetLocalTime(gfTime)
        ' The timestamp goes into the same glBackCount slot that getData just used for the raw
        ' samples, and only then does the index advance. gfStartTime keeps the first acquisition
        ' time, detected by a zero year.
        gTdateBack(glBackCount) = gfTime
        If gfStartTime.wYear = 0 Then gfStartTime = gfTime
        glBackCount = glBackCount + 1
        If gfStartTime.wYear = 0 Then gfStartTime = gfTime
        ' The history index wraps back to 0 once it reaches 254, so slots 0 to 253 are reused in a
        ' ring.
        If glBackCount >= 254 Then glBackCount = 0


        ' The chart is rebuilt with two series. Series 0 holds the waveform with magenta box
        ' symbols, and series 1 is a black line reserved for the alarm level.
        Graph_Init(C1Chart1, 2)
        gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, Color.Magenta, 3, C1.Win.C1Chart.FitTypeEnum.Line, 1, "No Select")
        Call Series(C1Chart1, 0)

        gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.None, Color.Black, 3, C1.Win.C1Chart.FitTypeEnum.Line, 1, "No Select")
        Call Series(C1Chart1, 1)

        'AlarmLineSetting Start 2015/07/15
        'set line
        If (mlngMeasMethod = 0 And (gsDispData = 3 Or gsDispData = 4)) Or (mlngMeasMethod = 1 And (gsDispData = 1 Or gsDispData = 2)) Then
            Dim dbAlarmPosition As Double
            ' The alarm level is a percentage of the data size. For example, a data size of 4000
            ' and a level of 25 put the line at 4000 × 0.25 = 1000.
            dbAlarmPosition = intDataSize * (dblAlarmLevel / 100)
            With C1Chart1
                .ChartGroups(0).ChartData.SeriesList(1).X.Clear()
                .ChartGroups(0).ChartData.SeriesList(1).Y.Clear()
                .ChartGroups(0).ChartData.SeriesList(1).X.Add(0)
                .ChartGroups(0).ChartData.SeriesList(1).Y.Add(dbAlarmPosition)
                ' The two points at x = 0 and x = 1100 make a horizontal line that spans the whole
                ' 0 to 1023 sample range.
                .ChartGroups(0).ChartData.SeriesList(1).X.Add(1100)
                .ChartGroups(0).ChartData.SeriesList(1).Y.Add(dbAlarmPosition)
            End With
        Else
            ' When no alarm applies, the first alarm zone's upper extent is set to 0 instead of
            ' drawing a line.
            C1Chart1.ChartArea.PlotArea.AlarmZones(0).UpperExtent = 0
        End If

        'AlarmLineSetting End 2015/07/15

        With C1Chart1
            ' MaxY, the largest sample found by getData, sets the top of the Y range.
            gfMAXMIN_Range_Disp.Initialize(0, 0, 0, MaxY)
            For i = 0 To 1023
                .ChartGroups(0).ChartData.SeriesList(0).X.Add(i)
                .ChartGroups(0).ChartData.SeriesList(0).Y.Add(lngData(i))
            Next
            .Refresh()
        End With
        ' Success message, built the same way as the error messages, with the current time.
        StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4190) & " " & gstrModbusErr
    End Sub

    ''' <summary>
    ''' Reads the 1024 samples as 32 blocks of 32 signed 32-bit values and fills lngData in order.
    ''' It also tracks MaxY and copies each value into mlngDataBackRaw at row glBackCount. It
    ''' returns 0 on success, or -7000 at the first failed block, which leaves the later entries
    ''' unchanged.
    ''' </summary>
    Private Function getData(ByRef lngData() As Integer) As Integer
        ' MaxY starts at 0, so if every sample is negative, MaxY stays 0.
        MaxY = 0

        Dim i As Short
        Dim bFunc As Boolean
        Dim wOffset As Short
        Dim wReadPoint As Short
        Dim bytRtn(1) As Byte
        Dim bytRcvData() As Byte
        Dim bytSndData() As Byte
        Dim intSndDataSize As Short
        Dim intRcvDataSize As Short
        Dim intReadArea As Short
        Dim j As Short

        ' The register address starts at 0x0300 and advances by 0x80 after each block, so the last
        ' block starts at 0x0300 + 31 × 0x80 = 0x1280.
        intReadArea = &H300S
        wReadPoint = 0
        intSndDataSize = 7
        wReadPoint = 0
        For j = 0 To 31
            System.Windows.Forms.Application.DoEvents()
            ' The 16-bit start address is split into the two address bytes of the request, in the
            ' order Int16ToByte returns them.
            Call Int16ToByte(intReadArea, bytRtn)
            ReDim bytSndData(intSndDataSize)
            bytSndData(0) = CShort(gstrCommStaitionNo) 'Module 1ID
            bytSndData(1) = &H4 'Function
            bytSndData(2) = bytRtn(0) 'Register
            bytSndData(3) = bytRtn(1) 'Register
            bytSndData(4) = &H0 'No Of RegisterHi
            ' 0x40 (64) registers carry 32 values of 4 bytes each, which is why the receive size
            ' is 4 × 32 plus the header.
            bytSndData(5) = &H40 'No Of Register Low
            intRcvDataSize = 4 * 32 + 4
            ReDim bytRcvData(intRcvDataSize)
            bFunc = execProcess(bytSndData, intSndDataSize, bytRcvData, intRcvDataSize, 2)
            If bFunc = True Then
                wOffset = 0
                For i = 0 To 31
                    System.Windows.Forms.Application.DoEvents()
                    ' Each value is four consecutive bytes starting after the 3-byte header.
                    ' wOffset advances by 4 per value, and wReadPoint runs continuously from 0 to
                    ' 1023 across all blocks.
                    lngData(wReadPoint) = ByteToInt32(bytRcvData(wOffset + 3), bytRcvData(wOffset + 3 + 1), _
                                                            bytRcvData(wOffset + 3 + 2), bytRcvData(wOffset + 3 + 3))

                    If MaxY < lngData(wReadPoint) Then MaxY = lngData(wReadPoint)
                    ' The raw history is indexed by the current glBackCount, which dispGraph
                    ' advances only after this call returns.
                    mlngDataBackRaw(glBackCount, wReadPoint) = lngData(wReadPoint)
                    wOffset = wOffset + 4
                    wReadPoint = wReadPoint + 1
                Next i
            Else
                getData = -7000
                Exit Function
            End If
            intReadArea = intReadArea + &H80
        Next j

        getData = 0
    End Function

    ''' <summary>
    ''' Each Leave handler runs chkNumeric on the untrimmed text. A negative result shows the same
    ''' invalid-number message and returns focus to the field.
    ''' </summary>
    Private Sub SaturateLevelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaturateLevelInput.Leave
        rinf = chkNumeric(Me.SaturateLevelInput.Text, Len(Me.SaturateLevelInput.Text))
        If rinf < 0 Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            SaturateLevelInput.Focus()
        End If
    End Sub

    Private Sub ReceiveBalanceInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceiveBalanceInput.Leave

        rinf = chkNumeric(Me.ReceiveBalanceInput.Text, Len(Me.ReceiveBalanceInput.Text))
        If rinf < 0 Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            ReceiveBalanceInput.Focus()
        End If

    End Sub

    Private Sub TriggerLevelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TriggerLevelInput.Leave
        rinf = chkNumeric(Me.TriggerLevelInput.Text, Len(Me.TriggerLevelInput.Text))
        If rinf < 0 Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            TriggerLevelInput.Focus()
        End If
    End Sub

    Private Sub OpenTimeFInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenTimeFInput.Leave
        rinf = chkNumeric(Me.OpenTimeFInput.Text, Len(Me.OpenTimeFInput.Text))
        If rinf < 0 Then

            ' Selecting the whole text before the message lets the user simply type over the
            ' rejected value.
            OpenTimeFInput.SelectionStart = 0
            OpenTimeFInput.SelectionLength = Len(OpenTimeFInput.Text)

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            OpenTimeFInput.Focus()
        End If
    End Sub

    Private Sub OpenTimeRInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenTimeRInput.Leave
        rinf = chkNumeric(Me.OpenTimeRInput.Text, Len(Me.OpenTimeRInput.Text))
        If rinf < 0 Then

            OpenTimeRInput.SelectionStart = 0
            OpenTimeRInput.SelectionLength = Len(OpenTimeRInput.Text)

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            OpenTimeRInput.Focus()
        End If
    End Sub

    Private Sub AgcForwardInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AgcForwardInput.Leave
        rinf = chkNumeric(Me.AgcForwardInput.Text, Len(Me.AgcForwardInput.Text))
        If rinf < 0 Then

            AgcForwardInput.SelectionStart = 0
            AgcForwardInput.SelectionLength = Len(AgcForwardInput.Text)

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            AgcForwardInput.Focus()
        End If
    End Sub

    Private Sub AgcReverseInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AgcReverseInput.Leave
        rinf = chkNumeric(Me.AgcReverseInput.Text, Len(Me.AgcReverseInput.Text))
        If rinf < 0 Then

            AgcReverseInput.SelectionStart = 0
            AgcReverseInput.SelectionLength = Len(AgcReverseInput.Text)

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            AgcReverseInput.Focus()
        End If
    End Sub

    Private Sub txtTRWaitTim_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTRWaitTim.Leave
        rinf = chkNumeric(Me.txtTRWaitTim.Text, Len(Me.txtTRWaitTim.Text))
        If rinf < 0 Then

            txtTRWaitTim.SelectionStart = 0
            txtTRWaitTim.SelectionLength = Len(txtTRWaitTim.Text)

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtTRWaitTim.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks only the settings whose checkboxes are ticked, and only those manual-entry fields
    ''' whose manual option is selected. It collects one line per error under a heading, then shows
    ''' them all in a single warning and returns False. Text is trimmed here, and any non-zero
    ''' chkNumeric result counts as an error, which is stricter than the Leave handlers'
    ''' negative-only test.
    ''' </summary>
    Private Function checkForm() As Boolean
        Dim strMsg As String
        Dim strTemp As String
        Dim intTemp As Integer

        checkForm = True
        strMsg = My.Resources.ResourceManager.GetString("str" & BASE + 3925) & vbCrLf & vbCrLf
        If SendPatternCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            If SendPatternCombo.SelectedIndex < 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 1730) & vbCrLf
                checkForm = False
            End If
        End If
        'MeasureMethod
        If MeasureMethodCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            If MeasureMethodCombo.SelectedIndex < 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 1890) & vbCrLf
                checkForm = False
            End If
        End If
        'SaturateLevelInput
        If SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            strTemp = Trim(SaturateLevelInput.Text)
            intTemp = Len(strTemp)
            If chkNumeric(strTemp, intTemp) <> 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 2170) & vbCrLf
                checkForm = False
            End If
        End If
        'ReceiveBalanceInput
        If ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            strTemp = Trim(ReceiveBalanceInput.Text)
            intTemp = Len(strTemp)
            If chkNumeric(strTemp, intTemp) <> 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 3430) & vbCrLf
                checkForm = False
            End If
        End If
        'ReceivePeak1
        If ReceivePeakCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            If ReceivePeakCombo.SelectedIndex < 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 1410) & vbCrLf
                checkForm = False
            End If
        End If
        'TriggerLevelInput
        If TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' The trigger level text is checked only in manual mode. In any other mode the field's
            ' content is ignored.
            If TriggerLevelCtlManualOption.Checked Then
                strTemp = Trim(TriggerLevelInput.Text)
                intTemp = Len(strTemp)
                If chkNumeric(strTemp, intTemp) <> 0 Then
                    strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 870) & vbCrLf
                    checkForm = False
                End If
            End If
        End If
        'OpenTimeInput
        If WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' In manual window time mode, both the forward and reverse open times are checked
            ' independently, so each can add its own message.
            If WindowTimeCtlManualOption.Checked Then
                strTemp = Trim(OpenTimeFInput.Text)
                intTemp = Len(strTemp)
                If chkNumeric(strTemp, intTemp) <> 0 Then
                    strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 560) & vbCrLf
                    checkForm = False
                End If
                strTemp = Trim(OpenTimeRInput.Text)
                intTemp = Len(strTemp)
                If chkNumeric(strTemp, intTemp) <> 0 Then
                    strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 570) & vbCrLf
                    checkForm = False
                End If
            End If
        End If
        'AgcForwardInput
        If AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            If AgcCtlManualOption.Checked Then
                strTemp = Trim(AgcForwardInput.Text)
                intTemp = Len(strTemp)
                If chkNumeric(strTemp, intTemp) <> 0 Then
                    strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 171) & vbCrLf
                    checkForm = False
                End If
                'AgcReverseInput
                strTemp = Trim(AgcReverseInput.Text)
                intTemp = Len(strTemp)
                If chkNumeric(strTemp, intTemp) <> 0 Then
                    strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 172) & vbCrLf
                    checkForm = False
                End If
            End If
        End If
        If chkTRWaitTim.CheckState = System.Windows.Forms.CheckState.Checked Then
            strTemp = Trim(txtTRWaitTim.Text)
            intTemp = Len(strTemp)
            If chkNumeric(strTemp, intTemp) <> 0 Then
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & BASE + 4904) & vbCrLf
                checkForm = False
            End If
        End If
        ' strMsg is cleared on success. The return value is the only result the caller receives.
        If checkForm = True Then
            strMsg = ""
        Else
            MsgBox(strMsg, MsgBoxStyle.Exclamation)
        End If
    End Function

    ''' <summary>
    ''' Fills the send count table with six counts from 5 to 128, then sets Fnt to the common font
    ''' name at size 12, not bold.
    ''' </summary>
    Private Sub createSendCountCombo()
        fm11_Sct_Tab(0) = "5"
        fm11_Sct_Tab(1) = "8"
        fm11_Sct_Tab(2) = "16"
        fm11_Sct_Tab(3) = "32"
        fm11_Sct_Tab(4) = "64"
        fm11_Sct_Tab(5) = "128"
        Fnt = VB6.FontChangeName(Fnt, glCommFontNmae)
        Fnt = VB6.FontChangeSize(Fnt, 12)
        Fnt = VB6.FontChangeBold(Fnt, False)

    End Sub
#End Region 'Code do perl

End Class

' Sends Modbus write requests to the device at the station number in gstrCommStaitionNo, and
' reports each outcome in a message box and on the status bar. Two confirmed buttons each write
' one value, 0 or 1, to register 0x0368 with function 6; the second then blocks behind frmWait for
' twenty Sleep(1000) steps before it reports. The third handler writes each checked unit choice
' and numeric setting as its own function-0x10 request, then calls ReadParameter3_Click to read
' them back. All three disable the controls, open the device with Device_Open before any exchange,
' and pass fixed-size frames to execProcess. Option Strict Off is what lets Integer and Short
' values go straight into Byte elements, with the range checked at run time.
Option Strict Off
Option Explicit On

Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    ''' <summary>
    ''' Asks for confirmation, then sends one function-6 write of value 0 to register 0x0368 and
    ''' reports whether the reply passes checkWriteWord. If the user cancels, nothing is sent.
    ''' </summary>
    Private Sub CmdBtnClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBtnClear.Click
        Dim sResult As Boolean
        ' Both buffers have upper bound 7, so each holds 8 bytes (indexes 0 to 7). Bytes 0–5 carry
        ' the request, and this handler never sets bytes 6 and 7.
        Dim nSize_Send As Short = 7
        Dim Sendbuf(nSize_Send) As Byte
        Dim nSize_Recv As Short = 7
        Dim Rcvbuf(nSize_Recv) As Byte

        ' The station number string is converted to Short and then, implicitly, to Byte, so it
        ' must be numeric and within 0–255 or the assignment throws at run time.
        Sendbuf(0) = CShort(gstrCommStaitionNo) 'Station No.
        Sendbuf(1) = &H6S 'Function Code
        ' In a Modbus function-6 frame, bytes 2–3 are the register address and bytes 4–5 the
        ' value, so this frame writes 0x0000 to register 0x0368 (872 decimal).
        Sendbuf(2) = &H3S  'Register Number High
        Sendbuf(3) = &H68S 'Register Number Low
        Sendbuf(4) = &H0S   'Data Address high
        Sendbuf(5) = &H0S 'Data Address low

        ' The OK/Cancel prompt gates the whole write; any other answer leaves the handler without
        ' touching the device or the controls.
        If MsgBoxResult.Ok = MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3962)), MsgBoxStyle.OkCancel + MsgBoxStyle.Question) Then
            modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEnable)   ' Disable Controls

            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7568))
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' Device_Open must succeed before execProcess is called. If it fails, the controls go
            ' back to edit state and the status bar shows the same message as the dialog.
            If Not (Device_Open()) Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3950)), MsgBoxStyle.Critical)
                modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 3950))
                Exit Sub
            End If

            ' sResult says only whether the exchange itself worked; checkWriteWord judges the
            ' reply contents separately.
            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)

            If sResult = True Then
                ' The second argument, 0, equals the value written in bytes 4–5; the Adjust
                ' handler passes 1 after writing 1.
                If checkWriteWord(Rcvbuf, 0, 0) = True Then
                    MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4141)), MsgBoxStyle.Information)
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4140)), MsgBoxStyle.Critical)
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
                End If
            Else
                ' A failed exchange shows the same failure message as a rejected reply; the status
                ' line still appends gstrModbusErr.
                MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4140)), MsgBoxStyle.Critical)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
            End If
            ' Every path after a confirmed and opened exchange reaches this line, so the controls
            ' are restored whether the write succeeded or not.
            modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
            Cursor.Current = System.Windows.Forms.Cursors.Default

        End If
    End Sub


    ''' <summary>
    ''' Uses the same confirmation and frame layout as the Clear handler but writes value 1 to
    ''' register 0x0368. It then runs a fixed wait behind the frmWait dialog before it checks the
    ''' reply.
    ''' </summary>
    Private Sub CmdBtnAdjust_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBtnAdjust.Click

        Dim sResult As Boolean
        Dim nSize_Send As Short = 7
        Dim Sendbuf(nSize_Send) As Byte
        Dim nSize_Recv As Short = 7
        Dim Rcvbuf(nSize_Recv) As Byte
        Dim iCnt As Integer


        Sendbuf(0) = CShort(gstrCommStaitionNo) 'Station No.
        Sendbuf(1) = &H6S 'Function Code
        Sendbuf(2) = &H3S  'Register Number High
        Sendbuf(3) = &H68S 'Register Number Low
        Sendbuf(4) = &H0S   'Data Address high
        ' Value 0x0001 in bytes 4–5 is the only difference from the Clear frame.
        Sendbuf(5) = &H1S 'Data Address low

        If MsgBoxResult.Ok = MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3963)), MsgBoxStyle.OkCancel + MsgBoxStyle.Question) Then
            modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEnable)   ' Disable Controls

            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7568))
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            If Not (Device_Open()) Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3950)), MsgBoxStyle.Critical)
                modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 3950))
                ' frmWait is closed on this exit as well, so the wait dialog is not left open.
                frmWait.Close()
                Exit Sub
            End If

            ' The request goes out before the wait starts. The wait does not poll the device
            ' again; it only delays the report of this single result.
            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            ' Refresh repaints the form before the loop below, which keeps the UI thread busy and
            ' stops normal painting.
            Refresh()

            frmWait.lblMssg.Text = My.Resources.ResourceManager.GetString("str" & (BASE + 7612))
            ' Maximum 20 matches the loop count, so the bar is full at the last step. The cancel
            ' button is hidden because the loop offers no point where a cancel could be handled.
            frmWait.pbWait.Maximum = 20
            frmWait.cmdCan.Visible = False
            frmWait.Show()
            frmWait.Refresh()
            ' Twenty Sleep(1000) calls on the UI thread block it for the whole loop. Each step
            ' sets the bar value and forces a repaint of frmWait, because no message loop runs in
            ' the meantime.
            For iCnt = 1 To 20
                Sleep((1000))
                frmWait.pbWait.Value = iCnt
                frmWait.Refresh()
            Next

            If sResult = True Then

                ' Passes 1 to match the value written in byte 5 of this frame.
                If checkWriteWord(Rcvbuf, 1, 0) = True Then
                    MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4141)), MsgBoxStyle.Information)
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4140)), MsgBoxStyle.Critical)
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
                End If
            Else
                MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 760)) & "  " & My.Resources.ResourceManager.GetString("str" & (BASE + 4140)), MsgBoxStyle.Critical)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr
            End If
            ' Closes the wait dialog on both the success and failure paths, before the controls
            ' are restored.
            frmWait.Close()
            modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
            Cursor.Current = System.Windows.Forms.Cursors.Default

        End If
    End Sub

    ''' <summary>
    ''' Checks the site tab and opens the device, then writes each checked item as its own
    ''' function-0x10 request in a fixed order, and finally reads the settings back. A failed item
    ''' stops the handler there, so items before it stay written and items after it are never sent.
    ''' </summary>
    Private Sub SetParameter3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SetParameter3.Click
        Dim sResult As Boolean
        Dim nSize_Send As Short
        Dim Sendbuf() As Byte
        Dim nSize_Recv As Short
        Dim Rcvbuf() As Byte

        ' checkSiteTab with 2 decides whether the inputs may be sent. When it refuses, the
        ' controls are re-enabled only if Continue_Read is True; otherwise they are left as they
        ' are.
        If (checkSiteTab(Me, 2) = False) Then
            If (Continue_Read = True) Then
                Call modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
            End If
            Exit Sub
        End If

        modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEnable)   ' Disable Controls

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' g_iRcv_Stop_F is reset to 0 before any exchange below.
        g_iRcv_Stop_F = 0
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7568))

        If Not (Device_Open()) Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3950)), MsgBoxStyle.Critical)
            Call modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
            Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 3950))
            Exit Sub
        End If
        '  NETSURYURYO_TANI

        If chkRyuryoUnit.CheckState = CheckState.Checked And cmbRyuryoUnit.SelectedIndex <> -1 Then

            '流量単位
            nSize_Send = 10
            ' ReDim with upper bound 10 gives 11 bytes. Bytes 0–8 form a function-0x10 request
            ' that writes one register (bytes 4–5 = 0x0001) carrying two data bytes (byte 6 = 2),
            ' and bytes 9 and 10 are left zero.
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            ' Start register 0x02E0 (736 decimal). The next four single-register items use 0x02E2,
            ' 0x02E4, 0x02E6 and 0x02E8, stepping by 2 even though each write covers one register.
            Sendbuf(3) = &HE0S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H1S
            Sendbuf(6) = &H2S
            Sendbuf(7) = &H0S
            ' The register value has 0x00 as its high byte and the combo box index as its low
            ' byte; for example, index 3 sends 0x0003. The index goes into a Byte implicitly, and
            ' the condition above has already excluded -1.
            Sendbuf(8) = cmbRyuryoUnit.SelectedIndex
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            ' Check_Ret gets 1 here and 4 for the 8-byte items below, the same number as the
            ' register count in bytes 4–5 of each request.
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 5668)), 1) = False Then
                ' Exiting here skips the remaining items and the read-back at the end.
                Exit Sub
            End If

        End If
        '  RYURYO_SEKISAN

        If chkRyuryoSekisan.CheckState = CheckState.Checked And cmbRyuryoSekisan.SelectedIndex <> -1 Then

            '流量積算単位
            nSize_Send = 10
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            ' This frame differs from the flow unit block only in register 0x02E2 and its source
            ' combo box; the next three blocks follow the same pattern.
            Sendbuf(3) = &HE2S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H1S
            Sendbuf(6) = &H2S
            Sendbuf(7) = &H0S
            Sendbuf(8) = cmbRyuryoSekisan.SelectedIndex
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 5669)), 1) = False Then
                Exit Sub
            End If

        End If
        '  TEMP

        If chkTemp.CheckState = CheckState.Checked And cmbTemp.SelectedIndex <> -1 Then

            '温度単位
            nSize_Send = 10
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            Sendbuf(3) = &HE4S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H1S
            Sendbuf(6) = &H2S
            Sendbuf(7) = &H0S
            Sendbuf(8) = cmbTemp.SelectedIndex
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 5670)), 1) = False Then
                Exit Sub
            End If

        End If
        '  NETSURYO

        If chkNetsuRyuryo.CheckState = CheckState.Checked And cmbNetsuRyuryo.SelectedIndex <> -1 Then

            ' 熱量単位
            nSize_Send = 10
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            Sendbuf(3) = &HE6S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H1S
            Sendbuf(6) = &H2S
            Sendbuf(7) = &H0S
            Sendbuf(8) = cmbNetsuRyuryo.SelectedIndex
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 5671)), 1) = False Then
                Exit Sub
            End If

        End If
        '  NETSUSEKISAN

        If chkNetsuSekisan.CheckState = CheckState.Checked And cmbNetsuSekisan.SelectedIndex <> -1 Then

            '熱量積算単位
            nSize_Send = 10
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            Sendbuf(3) = &HE8S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H1S
            Sendbuf(6) = &H2S
            Sendbuf(7) = &H0S
            Sendbuf(8) = cmbNetsuSekisan.SelectedIndex
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 5672)), 1) = False Then
                Exit Sub
            End If

        End If
        '  DAMPING

        If DAMPING.CheckState = CheckState.Checked And Trim(DAMPINGText.Text) <> "" Then

            ' ReDim with upper bound 16 gives 17 bytes: the header in bytes 0–6, the 8-byte value
            ' in bytes 7–14, and bytes 15 and 16 left zero.
            nSize_Send = 16
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            ' Start register 0x02EC (748 decimal). Byte 5 asks for 4 registers and byte 6 gives 8
            ' data bytes, so the value fills registers 0x02EC to 0x02EF.
            Sendbuf(3) = &HECS 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H4S
            Sendbuf(6) = &H8S

            ' テキストボックスの内容をバイト配列にして置換
            Dim buff(7) As Byte
            Dim num As Double
            ' FncRoundDown gets the trimmed text and 1 here. The following numeric items pass 3, 3
            ' and 2, so each setting has its own digit argument.
            num = FncRoundDown(Trim(DAMPINGText.Text), 1)
            ' Double2Hex fills buff, whose upper bound of 7 gives exactly the 8 bytes copied
            ' below.
            Double2Hex(num, buff)
            ' 下位桁から詰める
            Sendbuf(7) = buff(0)
            ' buff(0) to buff(7) are copied unchanged and in order into bytes 7–14. The same copy
            ' is repeated in every numeric block, so a change to the byte order has to be made in
            ' each of them or in Double2Hex.
            Sendbuf(8) = buff(1)
            Sendbuf(9) = buff(2)
            Sendbuf(10) = buff(3)
            Sendbuf(11) = buff(4)
            Sendbuf(12) = buff(5)
            Sendbuf(13) = buff(6)
            Sendbuf(14) = buff(7)
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)

            ' 4 matches the register count in byte 5 of this request.
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 830)), 4) = False Then
                Exit Sub
            End If


        End If
        '  LOW_FLOW_OUTPUT_CUT

        If LOW_FLOW_OUTPUT_CUT.CheckState = CheckState.Checked And Trim(LOW_FLOW_OUTPUT_CUTText.Text) <> "" Then


            nSize_Send = 16
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H3S  'Register Number High
            ' Register 0x0304 (772 decimal) covers 0x0304–0x0307, outside the 0x02EC–0x02FF range
            ' used by the other numeric items.
            Sendbuf(3) = &H4S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H4S
            Sendbuf(6) = &H8S

            ' テキストボックスの内容をバイト配列にして置換
            Dim buff(7) As Byte
            Dim num As Double
            ' 3 is the digit argument for this item.
            num = FncRoundDown(Trim(LOW_FLOW_OUTPUT_CUTText.Text), 3)
            Double2Hex(num, buff)
            ' 下位桁から詰める
            Sendbuf(7) = buff(0)
            Sendbuf(8) = buff(1)
            Sendbuf(9) = buff(2)
            Sendbuf(10) = buff(3)
            Sendbuf(11) = buff(4)
            Sendbuf(12) = buff(5)
            Sendbuf(13) = buff(6)
            Sendbuf(14) = buff(7)
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 1960)), 4) = False Then
                Exit Sub
            End If


        End If
        '  ZERO

        If ZERO.CheckState = CheckState.Checked And Trim(ZEROText.Text) <> "" Then


            nSize_Send = 16
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            ' Register 0x02F4 (756 decimal) covers 0x02F4–0x02F7.
            Sendbuf(3) = &HF4S 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H4S
            Sendbuf(6) = &H8S

            ' テキストボックスの内容をバイト配列にして置換
            Dim buff(7) As Byte
            Dim num As Double
            ' 3 is the digit argument for this item.
            num = FncRoundDown(Trim(ZEROText.Text), 3)
            Double2Hex(num, buff)
            ' 下位桁から詰める
            Sendbuf(7) = buff(0)
            Sendbuf(8) = buff(1)
            Sendbuf(9) = buff(2)
            Sendbuf(10) = buff(3)
            Sendbuf(11) = buff(4)
            Sendbuf(12) = buff(5)
            Sendbuf(13) = buff(6)
            Sendbuf(14) = buff(7)
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 750)), 4) = False Then
                Exit Sub
            End If

        End If
        '  SPAN

        If SPAN.CheckState = CheckState.Checked And Trim(SPANText.Text) <> "" Then


            nSize_Send = 16
            ReDim Sendbuf(nSize_Send)
            Sendbuf(0) = CByte(CShort(gstrCommStaitionNo)) 'Station No.
            Sendbuf(1) = &H10S 'Function Code
            Sendbuf(2) = &H2S  'Register Number High
            ' Register 0x02FC (764 decimal) covers 0x02FC–0x02FF, right after the block written
            ' for ZERO.
            Sendbuf(3) = &HFCS 'Register Number Low
            Sendbuf(4) = &H0S   'Data Address high
            Sendbuf(5) = &H4S
            Sendbuf(6) = &H8S

            ' テキストボックスの内容をバイト配列にして置換
            Dim buff(7) As Byte
            Dim num As Double
            ' 2 is the digit argument for this item.
            num = FncRoundDown(Trim(SPANText.Text), 2)
            Double2Hex(num, buff)
            ' 下位桁から詰める
            Sendbuf(7) = buff(0)
            Sendbuf(8) = buff(1)
            Sendbuf(9) = buff(2)
            Sendbuf(10) = buff(3)
            Sendbuf(11) = buff(4)
            Sendbuf(12) = buff(5)
            Sendbuf(13) = buff(6)
            Sendbuf(14) = buff(7)
            nSize_Recv = 7
            ReDim Rcvbuf(nSize_Recv)

            sResult = execProcess(Sendbuf, nSize_Send, Rcvbuf, nSize_Recv, 0)
            If Check_Ret(sResult, Rcvbuf, My.Resources.ResourceManager.GetString("str" & (BASE + 740)), 4) = False Then
                Exit Sub
            End If

        End If
        ' mblnWriteFlag is True only while ReadParameter3_Click runs from this point and is
        ' lowered once it returns.
        mblnWriteFlag = True
        ' This line runs only when every checked item was accepted or no item was checked. Passing
        ' ReadParameter3 as the sender matches a click on that control.
        Call ReadParameter3_Click(ReadParameter3, New System.EventArgs())
        mblnWriteFlag = False

        ' Restores the controls after the read-back; as in the other handlers, the status line
        ' appends gstrModbusErr.
        modifyStateButtonCtrl(Me, CtrlStatus.CtrlsEdit)
        Cursor.Current = System.Windows.Forms.Cursors.Default
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 7569)) & " " & gstrModbusErr

    End Sub
End Class

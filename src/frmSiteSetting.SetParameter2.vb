' Writes the checked site settings from this form to the connected device as Modbus function 16
' (write multiple registers) requests, then reads them back. The click handler first runs
' checkSiteTab and opens the device. It then goes through the setting blocks in a fixed order. A
' block runs only when its check box is checked and its text box or combo box holds a value. Each
' block builds a fresh Cmd frame, sends it with execProcess and passes the reply to Check_Ret; a
' failed check ends the handler, so later settings are neither written nor read back. After the
' last block, ReadParameter2_Click runs with mblnWriteFlag set.
Option Strict Off
Option Explicit On

Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' modifyStateButtonCtrl(Me, 0) is undone with modifyStateButtonCtrl(Me, 1) in two places: on
    ''' the Device_Open failure path, and at the end when Continue_Read is false.
    ''' </summary>
    Private Sub SetParameter2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetParameter2.Click
        ' Cmd, Recv and bArray are sized again with ReDim in every block, so no block depends on
        ' bytes an earlier block left in them.
        Dim Cmd() As Byte
        Dim Recv() As Byte
        Dim bArray() As Byte
        Dim dat As Double
        ' intDatLen is both the upper bound given to ReDim and the length given to execProcess.
        ' ReDim takes the last index, so ReDim Cmd(16) makes 17 elements.
        Dim intDatLen As Short
        Dim intRecvLen As Short
        Dim Sdat As Integer
        Dim ret As Boolean
        Dim Oporation_Kind As Short

        'write task

        'Action Check
        Oporation_Kind = 1
        ' If checkSiteTab returns False for operation kind 1, the handler stops before any button,
        ' cursor or device change.
        If checkSiteTab(Me, Oporation_Kind) = False Then Exit Sub

        modifyStateButtonCtrl(Me, 0)
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        'ユーザー要求中断がある場合,FALSE（0）
        g_iRcv_Stop_F = 0

        ' Status texts are resource strings looked up as "str" followed by BASE plus an offset,
        ' with the current time in front.
        StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7568))

        ' On a failed open, the same resource message appears in a message box and in the status
        ' bar, and the buttons and cursor are restored before leaving.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            Exit Sub
        End If

        ' OUTER_DIAMETER
        If OUTER_DIAMETER.CheckState = System.Windows.Forms.CheckState.Checked And Trim(OUTER_DIAMETERText.Text) <> "" Then
            ' Frame for an eight-byte value: station number, function 16, start address as high
            ' byte then low byte, register count as two bytes, byte count, then the data at
            ' indices 7 to 14. This method does not set indices 15 and 16.
            intDatLen = 16
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The start address is 2 * 256 + 164 = 676.
            Cmd(3) = 164
            'データ数
            Cmd(4) = 0
            ' Four registers of two bytes each give the 8 bytes declared in Cmd(6).
            Cmd(5) = 4
            'バイト数
            Cmd(6) = 8
            ReDim bArray(7)
            'データ
            If UNIT_FLAG = 0 Then
                ' FncRoundDown gets 2 digits when UNIT_FLAG is 0 and 4 otherwise. CDbl throws on
                ' text that is not a number, before any request is built.
                dat = FncRoundDown(CDbl(Trim(OUTER_DIAMETERText.Text)), 2)
            Else
                dat = FncRoundDown(CDbl(Trim(OUTER_DIAMETERText.Text)), 4)
            End If
            ' Double2Hex fills all eight bytes of bArray. They are copied to Cmd(7) through
            ' Cmd(14) in the same order, so the byte order on the wire is the order Double2Hex
            ' produces.
            Double2Hex(dat, bArray)
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)
            Cmd(9) = bArray(2)
            Cmd(10) = bArray(3)
            Cmd(11) = bArray(4)
            Cmd(12) = bArray(5)
            Cmd(13) = bArray(6)
            Cmd(14) = bArray(7)

            ' ReDim Recv(7) makes 8 elements, while execProcess is told the reply length is 7.
            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            ' The last argument to Check_Ret matches the register count written: 4 here, 1 in the
            ' single-register blocks. A False result skips all later blocks and the read-back.
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1240)), 4) = False Then
                Exit Sub
            End If
        End If


        ' PIPE_MATERIAL
        If PIPE_MATERIAL.CheckState = System.Windows.Forms.CheckState.Checked And PIPE_MATERIALCombo.SelectedIndex <> -1 Then
            ' Single-register frame: the same header with a register count of 1, a byte count of 2
            ' and two data bytes at indices 7 and 8.
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 180 = 692.
            Cmd(3) = 180
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            ' SelectedIndex goes in the low byte with a zero high byte, so index 3 is sent as
            ' register value 3. CByte throws for an index above 255.
            Cmd(8) = CByte(PIPE_MATERIALCombo.SelectedIndex)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2060)), 1) = False Then
                Exit Sub
            End If
        End If

        ' TRANS_FREQUENCY
        If TRANS_FREQUENCY.Enabled = True And TRANS_FREQUENCY.CheckState = System.Windows.Forms.CheckState.Checked And Trim(TRANS_FREQUENCYText.Text) <> "" Then
            ' This block also needs the control to be enabled, so a disabled check box that is
            ' still checked is skipped. The address is 2 * 256 + 182 = 694.
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            Cmd(3) = 182
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            ReDim bArray(1)
            'データ
            Sdat = Fix(CDbl(Trim(TRANS_FREQUENCYText.Text)))
            ' Fix drops any fraction, so "12.5" and "12.7" both give 12. Text that is not a
            ' number, or is outside -32768 to 32767, throws before anything is sent.
            Int16ToByte(CShort(Sdat), bArray)
            ' Int16ToByte fills the two bytes of bArray, and they go to the data bytes in the same
            ' order.
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)


            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            ' This block uses the same message key, BASE + 2060, as the PIPE_MATERIAL block.
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2060)), 1) = False Then
                Exit Sub
            End If
        End If

        ' WALL_THICKNESS
        If WALL_THICKNESS.CheckState = System.Windows.Forms.CheckState.Checked And Trim(WALL_THICKNESSText.Text) <> "" Then
            intDatLen = 16
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 184 = 696, with the same eight-byte layout and digit rule
            ' as OUTER_DIAMETER.
            Cmd(3) = 184
            'データ数
            Cmd(4) = 0
            Cmd(5) = 4
            'バイト数
            Cmd(6) = 8
            ReDim bArray(7)
            'データ
            If UNIT_FLAG = 0 Then
                dat = FncRoundDown(CDbl(Trim(WALL_THICKNESSText.Text)), 2)
            Else
                dat = FncRoundDown(CDbl(Trim(WALL_THICKNESSText.Text)), 4)
            End If
            Double2Hex(dat, bArray)
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)
            Cmd(9) = bArray(2)
            Cmd(10) = bArray(3)
            Cmd(11) = bArray(4)
            Cmd(12) = bArray(5)
            Cmd(13) = bArray(6)
            Cmd(14) = bArray(7)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2880)), 4) = False Then
                Exit Sub
            End If
        End If


        ' LINING_MATERIAL
        If LINING_MATERIAL.CheckState = System.Windows.Forms.CheckState.Checked And LINING_MATERIALCombo.SelectedIndex <> -1 Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 192 = 704. The register value is the combo index, as in
            ' PIPE_MATERIAL.
            Cmd(3) = 192
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            Cmd(8) = CByte(LINING_MATERIALCombo.SelectedIndex)
            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1120)), 1) = False Then
                Exit Sub
            End If
        End If

        ' LINING_S_V
        If LINING_S_V.Enabled = True And LINING_S_V.CheckState = System.Windows.Forms.CheckState.Checked And Trim(LINING_S_VText.Text) <> "" Then
            ' This block runs only while LINING_S_V is enabled. The address is 2 * 256 + 194 =
            ' 706.
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            Cmd(3) = 194
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            ReDim bArray(1)
            'データ
            Sdat = Fix(CShort(Trim(LINING_S_VText.Text)))
            Int16ToByte(CShort(Sdat), bArray)
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1100)), 1) = False Then
                Exit Sub
            End If
        End If


        ' LINING_THICKNESS
        If LINING_THICKNESS.Enabled = True And LINING_THICKNESS.CheckState = System.Windows.Forms.CheckState.Checked And Trim(LINING_THICKNESSText.Text) <> "" Then
            intDatLen = 16
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 196 = 708. This block runs only while enabled and uses the
            ' UNIT_FLAG digit rule.
            Cmd(3) = 196
            'データ数
            Cmd(4) = 0
            Cmd(5) = 4
            'バイト数
            Cmd(6) = 8
            ReDim bArray(7)
            'データ
            If UNIT_FLAG = 0 Then
                dat = FncRoundDown(CDbl(Trim(LINING_THICKNESSText.Text)), 2)
            Else
                dat = FncRoundDown(CDbl(Trim(LINING_THICKNESSText.Text)), 4)
            End If
            Double2Hex(dat, bArray)

            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)
            Cmd(9) = bArray(2)
            Cmd(10) = bArray(3)
            Cmd(11) = bArray(4)
            Cmd(12) = bArray(5)
            Cmd(13) = bArray(6)
            Cmd(14) = bArray(7)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1110)), 4) = False Then
                Exit Sub
            End If
        End If

        ' KIND_OF_FLUID
        If KIND_OF_FLUID.CheckState = System.Windows.Forms.CheckState.Checked And KIND_OF_FLUIDCombo.SelectedIndex <> -1 Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 204 = 716. The combo index is written as the register
            ' value.
            Cmd(3) = 204
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            Cmd(8) = CByte(KIND_OF_FLUIDCombo.SelectedIndex)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2210)), 1) = False Then
                Exit Sub
            End If
        End If

        ' FLUID_S_V
        If FLUID_S_V.Enabled = True And FLUID_S_V.CheckState = System.Windows.Forms.CheckState.Checked And Trim(FLUID_S_VText.Text) <> "" Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 206 = 718. The text is converted with the same CShort
            ' rounding as LINING_S_V.
            Cmd(3) = 206
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            ReDim bArray(1)
            'データ
            Sdat = Fix(CShort(Trim(FLUID_S_VText.Text)))
            Int16ToByte(CShort(Sdat), bArray)
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)


            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2200)), 1) = False Then
                Exit Sub
            End If
        End If


        ' VISCOSITY
        If VISCOSITY.Enabled = True And VISCOSITY.CheckState = System.Windows.Forms.CheckState.Checked And Trim(VISCOSITYText.Text) <> "" Then
            intDatLen = 16
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 208 = 720.
            Cmd(3) = 208
            'データ数
            Cmd(4) = 0
            Cmd(5) = 4
            'バイト数
            Cmd(6) = 8
            ReDim bArray(7)
            'データ
            dat = FncRoundDown(CDbl(Trim(VISCOSITYText.Text)), 4)
            Double2Hex(dat, bArray)
            Cmd(7) = bArray(0)
            Cmd(8) = bArray(1)
            Cmd(9) = bArray(2)
            Cmd(10) = bArray(3)
            Cmd(11) = bArray(4)
            Cmd(12) = bArray(5)
            Cmd(13) = bArray(6)
            Cmd(14) = bArray(7)


            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2020)), 4) = False Then
                Exit Sub
            End If
        End If

        ' SENSOR_MOUNT
        If SENSOR_MOUNT.CheckState = System.Windows.Forms.CheckState.Checked And SENSOR_MOUNTCombo.SelectedIndex <> -1 Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 216 = 728.
            Cmd(3) = 216
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            Cmd(8) = CByte(SENSOR_MOUNTCombo.SelectedIndex)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 790)), 1) = False Then
                Exit Sub
            End If
        End If


        ' TRANS_VOLTAGE
        If TRANS_VOLTAGE.CheckState = System.Windows.Forms.CheckState.Checked And TRANS_VOLTAGECombo.SelectedIndex <> -1 Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 220 = 732. This register is written before SENSOR_TYPE at
            ' 730, because the blocks run in source order, not address order.
            Cmd(3) = 220
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            Cmd(8) = CByte(TRANS_VOLTAGECombo.SelectedIndex)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1770)), 1) = False Then
                Exit Sub
            End If
        End If


        ' SENSOR_TYPE
        If SENSOR_TYPE.CheckState = System.Windows.Forms.CheckState.Checked And SENSOR_TYPECombo.SelectedIndex <> -1 Then
            intDatLen = 10
            ReDim Cmd(intDatLen)
            '局番
            Cmd(0) = CByte(CShort(gstrCommStaitionNo))
            'ファンクションコード
            Cmd(1) = 16
            'データアドレス
            Cmd(2) = 2
            ' The address is 2 * 256 + 218 = 730. This is the last write before the read-back.
            Cmd(3) = 218
            'データ数
            Cmd(4) = 0
            Cmd(5) = 1
            'バイト数
            Cmd(6) = 2
            'データ
            Cmd(7) = 0
            Cmd(8) = CByte(SENSOR_TYPECombo.SelectedIndex)

            intRecvLen = 7
            ReDim Recv(intRecvLen)
            ret = execProcess(Cmd, intDatLen, Recv, intRecvLen, 0)
            If Check_Ret(ret, Recv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 800)), 1) = False Then
                Exit Sub
            End If
        End If

        ' mblnWriteFlag is True only while ReadParameter2_Click runs here, so code that tests it
        ' sees True only during this read-back. It is cleared straight after.
        mblnWriteFlag = True
        ReadParameter2_Click(ReadParameter2, New System.EventArgs())
        mblnWriteFlag = False
        ' When Continue_Read is true, this handler leaves the buttons, cursor and status bar as
        ' the read-back left them. When it is false, they are restored here and the status shows
        ' the resource text followed by gstrModbusErr.
        If Continue_Read = False Then
            modifyStateButtonCtrl(Me, 1)
            Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr
        End If

    End Sub

End Class

' Handlers for a site-settings form that exchanges data with a connected device: one reads pipe,
' fluid and sensor parameters into the form, one registers a site number and name, and one saves
' settings. Every device exchange is preceded by Device_Open, and a failed open stops the handler.
' While work runs, the handlers set the wait cursor and call modifyStateButtonCtrl with 0, then
' call it with 1 when finished, writing the outcome to StatusBar2 with gstrModbusErr appended. The
' handlers also read and write shared globals such as G_Site_Num, UNIT_FLAG, gUnitForm1 and
' gtSiteSetting.
Option Strict Off
Option Explicit On
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the parameters from the device in up to three requests and copies each value whose
    ''' check box is ticked into its field, leaving unticked fields unchanged. When mblnWriteFlag is
    ''' set, the busy cursor, button state and status text are neither set at the start nor restored
    ''' at the end.
    ''' </summary>
    Private Sub ReadParameter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadParameter2.Click

        Dim Byte_Data() As Byte
        Dim WORKdouble As Double
        Dim WORKint As Integer

        Dim ByteCount As Short
        Dim DisableReadWrite As Boolean
        Dim UseByteCount As Short

        Dim FunctionData() As Byte
        Dim flg_UnitSetForm As Boolean

        Dim int_MODEL_CODE As Integer

        ' getSystemUnit and SubGetUnitForm1 run at most once per click: the first ticked field
        ' that needs a unit loads UNIT_FLAG and the gUnitForm1 labels, and later fields reuse
        ' them.
        flg_UnitSetForm = False

        '全項目が選択されているか
        If ModCheckProc.checkSiteTab(Me, 1) = False Then
            ' A False result from checkSiteTab leaves before any UI change or device access.
            Exit Sub
        End If

        If mblnWriteFlag = False Then
            modifyStateButtonCtrl(Me, 0)

            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            '-----MSG0427=読み込み中です
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7566))
        End If

        'MSG0605=PCにUSBケーブルが接続されているか確認して下さい.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            ' On a failed open the buttons and cursor are restored even when mblnWriteFlag is set,
            ' and the status bar repeats the same message.
            modifyStateButtonCtrl(Me, 1)
            Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            Exit Sub
        End If

        ' Request frame: station number, function 3, start address 0x02A4 as high and low bytes,
        ' and a count of 0x001D, that is 29 registers or 58 data bytes. ReDim(7) makes eight
        ' bytes, and indices 6 and 7 are left zero here.
        ByteCount = 7
        ReDim FunctionData(ByteCount)
        FunctionData(0) = CByte(CShort(gstrCommStaitionNo))
        FunctionData(1) = &H3S
        FunctionData(2) = &H2S
        FunctionData(3) = &HA4S
        FunctionData(4) = &H0S
        FunctionData(5) = &H1DS

        ' Reply buffer indices run from 0 to 62: three header bytes, 58 data bytes at 3 to 60, and
        ' two trailing bytes. Every offset read below lies between 3 and 60.
        UseByteCount = 62
        ReDim Byte_Data(UseByteCount)
        ' Fields are parsed only when execProcess returns True. On False nothing is shown and
        ' int_MODEL_CODE stays 0, which also skips the third request.
        DisableReadWrite = execProcess(FunctionData, ByteCount, Byte_Data, UseByteCount, 0)

        If DisableReadWrite = True Then
            If OUTER_DIAMETER.CheckState = 1 Then
                ' Doubles take eight bytes, so the outer diameter spans indices 3 to 10.
                Call getDouble(Byte_Data, 3, 8, WORKdouble)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                ' UNIT_FLAG 0 keeps two decimals and any other value keeps four. The wall and
                ' lining thicknesses below follow the same rule.
                If UNIT_FLAG = 0 Then
                    '配管外径
                    OUTER_DIAMETERText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 2))
                Else
                    OUTER_DIAMETERText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 4))
                End If
                ' gUnitForm1(0) labels the length fields (diameter, wall, lining thickness,
                ' spacing), index 1 labels the three integer speed fields, and index 2 labels
                ' viscosity.
                Label8(0).Text = "[" & gUnitForm1(0) & "]"
                ' The unit text stored in the shared gtSiteSetting record is cleared for each
                ' field that was read.
                gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sUnit = ""

            End If

            'PIPE MATERIAL
            If PIPE_MATERIAL.CheckState = 1 Then
                ' The two bytes are combined by ByteToInt16 and used directly as the combo
                ' position, so the device code has to be a valid index into the combo's list.
                WORKint = ByteToInt16(Byte_Data(19), Byte_Data(20))
                PIPE_MATERIALCombo.SelectedIndex = CShort(WORKint)
            End If

            'TRANS FREQUENCE
            If TRANS_FREQUENCY.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(21), Byte_Data(22))
                TRANS_FREQUENCYText.Text = CStr(WORKint)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                Label12(0).Text = "[" & gUnitForm1(1) & "]"
                gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sUnit = ""

            End If

            '配管肉厚
            If WALL_THICKNESS.CheckState = 1 Then
                Call getDouble(Byte_Data, 23, 8, WORKdouble)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                If UNIT_FLAG = 0 Then
                    WALL_THICKNESSText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 2))
                Else
                    WALL_THICKNESSText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 4))
                End If
                Label8(1).Text = "[" & gUnitForm1(0) & "]"
                gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sUnit = ""

            End If

            'LINING MATERIAL
            If LINING_MATERIAL.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(31), Byte_Data(32))
                LINING_MATERIALCombo.SelectedIndex = CShort(WORKint)
            End If

            'LINING S V
            If LINING_S_V.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(33), Byte_Data(34))
                LINING_S_VText.Text = CStr(WORKint)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                Label1(0).Text = "[" & gUnitForm1(1) & "]"
                gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sUnit = ""

            End If

            'LINING THICKNESS
            If LINING_THICKNESS.CheckState = 1 Then
                Call getDouble(Byte_Data, 35, 8, WORKdouble)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                If UNIT_FLAG = 0 Then
                    LINING_THICKNESSText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 2))
                Else
                    LINING_THICKNESSText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 4))
                End If
                Label2(0).Text = "[" & gUnitForm1(0) & "]"
                gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sUnit = ""

            End If

            '通信媒体の種類
            If KIND_OF_FLUID.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(43), Byte_Data(44))
                KIND_OF_FLUIDCombo.SelectedIndex = CShort(WORKint)
            End If

            '通信媒体の音速
            If FLUID_S_V.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(45), Byte_Data(46))
                FLUID_S_VText.Text = CStr(WORKint)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                Label1(1).Text = "[" & gUnitForm1(1) & "]"
                gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sUnit = ""

            End If

            '動粘性係数
            If VISCOSITY.CheckState = 1 Then
                '2013/7/16 1桁追加
                Call getDouble(Byte_Data, 47, 8, WORKdouble)
                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                ' Viscosity always keeps four decimals whatever UNIT_FLAG is, though the unit is
                ' still loaded for its label.
                VISCOSITYText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 4))
                Label3(0).Text = "[" & gUnitForm1(2) & "]"
                gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sUnit = ""

            End If

            'センサー取り付け形式
            If SENSOR_MOUNT.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(55), Byte_Data(56))
                SENSOR_MOUNTCombo.SelectedIndex = CShort(WORKint)
            End If

            'センサータイプ
            If SENSOR_TYPE.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(57), Byte_Data(58))
                SENSOR_TYPECombo.SelectedIndex = CShort(WORKint)
            End If
            ' The model code comes from the same bytes as the sensor type and is taken even when
            ' SENSOR_TYPE is unticked. It decides the spacing format and whether the third request
            ' runs.
            int_MODEL_CODE = ByteToInt16(Byte_Data(57), Byte_Data(58))

            'トランスデューサー印加電圧
            If TRANS_VOLTAGE.CheckState = 1 Then
                WORKint = ByteToInt16(Byte_Data(59), Byte_Data(60))
                TRANS_VOLTAGECombo.SelectedIndex = CShort(WORKint)
            End If


        End If

        ' Second request: function 4, address 0x0204, four registers, which is eight bytes,
        ' holding one double at 3 to 10. The reply buffer runs from 0 to 12.
        ByteCount = 7
        ReDim FunctionData(ByteCount)
        FunctionData(0) = CByte(CShort(gstrCommStaitionNo))
        FunctionData(1) = &H4S
        FunctionData(2) = &H2S
        FunctionData(3) = &H4S
        FunctionData(4) = &H0S
        FunctionData(5) = &H4S

        UseByteCount = 12
        ReDim Byte_Data(UseByteCount)
        DisableReadWrite = execProcess(FunctionData, ByteCount, Byte_Data, UseByteCount, 0)
        If DisableReadWrite = True Then

            '交信スパン
            If SENSOR_SPACINGCheck.CheckState = 1 Or SENSOR_SPACINGCheck2.CheckState = 1 Then
                Call getDouble(Byte_Data, 3, 8, WORKdouble)

                If flg_UnitSetForm = False Then
                    Call getSystemUnit()
                    SubGetUnitForm1(UNIT_FLAG)
                    flg_UnitSetForm = True
                End If
                ' For models 11 and 12, UNIT_FLAG 0 shows the value untruncated and other settings
                ' keep three decimals. Other models keep two or three decimals and blank the
                ' second spacing box, which only models 11 and 12 fill.
                If int_MODEL_CODE = 11 Or int_MODEL_CODE = 12 Then
                    If UNIT_FLAG <> 0 Then
                        SENSOR_SPACINGText.Text = CStr(FncRoundDown(WORKdouble, 3))
                    Else
                        'ミリ秒単位
                        SENSOR_SPACINGText.Text = CStr(WORKdouble)
                    End If
                Else
                    If UNIT_FLAG = 0 Then
                        SENSOR_SPACINGText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 2))
                    Else
                        SENSOR_SPACINGText.Text = CStr(FncRoundDown(CDbl(WORKdouble), 3))
                    End If
                    SENSOR_SPACINGText2.Text = ""

                End If
                _Label5_0.Text = "[" & gUnitForm1(0) & "]"
                gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sUnit = ""

            End If
        End If

        ' The third request runs only for models 11 and 12: function 4, address 0x02A8, two
        ' registers, which is four bytes. The reply buffer runs from 0 to 8.
        If int_MODEL_CODE = 11 Or int_MODEL_CODE = 12 Then

            ByteCount = 7
            ReDim FunctionData(ByteCount)
            FunctionData(0) = CByte(CShort(gstrCommStaitionNo))
            FunctionData(1) = &H4S
            FunctionData(2) = &H2S
            FunctionData(3) = &HA8S
            FunctionData(4) = &H0S
            FunctionData(5) = &H2S

            UseByteCount = 8
            ReDim Byte_Data(UseByteCount)
            DisableReadWrite = execProcess(FunctionData, ByteCount, Byte_Data, UseByteCount, 0)
            If DisableReadWrite = True Then

                '交信スパン
                If SENSOR_SPACINGCheck.CheckState = 1 Or SENSOR_SPACINGCheck2.CheckState = 1 Then
                    ' Bytes 3 to 6 are combined into a 32-bit integer, which passes through text
                    ' into the double.
                    WORKdouble = CDbl(CStr(ByteToInt32(Byte_Data(3), Byte_Data(4), Byte_Data(5), Byte_Data(6))))

                    If flg_UnitSetForm = False Then
                        Call getSystemUnit()
                        SubGetUnitForm1(UNIT_FLAG)
                        flg_UnitSetForm = True
                    End If
                    If int_MODEL_CODE = 11 Or int_MODEL_CODE = 12 Then
                        SENSOR_SPACINGText2.Text = CStr(FncRoundDown(WORKdouble, 4))
                    Else
                        SENSOR_SPACINGText2.Text = ""
                    End If
                    _Label5_0.Text = "[" & gUnitForm1(0) & "]"
                    gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sUnit = ""

                End If
            End If


        End If

        ' Cursor, buttons and the completion status are restored only when both Continue_Read and
        ' mblnWriteFlag are False; otherwise the busy state is left as it is.
        If Continue_Read = False Then
            If mblnWriteFlag = False Then
                modifyStateButtonCtrl(Me, 1)
                Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7567)) & " " & gstrModbusErr
            End If
        End If

    End Sub
    ''' <summary>
    ''' Registers the entered name for site G_Site_Num. It validates the name, then runs two device
    ''' handshakes: the first ends in Set_SiteNUM and the second in Set_SiteNAME. Only after both
    ''' succeed does it write the name into the grid and both site text boxes.
    ''' </summary>
    Private Sub CmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAdd.Click
        Dim i As Integer, Strbk As String
        Dim sigs As Boolean
        Dim ByteDataSet(1) As Byte

        Dim iAnswer As Object
        Dim strArray(10) As Char
        Dim j As Integer
        Dim tmpStr As String
        Dim WORKint As Integer

        ' Sites 1 to 16 map to DataGridView1 row G_Site_Num-1 and higher numbers to DataGridView2
        ' row G_Site_Num-17. For example, site 5 is row 4 of the first grid and site 20 is row 3
        ' of the second.
        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            tmpStr = DataGridView1.Item(1, G_Site_Num - 1).Value
        Else
            tmpStr = DataGridView2.Item(1, G_Site_Num - 17).Value
        End If


        ' A slot whose name cell already holds text is refused.
        If tmpStr <> "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & " " & CStr(G_Site_Num) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7564)), , MSG_TITLE)
            Exit Sub
        End If
        If txtSiteName.Text = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7521)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7573)), , MSG_TITLE)
            Exit Sub
        End If
        ' Only digits, the letters A to Z in either case, "@" and "_" are accepted. "PUMP_01"
        ' passes, while "A-1" fails at index 1, restores Beforetxt and puts the caret at 1.
        For j = 0 To txtSiteName.Text.Length - 1
            Strbk = txtSiteName.Text.Substring(j, 1)
            If ((Strbk >= "0" And Strbk <= "9") Or (Strbk.ToUpper() >= "A" And Strbk.ToUpper() <= "Z") Or Strbk = "@" Or Strbk = "_") Then
            Else
                txtSiteName.Text = Beforetxt
                txtSiteName.SelectionStart = j
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570)), , MSG_TITLE)
                Exit Sub
            End If
        Next
        iAnswer = MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & " " & CStr(G_Site_Num) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7561)), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, MSG_TITLE)

        If iAnswer = MsgBoxResult.Cancel Then Exit Sub

        ' The form is repainted after the dialog closes, before the blocking device work starts.
        Me.Refresh()

        modifyStateButtonCtrl(Me, 0)
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        'MSG0605=PCにUSBケーブルが接続されているか確認して下さい.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        '機器情報登録
        sigs = Read_Site_Mem(WORKint)

        If sigs = True Then
            If WORKint = &HFFFF Then
                ' Write_Site_Mem updates WORKint, and the step counts as done only when the word
                ' reads back as 0x8031.
                sigs = Write_Site_Mem(WORKint, &H8031)
                If sigs = True Then
                    If WORKint = &H8031 Then
                        i = 1
                        ' Polls up to five times, sleeping one second after each miss. A value of
                        ' 0xFFFC ends the wait and triggers Set_SiteNUM.
                        Do
                            sigs = Read_Site_Mem(WORKint)


                            If sigs = True Then
                                If WORKint = &HFFFC Then
                                    If Set_SiteNUM(G_Site_Num, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570)), True) <> True Then
                                        GoTo NGEXIT
                                    End If
                                    Exit Do
                                End If
                            Else
                                GoTo NGEXIT
                            End If
                            Sleep(1000)
                            i = i + 1
                        Loop While i <= 5
                        ' i reaches 6 only when all five polls miss, because Exit Do leaves i at 5
                        ' or less.
                        If i = 6 Then
                            GoTo NGEXIT
                        End If
                    Else
                        GoTo NGEXIT
                    End If
                Else
                    GoTo NGEXIT
                End If
            Else
                GoTo NGEXIT
            End If
        Else
            GoTo NGEXIT
        End If

        sigs = Read_Site_Mem(WORKint)

        If sigs = True Then
            ' The second phase also accepts 0xFFFC, the value the first phase ends on.
            If WORKint = &HFFFF Or WORKint = &HFFFC Then

                ' Same pattern as the first phase, with 0x8030 as the command and the name as the
                ' data set on completion.
                sigs = Write_Site_Mem(WORKint, &H8030)
                If sigs = True Then
                    If WORKint = &H8030 Then
                        i = 1
                        Do
                            sigs = Read_Site_Mem(WORKint)
                            If sigs = True Then
                                If WORKint = &HFFFC Then
                                    If Set_SiteNAME(G_Site_Num, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570))) <> True Then
                                        GoTo NGEXIT
                                    End If
                                    ' The same site-to-row mapping as the check at the start.
                                    If G_Site_Num > 0 And G_Site_Num <= 16 Then
                                        DataGridView1.Item(1, G_Site_Num - 1).Value = txtSiteName.Text
                                    Else
                                        DataGridView2.Item(1, G_Site_Num - 17).Value = txtSiteName.Text
                                    End If
                                    txtSiteNum.Text = txtSiteName.Text
                                    txtSiteNum2.Text = txtSiteName.Text
                                    Exit Do
                                End If
                            Else
                                GoTo NGEXIT
                            End If
                            Sleep(1000)
                            i = i + 1
                        Loop While i <= 5

                        If i = 6 Then
                            GoTo NGEXIT
                        End If
                    Else
                        GoTo NGEXIT
                    End If
                Else
                    GoTo NGEXIT
                End If
            Else
                GoTo NGEXIT
            End If
        Else
            GoTo NGEXIT
        End If
        modifyStateButtonCtrl(Me, 1)
        '-----MSG0397=機器情報登録が完了しました
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr
        Exit Sub

' Every failure path ends here: a message, the command word written back to 0,
' Control_Switch(True, 7569) and the buttons set back to 1. The status bar shows the same 7569
' text as success, with gstrModbusErr appended.
NGEXIT:
        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570)), , MSG_TITLE)
        ' The result of this reset write is not checked.
        sigs = Write_Site_Mem(WORKint, &H0)


        Control_Switch(True, 7569)

        modifyStateButtonCtrl(Me, 1)
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr

        Exit Sub

    End Sub
    ''' <summary>
    ''' Shared by the three save buttons, and execWriteSetting performs the actual write. A False
    ''' result shows a critical message, and buttons and status are restored in both cases.
    ''' </summary>
    Private Sub SaveParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveParameter.Click, SaveParameter2.Click, SaveParameter3.Click
        Dim sigs As Boolean
        modifyStateButtonCtrl(Me, 0)
        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4030))

        sigs = execWriteSetting()
        If sigs = True Then
            Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3960)), MsgBoxStyle.Critical, MSG_TITLE)
        End If

        modifyStateButtonCtrl(Me, 1)
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4040)) & " " & gstrModbusErr
    End Sub
End Class

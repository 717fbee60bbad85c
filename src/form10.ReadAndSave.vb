' Reads measurement settings from a connected device into this form's controls, writes the current
' settings back to it, and saves collected values to a CSV file. Reading sends two fixed request
' frames through execProcess and unpacks each reply buffer at fixed byte offsets, filling only the
' sections whose checkboxes are ticked. Writing is handed to execWriteSetting. Both device paths
' bracket their work with modifyStateButtonCtrl(Me, 0) and modifyStateButtonCtrl(Me, 1) and a wait
' cursor. Saving needs a prior read flagged in gintIsReadD1, asks for a file name and passes it to
' SetInfData, which writes rows from the global g_tDopKado. Option Strict Off matters here,
' because several lines rely on implicit conversions between strings and numbers.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Chart
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class form10
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the parameter controls from two device reads. A short read covers fluid temperature,
    ''' sensor mode and sensor kind, and a long read covers velocities, pulse, sampling, gain and
    ''' judgment values. A failed read leaves its controls untouched, and the second read is still
    ''' tried after the first one fails. The final status line appends gstrModbusErr either way.
    ''' </summary>
    Private Sub ReadParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadParameter.Click
        Dim bSuccess As Boolean
        Dim bArySend(), bAryRecv() As Byte
        Dim dblGetDouble As Double
        Dim sLen, rLen As Short
        Dim lngGetNum As Integer
        Dim iPosition As Short

        'セーブパラメータのときは上書き警告が出るためスルーする
        If checkForm10Tab(Me, 1) = False Then Exit Sub

        ' Busy-state changes happen only when mblnWriteFlag is False, and the restore at the end
        ' uses the same guard, so the two guards must stay in step.
        If mblnWriteFlag = False Then
            modifyStateButtonCtrl(Me, 0)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4010)
        End If

        'デバイスオープンに失敗した場合の処理
        If Device_Open() = False Then
            ' On open failure the buttons and cursor are restored even if the guard above skipped
            ' the busy state. The message goes to the main window's status bar, not StatusBar2.
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.OkOnly)
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
            Exit Sub
        End If

        '単位を取得
        getSystemUnit()
        ' The unit lookups must run before any reply is unpacked, because SubGetUnitForm10 fills
        ' mUnitForm10, whose entries become the bracketed unit labels below.
        get6Unit()

        Call SubGetUnitForm10(UNIT_FLAG, INI_LANG_FLAG)


        ' ReDim with 7 gives eight elements, indices 0 to 7. Only 0 to 5 are set here, so 6 and 7
        ' stay zero. Byte 0 is the station number converted from the gstrCommStaitionNo string, so
        ' a non-numeric value, or one outside 0 to 255, raises a conversion error at this point.
        sLen = 7
        ReDim bArySend(sLen)
        bArySend(0) = CShort(gstrCommStaitionNo)
        bArySend(1) = &H3
        bArySend(2) = &H1
        bArySend(3) = &HA4
        bArySend(4) = &H0
        bArySend(5) = &H8

        ' The receive buffer has indices 0 to 20. The fields used below sit at offsets 3 to 18:
        ' two-byte integers are joined by ByteToInt16, and one eight-byte field is read by
        ' getDouble.
        rLen = 20
        ReDim bAryRecv(rLen)
        '"FLUID TEMP"~"SENSOR_MODE"
        'デバイスへコマンドを送出し、応答をチェックし、下の変数へセットする
        bSuccess = execProcess(bArySend, sLen, bAryRecv, rLen, 0)

        'リードに成功した場合の処理
        If bSuccess = True Then
            'fluid tempを受信したデータより抽出
            If chkFluidTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
                '抽出する999.99→999
                iPosition = 11
                ' Offset 11 plus 8 bytes ends at 18, inside the 21-byte buffer. The value is cut
                ' to zero decimals before display, and its label takes mUnitForm10(2).
                Call getDouble(bAryRecv, iPosition, 8, dblGetDouble)
                txtFluidTemp.Text = CStr(FncRoundDown(dblGetDouble, 0))
                lblFluidTempUnit.Text = "[" & mUnitForm10(2) & "]"
            End If

            If chkSensorMode.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The decoded word is used directly as the combo index, so the combo's item order
                ' must match the device's numbering. A value at or beyond the item count makes
                ' SelectedIndex throw.
                lngGetNum = ByteToInt16(bAryRecv(5), bAryRecv(6))
                cmbSensorMode.SelectedIndex = CShort(lngGetNum)
            End If

            If chkSensorKind.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(3), bAryRecv(4))
                CmbSensorKind.SelectedIndex = CShort(lngGetNum)
            End If
        Else
        End If

        ' This request differs from the first only in bytes 3 and 5. It reuses the same layout and
        ' again leaves indices 6 and 7 zero.
        sLen = 7
        ReDim bArySend(sLen)
        bArySend(0) = CShort(gstrCommStaitionNo)
        bArySend(1) = &H3
        bArySend(2) = &H1
        bArySend(3) = &HB4
        bArySend(4) = &H0
        bArySend(5) = &H40

        ' Indices run from 0 to 132. The last field read starts at offset 123 and, with 8 bytes,
        ' ends at 130.
        rLen = 132
        ReDim bAryRecv(rLen)

        bSuccess = execProcess(bArySend, sLen, bAryRecv, rLen, 0)

        If bSuccess = True Then

            'ウェッジ音速の表示③
            If WedgeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Most sections below follow this pattern. A two-byte mode word of 0 selects the
                ' Auto option and disables the input, and any other value selects Manual and
                ' enables it. The value after the mode word is shown in both cases, so a disabled
                ' box still holds the device's value. For example, a mode word of 0 with a value
                ' word of 1500 ticks Auto and shows 1500 greyed out.
                lngGetNum = ByteToInt16(bAryRecv(3), bAryRecv(4))
                If lngGetNum = 0 Then
                    WedgeVelCtlAutoOption.Checked = True
                    WedgeVelCtlManualOption.Checked = False
                    WedgeVelInput.Enabled = False
                Else
                    WedgeVelCtlAutoOption.Checked = False
                    WedgeVelCtlManualOption.Checked = True
                    WedgeVelInput.Enabled = True
                End If
                lngGetNum = ByteToInt16(bAryRecv(5), bAryRecv(6))
                WedgeVelInput.Text = CStr(lngGetNum)
                ' All velocity sections take their unit from mUnitForm10(0) and write to Label1
                ' slots 0, 2, 3 and 4.
                Label1(0).Text = "[" & mUnitForm10(0) & "]" 'UNIT_LABEL_0
            End If

            '配管音速の処理④
            If PipeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(7), bAryRecv(8))
                If lngGetNum = 0 Then
                    PipeVelCtlAutoOption.Checked = True
                    PipeVelCtlManualOption.Checked = False
                    PipeVelInput.Enabled = False
                Else
                    PipeVelCtlAutoOption.Checked = False
                    PipeVelCtlManualOption.Checked = True
                    PipeVelInput.Enabled = True
                End If
                lngGetNum = ByteToInt16(bAryRecv(9), bAryRecv(10))
                PipeVelInput.Text = CStr(lngGetNum)
                Label1(2).Text = "[" & mUnitForm10(0) & "]" 'UNIT_LABEL_1
            End If

            'ream音速の処理⑤
            If LiningVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(11), bAryRecv(12))
                If lngGetNum = 0 Then
                    LiningVelCtlAutoOption.Checked = True
                    LiningVelCtlManualOption.Checked = False
                    LiningVelInput.Enabled = False
                Else
                    LiningVelCtlAutoOption.Checked = False
                    LiningVelCtlManualOption.Checked = True
                    LiningVelInput.Enabled = True
                End If
                lngGetNum = ByteToInt16(bAryRecv(13), bAryRecv(14))
                LiningVelInput.Text = CStr(lngGetNum)
                Label1(3).Text = "[" & mUnitForm10(0) & "]"  'UNIT_LABEL_2
            End If

            '流体速度の処理⑥
            If FldVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(15), bAryRecv(16))
                If lngGetNum = 0 Then
                    FldVelCtlAutoOption.Checked = True
                    FldVelCtlManualOption.Checked = False
                    FldVelInput.Enabled = False
                Else
                    FldVelCtlAutoOption.Checked = False
                    FldVelCtlManualOption.Checked = True
                    FldVelInput.Enabled = True
                End If
                lngGetNum = ByteToInt16(bAryRecv(17), bAryRecv(18))
                FldVelInput.Text = CStr(lngGetNum)
                Label1(4).Text = "[" & mUnitForm10(0) & "]"  'UNIT_LABEL_3
            End If

            '送波パルスの処理 22.23.24.25
            If SensorSendFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Offsets 19 and 20 are not read. This section's mode word is at 21 and its
                ' eight-byte value starts at 23, ending at 30.
                lngGetNum = ByteToInt16(bAryRecv(21), bAryRecv(22))
                If lngGetNum = 0 Then
                    SensorSendFCtlAutoOption.Checked = True
                    SensorSendFCtlManualOption.Checked = False
                    SensorSendFInput.Enabled = False
                Else
                    SensorSendFCtlAutoOption.Checked = False
                    SensorSendFCtlManualOption.Checked = True
                    SensorSendFInput.Enabled = True
                End If
                Call getDouble(bAryRecv, 23, 8, dblGetDouble)
                ' Format "0.000" always shows three decimals, so a truncated value of 2 appears as
                ' "2.000".
                SensorSendFInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 3), "0.000")
            End If

            '周期パルスの処理 31.32
            If SensorCyclePulseCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' This section has no mode word; the word at 31 is used directly as the combo
                ' index.
                lngGetNum = ByteToInt16(bAryRecv(31), bAryRecv(32))
                SensorCyclePulseCombo.SelectedIndex = CShort(lngGetNum)
            End If

            'サンプリング周波数⑧ 33.34.35.36
            If SampleFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The mode word is at 33 and the eight-byte value spans 35 to 42, right before the
                ' next unused gap.
                lngGetNum = ByteToInt16(bAryRecv(33), bAryRecv(34))
                If lngGetNum = 0 Then
                    SampleFCtlAutoOption.Checked = True
                    SampleFCtlManualOption.Checked = False
                    SampleFInput.Enabled = False
                Else
                    SampleFCtlAutoOption.Checked = False
                    SampleFCtlManualOption.Checked = True
                    SampleFInput.Enabled = True
                End If
                Call getDouble(bAryRecv, 35, 8, dblGetDouble)
                SampleFInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
            End If

            '衝撃
            If SdCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The mode word is at 45 and the value starts at 47. Offsets 43 and 44 are not
                ' read.
                lngGetNum = ByteToInt16(bAryRecv(45), bAryRecv(46))
                If lngGetNum = 0 Then
                    SdCtlAutoOption.Checked = True
                    SdCtlManualOption.Checked = False
                    SdInput.Enabled = False
                Else
                    SdCtlAutoOption.Checked = False
                    SdCtlManualOption.Checked = True
                    SdInput.Enabled = True
                End If
                Call getDouble(bAryRecv, 47, 8, dblGetDouble)
                SdInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
            End If

            '測定間隔(PRT) 57.58.59.60
            If PrfCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(57), bAryRecv(58))
                If lngGetNum = 0 Then
                    PrfCtlAutoOption.Checked = True
                    PrfCtlManualOption.Checked = False
                    PrfInput.Enabled = False
                Else
                    PrfCtlAutoOption.Checked = False
                    PrfCtlManualOption.Checked = True
                    PrfInput.Enabled = True
                End If
                Call getDouble(bAryRecv, 59, 8, dblGetDouble)
                ' Format "######0" prints no decimals and at least one digit, so a value of 0
                ' shows as "0" rather than an empty string.
                PrfInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 0), "######0")
            End If

            '繰り返しPRF(CYCLE)
            If RepeatPRFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The repeat count is a plain two-byte integer at 67, with no Auto/Manual word in
                ' front of it.
                lngGetNum = ByteToInt16(bAryRecv(67), bAryRecv(68))
                RepeatPRFInput.Text = CStr(lngGetNum)
            End If

            '相関数(CHANEL)
            If ChannelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' This is the same pattern, except that Manual enables a combo instead of a text
                ' box. The combo index comes from offsets 71 and 72.
                lngGetNum = ByteToInt16(bAryRecv(69), bAryRecv(70))
                If lngGetNum = 0 Then
                    ChannelCtlAutoOption.Checked = True
                    ChannelCtlManualOption.Checked = False
                    ChannelCombo.Enabled = False
                Else
                    ChannelCtlAutoOption.Checked = False
                    ChannelCtlManualOption.Checked = True
                    ChannelCombo.Enabled = True
                End If
                lngGetNum = ByteToInt16(bAryRecv(71), bAryRecv(72))
                ChannelCombo.SelectedIndex = CShort(lngGetNum)
            End If


            '積分数(INTERGLUP)Original-Comboが「下付き配列」→とりあえず名称を変更して整数のみ
            If IntegralCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(73), bAryRecv(74))
                IntegralCombo.SelectedIndex = CShort(lngGetNum)
            End If

            '位相(PHASE)
            If PhaseCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                lngGetNum = ByteToInt16(bAryRecv(75), bAryRecv(76))
                PhaseCombo.SelectedIndex = CShort(lngGetNum)
            End If


            'ゲイン(GAIN)
            If GainCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' One mode word at 77 governs both SgainInput and EgainInput. Their values come
                ' from the words at 79 and 81.
                lngGetNum = ByteToInt16(bAryRecv(77), bAryRecv(78))
                If lngGetNum = 0 Then
                    GainCtlAutoOption.Checked = True
                    GainCtlManualOption.Checked = False
                    SgainInput.Enabled = False  'デフォルトでは無効にする
                    EgainInput.Enabled = False  'デフォルトでは無効にする
                Else
                    GainCtlAutoOption.Checked = False
                    GainCtlManualOption.Checked = True
                    SgainInput.Enabled = True
                    EgainInput.Enabled = True
                End If

                'ゲインの手動と自動の値保持
                lngGetNum = ByteToInt16(bAryRecv(79), bAryRecv(80))
                SgainInput.Text = CStr(lngGetNum)

                'ゲインの手動と自動の値保持
                lngGetNum = ByteToInt16(bAryRecv(81), bAryRecv(82))
                EgainInput.Text = CStr(lngGetNum)

            End If

            '判定(JUDGMENT)
            If chkJudgment.CheckState = System.Windows.Forms.CheckState.Checked Then

                ' Three values are read at 8-byte spacing. Option U reads offsets 83, 91 and 99,
                ' and option D reads 107, 115 and 123. If neither option is checked, the judgment
                ' boxes keep their previous text.
                If optMeasureU.Checked = True Then

                    'パワーの値
                    If PowerCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 83, 8, dblGetDouble)
                        PowerInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                    '平均データ数の値
                    If StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 91, 8, dblGetDouble)
                        StandardDivInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                    '成功率計算の値
                    If SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 99, 8, dblGetDouble)
                        SuccessRateInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                ElseIf optMeasureD.Checked = True Then

                    'パワーの値
                    If PowerCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 107, 8, dblGetDouble)
                        PowerInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                    '平均データ数の値
                    If StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 115, 8, dblGetDouble)
                        StandardDivInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                    '成功率計算の値
                    If SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Call getDouble(bAryRecv, 123, 8, dblGetDouble)
                        SuccessRateInput.Text = VB6.Format(FncRoundDown(dblGetDouble, 2), "0.00")
                    End If

                End If

            End If

        Else
        End If

        '20020822 Add
        If mblnWriteFlag = False Then
            ' This restores the state that was set at the top under the same flag. The status text
            ' ends with whatever gstrModbusErr currently holds.
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4020) & " " & gstrModbusErr
        End If

    End Sub
    ''' <summary>
    ''' Returns 0 without using any of its parameters. With no As clause, the return type is Object.
    ''' </summary>
    Private Function sendCommandRP(ByRef sDataCommand As String, ByRef gsFcodeCommand As String, ByRef sParameter As String, ByRef iDataLen As Short)
        sendCommandRP = 0
    End Function

    ''' <summary>
    ''' Both spin handlers only normalise the text: an empty box becomes "0", and any other text is
    ''' written back unchanged, so neither changes the number.
    ''' </summary>
    Private Sub RepeatPRFUpDown_DownClick()
        RepeatPRFInput.Text = CStr(IIf(RepeatPRFInput.Text = "", 0, RepeatPRFInput.Text))
    End Sub

    Private Sub RepeatPRFUpDown_UpClick()
        RepeatPRFInput.Text = CStr(IIf(RepeatPRFInput.Text = "", 0, RepeatPRFInput.Text))
    End Sub

    ''' <summary>
    ''' Saves collected values to a CSV file chosen by the user. Any runtime error jumps to
    ''' PROC_ERR. The normal path also falls through to that label, so the cursor is reset either
    ''' way, and a message appears only when Err.Number is nonzero.
    ''' </summary>
    Private Sub SaveInfButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveInfButton.Click
        '-----------------------------------------------------------
        '   保存ボタンクリック
        '-----------------------------------------------------------
        On Error GoTo PROC_ERR

        Dim i As Integer
        Dim sTextFileName, sTemp As String
        Dim dRes As System.Windows.Forms.DialogResult
        Dim sMeasureLine As String

        'COMフラグをセット(ボタンクリックでは必ず手動)
        sMeasureLine = "1" 'h6AUTOMANU_OUTPUT_MANU

        'READフラグが立っていない場合、保存無効とする
        If gintIsReadD1 <> 1 Then
            ' Nothing is saved unless gintIsReadD1 equals 1. The message joins two resource
            ' strings.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3540)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3130)), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        CommonDialog2Save.Title = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4530))
        ' The dialog asks before replacing an existing file. The filter lists CSV first, so
        ' FilterIndex 1 selects it.
        CommonDialog2Save.OverwritePrompt = True
        CommonDialog2Save.Filter = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4560)) & "(*.csv)|*.csv|" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4550)) & "(*.*)|*.*"
        CommonDialog2Save.FilterIndex = 1
        ' Finds the last backslash in the previous file path to get the starting folder. For
        ' "C:\data\a.csv" the last backslash is at position 8, so the folder becomes the first 7
        ' characters, "C:\data". With no backslash, sTemp stays "0" and InitialDirectory is left
        ' as it was.
        sTemp = CStr(0)
        For i = 1 To Len(gStrDataFile)
            sTextFileName = Mid(gStrDataFile, i, 1)
            If sTextFileName = "\" Then
                sTemp = CStr(i)
            End If
        Next
        ' sTemp is a string here. This comparison and the subtraction on the next line convert it
        ' to a number, and then it is reassigned to the folder text.
        If sTemp <> CDbl(0) Then
            sTemp = Mid(gStrDataFile, 1, sTemp - 1)
            CommonDialog2Save.InitialDirectory = sTemp
        End If
        dRes = CommonDialog2Save.ShowDialog()

        ' Cancel restores the cursor and leaves. An empty file name also leaves without saving.
        If dRes = System.Windows.Forms.DialogResult.Cancel Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        ElseIf CommonDialog2Save.FileName = vbNullString Then
            Exit Sub
        End If

        ' The chosen path is kept globally, so the next save starts in the same folder.
        gStrDataFile = CommonDialog2Save.FileName
        ' An error while writing reaches PROC_ERR, because the Finally in SetInfData closes the
        ' file and then lets the exception continue.
        Call SetInfData(gStrDataFile, sMeasureLine)
PROC_ERR:
        'Ver.2.2 Mod 2017/01/20
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MSG_TITLE)
        End If
    End Sub
    ''' <summary>
    ''' Writes three kinds of line. First comes a bracketed title line, then a line with a labelled
    ''' header and g_sGetTime, then 32 rows of item, data and unit, taken from g_tDopKado with first
    ''' index 1 and second index 1 through 32. Fields are joined with commas and are not quoted.
    ''' </summary>
    Private Sub SetInfData(ByRef strFileName As String, ByRef sMeasureLine As String)
        Dim i As Short
        Dim sData As String

        ' FileNumber is a form-level field, not a local, so this handle is shared within the
        ' class. FreeFile supplies an unused number each time.
        FileNumber = FreeFile()

        'CSV形式，一行書き込み。空欄はコンマのとばし書き
        FileOpen(FileNumber, strFileName, OpenMode.Output)
        ' Output mode creates the file or empties an existing one. The Try starts after the open,
        ' so Finally closes only a handle that exists, and a write error still passes to the
        ' caller after the close.
        Try

        sData = "[" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810)) & "]"
        PrintLine(FileNumber, sData)

        sData = "<" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3540)) & ">" & "," & g_sGetTime
        PrintLine(FileNumber, sData)

        For i = 1 To 32
            sData = g_tDopKado(1, i).sKomoku & ","
            sData = sData & g_tDopKado(1, i).sData & ","
            sData = sData & g_tDopKado(1, i).sUnit

            PrintLine(FileNumber, sData)

        Next

        Finally
        FileClose(FileNumber)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current settings to the device while the UI is in its busy state. A failure is
    ''' reported by a message box and the status bar, and the buttons are restored afterwards.
    ''' </summary>
    Private Sub SaveParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveParameter.Click
        Dim bSuccess As Boolean
        modifyStateButtonCtrl(Me, 0)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4030)
        bSuccess = execWriteSetting()
        If bSuccess = True Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3960)), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MSG_TITLE)
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4040) & " " & gstrModbusErr
        End If
        modifyStateButtonCtrl(Me, 1)
        ' Calling the demo checkbox handler re-applies the control states that depend on
        ' chkDemo_Sel after the general restore above.
        chkDemo_Sel_CheckStateChanged(chkDemo_Sel, New System.EventArgs())
        ' This line runs on both outcomes, so the status always ends with this text and the
        ' current gstrModbusErr. On failure it replaces an identical line written just above.
        StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4040) & " " & gstrModbusErr

    End Sub
End Class

' Handles the maintenance form's parameter Read and Save buttons, and copies the form's values
' into the shared gtDen_Syosai_Disp table. Reading sends two requests through execProcess. The
' first is a request whose count field is 20; its reply fills each group whose checkbox is ticked.
' The second fetches a single measurement-method value, which is passed to Set_SyusyuSyubetu.
' Saving delegates to execWriteSetting and, on success, reads the method back through
' Read_Houshiki. Both buttons disable the button controls and show a wait cursor while they run,
' but reading leaves those UI states alone when mblnWriteFlag is True.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

#Region "=== Button Click Function ==="
    '----------------------------------------------------------------------------
    '　処理概要　：　パラメータの読込コマンドを実行する
    '                パラメータの読込を行う
    '----------------------------------------------------------------------------
    Private Sub ReadParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadParameter.Click

        '中止フラグに停止:0をセット
        Module1.g_iRcv_Stop_F = 0

        Dim iRtn As Boolean

        Dim byteSend() As Byte = Nothing
        Dim byteRecive() As Byte = Nothing

        Dim siData As Double

        Dim siRcvLen As Short
        Dim siSndLen As Short

        Dim iDataShort As Integer

        Dim iAdress As Short
        Dim iBitLen As Short
        Dim objBuffAddress As Object

        Dim strBuffs() As String

        Dim iRCVCheck As Short
        'パラメータのチェック
        iRCVCheck = 1
        ' checkMainteTab is called with iRCVCheck set to 1, and a False result ends the handler
        ' before any UI state changes or device access.
        If checkMainteTab(Me, iRCVCheck) = False Then Exit Sub

        ' When mblnWriteFlag is True, the button lock, cursor and status text are skipped here and
        ' at the end, but the device requests still run.
        If mblnWriteFlag = False Then

            '★★★ボタンコントロール使用不可
            Call modifyStateButtonCtrl(Me, 0)

            '処理中のカーソルに変更
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            '「パラメータ読込中･･･」表示
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4010))
        End If

        ' On open failure the buttons are re-enabled only if this handler disabled them, and the
        ' message goes to MDIForm1's StatusBar1 rather than this form's StatusBar2.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3950)), MsgBoxStyle.OkOnly)

            If mblnWriteFlag = False Then
                '★★ボタンコントロール使用可能★★
                Call modifyStateButtonCtrl(Me, 1)

                ' 処理中のカーソルをもとに戻す

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            End If

            ' ステータスバー表示設定
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3950))

            Exit Sub
        End If

        ' siSndLen 7 sizes the array to indices 0..7, which is eight bytes. Bytes 0 to 5 are set
        ' below and bytes 6 and 7 are left zero when the array is handed to execProcess.
        siSndLen = 7
        ReDim byteSend(siSndLen)
        ' CShort turns the station-number string into a number before it is stored as a byte, so a
        ' non-numeric string throws here.
        byteSend(0) = CShort(Module1.gstrCommStaitionNo)
        byteSend(1) = 3             'PLC-RX
        byteSend(2) = 1             'PLC-RY
        byteSend(3) = &H6C          '108
        byteSend(4) = 0
        byteSend(5) = &H14          '20
        ' siRcvLen 44 gives a 45-byte reply buffer. The fields decoded below use indices 5 through
        ' 42: two bytes per value, except the two 8-byte AGC gains.
        siRcvLen = 44
        ReDim byteRecive(siRcvLen)

        ' A False result skips the whole decoding block, but the measurement-method request
        ' further down is still sent.
        iRtn = execProcess(byteSend, siSndLen, byteRecive, siRcvLen, 0)
        ' Each group below is decoded only when its checkbox is ticked. Unticked groups keep their
        ' current screen values even though the reply carries them.
        If (iRtn) Then
            ''トリガーレベル[自動/手動]
            If TriggerLevelCheck.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(5), byteRecive(6))
                ' A mode value of 0 means automatic; any other value selects manual and enables
                ' the matching input. For example, bytes 5 and 6 decoding to 1 check Manual and
                ' enable TriggerLevelInput.
                If iDataShort = 0 Then
                    TriggerLevelCtlAutoOption.Checked = True
                    TriggerLevelCtlManualOption.Checked = False
                    TriggerLevelInput.Enabled = False
                Else
                    TriggerLevelCtlAutoOption.Checked = False
                    TriggerLevelCtlManualOption.Checked = True
                    TriggerLevelInput.Enabled = True
                End If

                'トリガレベル
                iDataShort = ByteToInt16(byteRecive(7), byteRecive(8))
                TriggerLevelInput.Text = CStr(iDataShort)


            End If

            'ウィンドウ時間
            If WindowTimeCheck.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(9), byteRecive(10))
                ' Same 0 = auto rule as the trigger level, but here one mode value enables or
                ' disables both the window start and window end inputs.
                If iDataShort = 0 Then
                    WindowTimeCtlAutoOption.Checked = True
                    WindowTimeCtlManualOption.Checked = False
                    OpenTimeFInput.Enabled = False
                    OpenTimeRInput.Enabled = False
                Else
                    WindowTimeCtlAutoOption.Checked = False
                    WindowTimeCtlManualOption.Checked = True
                    OpenTimeFInput.Enabled = True
                    OpenTimeRInput.Enabled = True
                End If

                'ウィンドウ開始
                iDataShort = ByteToInt16(byteRecive(11), byteRecive(12))
                OpenTimeFInput.Text = CStr(iDataShort)

                'ウィンドウ終了
                iDataShort = ByteToInt16(byteRecive(13), byteRecive(14))
                OpenTimeRInput.Text = CStr(iDataShort)

            End If

            '飽和レベル
            If SaturateLevelCheck.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(15), byteRecive(16))
                '飽和レベル
                SaturateLevelInput.Text = CStr(iDataShort)

            End If

            '受信バランス
            If ReceiveBalanceCheck.CheckState = CheckState.Checked Then
                '受信バランス
                iDataShort = ByteToInt16(byteRecive(17), byteRecive(18))
                ReceiveBalanceInput.Text = CStr(iDataShort)

            End If

            '送出パターン
            If SendPatternCheck.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(19), byteRecive(20))
                ' The decoded value is used directly as the combo index, so a value outside the
                ' combo's item range makes the assignment throw.
                SendPatternCombo.SelectedIndex = iDataShort

            End If

            'AGC
            If AgcCheck.CheckState = CheckState.Checked Then

                '値取得
                iDataShort = ByteToInt16(byteRecive(21), byteRecive(22))
                ' Same 0 = auto rule, applied to both AGC gain inputs.
                If iDataShort = 0 Then
                    AgcCtlAutoOption.Checked = True
                    AgcCtlManualOption.Checked = False
                    AgcForwardInput.Enabled = False
                    AgcReverseInput.Enabled = False
                Else
                    AgcCtlAutoOption.Checked = False
                    AgcCtlManualOption.Checked = True
                    AgcForwardInput.Enabled = True
                    AgcReverseInput.Enabled = True
                End If

                'APD-4595 修正依頼 START
                'AGCGAIN正方向
                iAdress = 23
                iBitLen = 8
                ' getDouble reads iBitLen bytes starting at iAdress into siData, so the forward
                ' gain occupies reply bytes 23 to 30. The value passes through FncRoundDown with 2
                ' places and is shown with exactly two decimals.
                Call getDouble(byteRecive, iAdress, iBitLen, siData)
                'AGCGAIN正方向
                AgcForwardInput.Text = VB6.Format(FncRoundDown(siData, 2), "0.00")

                'AGCGAIN逆方向
                iAdress = 31
                iBitLen = 8
                ' The reverse gain occupies bytes 31 to 38, directly after the forward gain.
                Call getDouble(byteRecive, iAdress, iBitLen, siData)
                'AGCGAIN逆方向
                AgcReverseInput.Text = VB6.Format(FncRoundDown(siData, 2), "0.00")
                'APD-4595 修正依頼 E N D
            End If


            'ビーク開放
            If ReceivePeakCheck.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(39), byteRecive(40))
                ' Like the send pattern, the raw value becomes the combo index with no range
                ' check.
                ReceivePeakCombo.SelectedIndex = iDataShort

            End If

            '送受信待ち時間
            If chkTRWaitTim.CheckState = CheckState.Checked Then
                '値取得
                iDataShort = ByteToInt16(byteRecive(41), byteRecive(42))
                txtTRWaitTim.Text = CStr(iDataShort)
            End If
        End If

        '測定方法
        siSndLen = 7
        ' This is the measurement-method request: same layout as the first, with count field 1. It
        ' is sent without checking Device_Open again and whatever the first request returned.
        ReDim byteSend(siSndLen)

        byteSend(0) = CShort(Module1.gstrCommStaitionNo)
        byteSend(1) = 3             'PLC-RX
        byteSend(2) = 1             'PLC-RY
        byteSend(3) = &H2A          '42
        byteSend(4) = 0
        byteSend(5) = &H1           '1
        siRcvLen = 6
        ' siRcvLen 6 gives a 7-byte buffer, and the single value sits in bytes 3 and 4.
        ReDim byteRecive(siRcvLen)

        iRtn = execProcess(byteSend, siSndLen, byteRecive, siRcvLen, 0)

        If (iRtn) Then
            '値取得
            iDataShort = ByteToInt16(byteRecive(3), byteRecive(4))
            If MeasureMethodCheck.CheckState = CheckState.Checked Then
                MeasureMethodCombo.SelectedIndex = CShort(iDataShort)
            End If
            ' Set_SyusyuSyubetu is called on every successful reply, with this reply's value.
            Call Set_SyusyuSyubetu(iDataShort)
        End If

        ' The buttons are restored only when they were locked at the top, and the completion text
        ' has gstrModbusErr appended.
        If mblnWriteFlag = False Then
            '★★ボタンコントロール使用可能★★
            Call modifyStateButtonCtrl(Me, 1)

            '処理中のカーソルをもとに戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            '「パラメータ読込が完了しました」表示
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4020)) & " " & gstrModbusErr
        End If
    End Sub

    '----------------------------------------------------------------------------
    '　処理概要　：　保存コマンドを実行する
    '　　　　　　：  パラメータの保存を行う
    '----------------------------------------------------------------------------
    Private Sub SaveParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveParameter2.Click, SaveParameter.Click

        Dim iRtm As Boolean

        '★★★ボタンコントロール使用不可
        Call modifyStateButtonCtrl(Me, 0)

        '処理中のカーソルに変更
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        '「パラメータ保存中･･･」表示
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4030))

        ' execWriteSetting returns True on success; False takes the branch that shows the critical
        ' message and the failure status.
        iRtm = execWriteSetting()


        If iRtm = True Then
            '処理中のカーソルをもとに戻す
            Call Set_SyusyuSyubetu(Read_Houshiki())
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Else
            '処理中のカーソルをもとに戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


            ' The failure box uses Module1.MSG_TITLE as its caption, unlike the read handler's
            ' plain box.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3960)), MsgBoxStyle.Critical,
                Module1.MSG_TITLE)

            '「保存に失敗しました」表示
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4040)) & " " & gstrModbusErr

        End If

        '★★ボタンコントロール使用可能★★
        Call modifyStateButtonCtrl(Me, 1)

        '「保存に失敗しました」表示
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4040)) & " " & gstrModbusErr
    End Sub
#End Region

#Region "=== Other Function ==="
    '----------------------------------------------------------------------------
    '　処理概要　：　測定方法読込コマンドを実行する
    '----------------------------------------------------------------------------
    Public Function Read_Houshiki() As Short
        ' Sends the same single-value request as the second request in ReadParameter_Click and
        ' returns the decoded value. It returns 3 when the device won't open or the exchange
        ' fails, so a caller can't tell that from a genuine reply of 3.
        Dim iRtn As Boolean
        Dim byteSend() As Byte
        Dim byteRecive() As Byte

        Dim siData As Short
        Dim siRcvLen As Short
        Dim siSndLen As Short

        '測定方法
        siSndLen = 7
        ReDim byteSend(siSndLen)
        byteSend(0) = CShort(Module1.gstrCommStaitionNo)
        byteSend(1) = 3             'PLC-RX
        byteSend(2) = 1             'PLC-RY
        byteSend(3) = &H2A          '42
        byteSend(4) = 0
        byteSend(5) = &H1           '1
        siRcvLen = 6
        ReDim byteRecive(siRcvLen)


        ' On this path the function returns 3, the same value as a failed request.
        If Device_Open() = False Then
            ' The cursor and status bar are reset only on this path; the success and
            ' exchange-failure paths leave the cursor as the caller set it.
            Read_Houshiki = 3
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3950)), MsgBoxStyle.Critical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' ステータスバー表示設定
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3950))

        Else

            'デバイスのオープンの成功
            iRtn = execProcess(byteSend, siSndLen, byteRecive, siRcvLen, 0)


            If iRtn = True Then

                ' ByteToInt16's result is narrowed into the Short siData implicitly, which Option
                ' Strict Off allows.
                siData = ByteToInt16(byteRecive(3), byteRecive(4))
                Read_Houshiki = siData


            Else
                '測定方式を取得できない場合は3にする
                Read_Houshiki = 3
            End If


        End If

    End Function
    '----------------------------------------------------------------------------
    '　処理概要　：　画面の値を退避テーブルに設定する
    '----------------------------------------------------------------------------
    Public Sub Taihi_Form11()

        '画面の値をテーブルに設定
        gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData = CStr(SendPatternCombo.SelectedIndex)
        ' Combo selections are stored as their index text, so a combo with nothing selected stores
        ' "-1".
        gtDen_Syosai_Disp.Den_Sokusen1.Sokutei_Hosiki.sData = CStr(MeasureMethodCombo.SelectedIndex)

        '飽和レベル
        gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sData = Trim(SaturateLevelInput.Text)

        '受信バランス
        gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sData = Trim(ReceiveBalanceInput.Text)
        ' Each unit string is taken from the text of the label beside the input, trimmed like the
        ' data.
        gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sUnit = Trim(_Label1_0.Text)

        gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData = CStr(ReceivePeakCombo.SelectedIndex)

        '自動／手動
        If TriggerLevelCtlAutoOption.Checked = True Then
            ' "0" for automatic and "1" for manual, the same encoding the device reply uses when
            ' ReadParameter_Click sets these options.
            gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sAuto_Manual = "0"

        Else
            gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sAuto_Manual = "1"
        End If

        'トリガレベル
        gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sData = Trim(TriggerLevelInput.Text)
        gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sUnit = Trim(_Label1_4.Text)

        'ウィンドウ時間[自動/手動]
        If WindowTimeCtlAutoOption.Checked = True Then
            gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sAuto_Manual = "0"
        Else
            gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sAuto_Manual = "1"
        End If


        ' Window start and end are copied as trimmed text with no numeric check here.
        gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sStart = Trim(OpenTimeFInput.Text)
        gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sEnd = Trim(OpenTimeRInput.Text)

        'ＡＧＣ
        If AgcCtlAutoOption.Checked = True Then
            gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sAuto_Manual = "0"
        Else
            gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sAuto_Manual = "1"
        End If

        ' The AGC gains are stored as displayed, i.e. the two-decimal text written by
        ' ReadParameter_Click unless the user edited it.
        gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sStart = Trim(AgcForwardInput.Text)
        gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sEnd = Trim(AgcReverseInput.Text)

        gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sData = Trim(txtTRWaitTim.Text)
        gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sUnit = Trim(lblTRWaitTim.Text)

        ' The current-check value goes to the CH1 slot when RdoCH1 is checked and to the CH2 slot
        ' otherwise. The other slot is cleared to empty strings, so only one channel holds a
        ' value.
        If RdoCH1.Checked = True Then
            gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sData = Trim(txtIInCheck.Text)
            gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sUnit = Trim(lbIInCheck.Text)

            gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sData = ""
            gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sUnit = ""
        Else
            '2枚の場合
            gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sData = Trim(txtIInCheck.Text)
            gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sUnit = Trim(lbIInCheck.Text)

            gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sData = ""
            gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sUnit = ""
        End If


        ' The CH1V check value is copied whatever channel is selected above.
        gtDen_Syosai_Disp.Den_Plus.CH1V_Check.sData = Trim(txtDInCheck.Text)
        gtDen_Syosai_Disp.Den_Plus.CH1V_Check.sUnit = Trim(lbDInCheck.Text)

        gtDen_Syosai_Disp.Den_Plus.I_Out_Check.sData = Trim(txtIOutCheck.Text)
        gtDen_Syosai_Disp.Den_Plus.I_Out_Check.sUnit = Trim(lbIOutCheck.Text)

        ' Test mode and flow option are stored as combo indexes, while the test, trace, version
        ' and file fields are stored as trimmed text.
        gtDen_Syosai_Disp.Den_Plus.Test_Mode.sData = CStr(cmbTestMode.SelectedIndex)
        gtDen_Syosai_Disp.Den_Plus.In_Data.sData = Trim(txtTestData.Text)
        gtDen_Syosai_Disp.Den_Plus.Trac_Data.sData = Trim(txtTrac.Text)

        gtDen_Syosai_Disp.Den_Plus.Flow_Option.sData = CStr(cmbFlowOpt.SelectedIndex)
        gtDen_Syosai_Disp.Den_Plus.Version.sData = Trim(txtVersion.Text)
        gtDen_Syosai_Disp.Den_Plus.All_File.sData = Trim(txtAllReadFile.Text)

    End Sub
#End Region

End Class

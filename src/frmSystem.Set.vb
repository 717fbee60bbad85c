' Sends system settings from this form to the connected device as Modbus write frames, and loads
' stored settings back into the form's controls. SetteiHannei copies the strings held in
' gtSystem_Settei_Disp into the combos, the text boxes and the 4 mA/20 mA analog-output radio
' pair. Both Click handlers follow the same sequence: validate the tab through checkSystemTab,
' switch the buttons with modifyStateButtonCtrl, open the device, and send one write per checked
' item through execProcess and Check_Ret. Each then calls its matching read handler with
' mblnWriteFlag raised, so the form shows what the device now holds. CmdSystemSet_Click handles
' unit system, measuring time, measuring direction, print and OFF light; CmdSystemSet2_Click
' handles analog I/O, AI-1, AI-2 and the analog-output adjustment.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Class frmSystem
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    '据え付け定数をコントロール計にセットする
    Public Sub SetteiHannei()
        ' Each combo's SelectedIndex comes from the stored string. An empty string maps to -1,
        ' meaning no selection; otherwise Option Strict Off converts the string to the index, so a
        ' stored "2" selects the third item. A non-empty value must be an integer inside the
        ' combo's item range, or the assignment throws. IIf evaluates both arguments, which is
        ' harmless here because neither has side effects.
        With Me
            .UNIT_SYSTEMCombo.SelectedIndex = IIf(gtSystem_Settei_Disp.Unit.sData = "", -1, gtSystem_Settei_Disp.Unit.sData)
            .cmbTimeSet.SelectedIndex = IIf(gtSystem_Settei_Disp.Time.sData = "", -1, gtSystem_Settei_Disp.Time.sData)
            .cmbMeasMethod.SelectedIndex = IIf(gtSystem_Settei_Disp.MeasMethod.sData = "", -1, gtSystem_Settei_Disp.MeasMethod.sData)
            .cmbPrint.SelectedIndex = IIf(gtSystem_Settei_Disp.PrintKey.sData = "", -1, gtSystem_Settei_Disp.PrintKey.sData)
            ' Text boxes take the stored string unchanged. An empty stored OFF light value leaves
            ' the box blank, and a blank box makes CmdSystemSet_Click skip the OFF light write.
            .txtOffLight.Text = gtSystem_Settei_Disp.OffLight.sData
            .cmbAnalogIO.SelectedIndex = IIf(gtSystem_Settei_Disp.AIInOut.sData = "", -1, gtSystem_Settei_Disp.AIInOut.sData)
            '--> Add 2015/08/04
            .cmbAI1.SelectedIndex = IIf(gtSystem_Settei_Disp.AI1.sData = "", -1, gtSystem_Settei_Disp.AI1.sData)
            .cmbAI2.SelectedIndex = IIf(gtSystem_Settei_Disp.AI2.sData = "", -1, gtSystem_Settei_Disp.AI2.sData)
            '<-- Add 2015/08/04
            .cmbMode.SelectedIndex = IIf(gtSystem_Settei_Disp.Mode.sData = "", -1, gtSystem_Settei_Disp.Mode.sData)
            .cmbOperate.SelectedIndex = IIf(gtSystem_Settei_Disp.Operate.sData = "", -1, gtSystem_Settei_Disp.Operate.sData)
            .txtNetsuKeisuu.Text = gtSystem_Settei_Disp.NetsuKeisuu.sData
            .cmbMeasRyuryo.SelectedIndex = IIf(gtSystem_Settei_Disp.MeasRyuryo.sData = "", -1, gtSystem_Settei_Disp.MeasRyuryo.sData)
            .cmbSendTemp.SelectedIndex = IIf(gtSystem_Settei_Disp.SendTemp.sData = "", -1, gtSystem_Settei_Disp.SendTemp.sData)
            .txtConfTemp1.Text = gtSystem_Settei_Disp.ConfTemp1.sData
            .cmbReturnTemp.SelectedIndex = IIf(gtSystem_Settei_Disp.ReturnTemp.sData = "", -1, gtSystem_Settei_Disp.ReturnTemp.sData)
            .txtConfTemp2.Text = gtSystem_Settei_Disp.ConfTemp2.sData
            'アナログ出力
            If gtSystem_Settei_Disp.D_Output_Kosei4.sData = "" Then
                ' The 4 mA record decides the mode. When it is empty, the 20 mA radio is chosen
                ' and the adjustment box gets the 20 mA value if there is one; when it is filled,
                ' 4 mA is chosen and its own value is shown. If both records are empty, 20 mA is
                ' selected and txtAdjust keeps the value it already had. txtAdjust.Value is set
                ' from the string by late-bound conversion, so the stored text must be numeric.
                .Rdo4mA.Checked = False
                .Rdo20mA.Checked = True
                If gtSystem_Settei_Disp.D_Output_Kosei20.sData <> "" Then
                    .txtAdjust.Value = gtSystem_Settei_Disp.D_Output_Kosei20.sData
                End If
            Else
                .Rdo4mA.Checked = True
                .Rdo20mA.Checked = False
                If gtSystem_Settei_Disp.D_Output_Kosei4.sData <> "" Then
                    .txtAdjust.Value = gtSystem_Settei_Disp.D_Output_Kosei4.sData
                End If
            End If
        End With
    End Sub

    'UPGRADE_WARNING: イベント CmdSystemSet.Click はフォームのデザイナと互換性のない初期化時にトリガされます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
    Private Sub CmdSystemSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemSet.Click
        ' CheckPos keeps its default of 0 here, while CmdSystemSet2_Click passes 1; checkSystemTab
        ' receives it and decides whether the write may go ahead.
        Dim CheckPos As Short

        '全角、マイナス値、0チェック
        If checkSystemTab(Me, CheckPos) = False Then Exit Sub

        ' modifyStateButtonCtrl is called with 0 before any communication, and with 1 on the
        ' port-failure path and at the normal end of the handler.
        Call modifyStateButtonCtrl(Me, 0)

        ' The wait cursor covers the writes, which run on the UI thread. It is set back to Default
        ' on the port-failure path and at the end.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' Status text is the current time followed by a resource string looked up by the key "str"
        ' plus BASE plus an offset; every message in this file is built the same way.
        StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3997)) 'データ書込み中 


        ' If the port cannot be opened, nothing is sent. The error goes to a message box and to
        ' the status bar, the frames and buttons are re-enabled, the cursor is restored and the
        ' handler returns.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical) '通信ポートのオープンに失敗しました。 
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            Call modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)) '通信ポートのオープンに失敗しました。 
            Exit Sub
        End If


        ' loopProcess carries execProcess's result into Check_Ret for each write. Each block
        ' declares its own frame locals, so the blocks are independent and run in the order
        ' written.
        Dim loopProcess As Boolean

        '単位系
        If UNIT_SYSTEM.CheckState = CheckState.Checked And UNIT_SYSTEMCombo.SelectedIndex <> -1 Then

            ' A block runs only when its checkbox is ticked and its combo has a selection;
            ' unticked items are not sent to the device.
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            ' fnction is both the upper bound of the frame array and the second argument passed to
            ' execProcess. The bound gives indices 0 to 10, which is eleven bytes; only bytes 0 to
            ' 8 are filled here, and the last two stay zero in this array.
            fnction = 10
            ReDim sSendData(fnction)
            ' gstrCommStaitionNo is a string converted to Short and then to Byte, so it must hold
            ' a number from 0 to 255 or the conversion throws.
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            ' The frame follows the Modbus write-multiple-registers layout, function 0x10. It
            ' carries the station address, the function code, the register address as high and low
            ' byte, a register count of 1, a byte count of 2, then one 16-bit value with the high
            ' byte first.
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            sSendData(3) = &H26S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            ' The combo index is sent as the low byte with a high byte of 0, so it must fit 0 to
            ' 255. For example, selecting the third unit item writes 00 02 to register 0x0126.
            sSendData(8) = CType(UNIT_SYSTEMCombo.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            ' The reply buffer has indices 0 to 7 and is passed together with intByte = 7; the
            ' final 0 argument is the same in every execProcess call in this file.
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '単位切り替えコメント：単位系切り替え直後は表示欄が更新されません、一度再計算を実施してください
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5667)), 1) = False Then '単位切り替えコメント：単位系切り替え直後は表示欄が更新されません、一度再計算を実施してください
                ' Reaching this line means Check_Ret returned False for the reply. The handler
                ' ends here, so later items and the closing re-read are not attempted.
                Exit Sub
            End If

        End If

        '測定時間
        If chkTime.CheckState = CheckState.Checked And cmbTimeSet.SelectedIndex <> -1 Then
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            sSendData(3) = &H24S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            ' Same frame as the unit block, aimed at register 0x0124, with the measuring-time
            ' combo index as the value.
            sSendData(8) = CType(cmbTimeSet.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '測定時間：
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)), 1) = False Then '測定時間：
                Exit Sub
            End If
        End If

        '測定方向
        If chkMeasMethod.CheckState = CheckState.Checked And cmbMeasMethod.SelectedIndex <> -1 Then

            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            sSendData(3) = &H2AS                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            ' Register 0x012A receives the measuring-direction index.
            sSendData(8) = CType(cmbMeasMethod.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定::時間：
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 811)), 1) = False Then '設定::時間：
                Exit Sub
            End If

        End If

        'プリント
        If chkPrint.CheckState = CheckState.Checked And cmbPrint.SelectedIndex <> -1 Then

            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            sSendData(3) = &H28S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            ' Register 0x0128 receives the print index.
            sSendData(8) = CType(cmbPrint.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定::ＲＳ２３２ＣＩ入力：
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7507)), 1) = False Then '設定::ＲＳ２３２ＣＩ入力：
                Exit Sub
            End If

        End If

        'OFFライト
        If chkOffLight.CheckState = CheckState.Checked And txtOffLight.Text <> "" Then

            ' Unlike the combo items, OFF light is gated on non-empty text and sends a full signed
            ' 16-bit number instead of a bare index.
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short
            Dim sintByte As Integer


            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            sSendData(3) = &H22S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            Dim ao As Byte()
            ReDim ao(1)
            ' CShort parses the trimmed text, so it must be numeric and within -32768 to 32767 or
            ' an exception is raised. A fractional entry is rounded by CShort, so Fix already sees
            ' a whole number. Int16ToByte then splits it into the two bytes placed at positions 7
            ' and 8 for register 0x0122.
            sintByte = Fix(CShort(Trim(txtOffLight.Text)))
            Int16ToByte(sintByte, ao)
            sSendData(7) = ao(0)
            sSendData(8) = ao(1)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定::OFFライト：
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7578)), 1) = False Then '設定::OFFライト：
                Exit Sub
            End If

        End If

        ' mblnWriteFlag is True only while the read call runs. CmdSystemRead_Click is invoked
        ' directly with an empty string as sender, so the form is refreshed from the device after
        ' the writes.
        mblnWriteFlag = True    '書込み中であることを示す "update a5"
        Call CmdSystemRead_Click("", EventArgs.Empty)    '再度取得する "update a5"
        mblnWriteFlag = False   '書込み中でないことを示す "update a5"

        Call modifyStateButtonCtrl(Me, 1)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' The completion message is followed by the current content of gstrModbusErr.
        StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4007)) & " " & gstrModbusErr ' 書込み完了


    End Sub

    'UPGRADE_WARNING: イベント CmdSystemSet2.Click はフォームのデザイナと互換性のない初期化時にトリガされます。 詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"' をクリックしてください。
    Private Sub CmdSystemSet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSystemSet2.Click
        ' CheckPos starts at 1 here, unlike the 0 used by CmdSystemSet_Click, and is passed to
        ' checkSystemTab before anything is sent.
        Dim CheckPos As Short = 1

        '全角、マイナス値、0チェック
        If checkSystemTab(Me, CheckPos) = False Then Exit Sub

        Call modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3997)) 'データ書込み中 


        ' Same port-failure handling as CmdSystemSet_Click: message box, re-enabled frames and
        ' buttons, default cursor, status text, then return.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical) '通信ポートのオープンに失敗しました。 
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            Call modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)) '通信ポートのオープンに失敗しました。 
            Exit Sub
        End If


        Dim loopProcess As Boolean

        'アナログIO
        If chkAnalogIO.CheckState = CheckState.Checked And cmbAnalogIO.SelectedIndex <> -1 Then
            ' The analog I/O, AI-1 and AI-2 blocks reuse the single-register 0x10 frame, with the
            ' combo index in the low byte.
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            ' Analog I/O selection goes to register 0x0132.
            sSendData(3) = &H32S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            sSendData(8) = CType(cmbAnalogIO.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定完了コメント：ANALOG-1,2測定項目切換後は再読込みを行ってください。
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7535)), 1) = False Then '設定完了コメント：ANALOG-1,2測定項目切換後は再読込みを行ってください。
                Exit Sub
            End If
        End If

        'AI-1
        If chkAI1.CheckState = CheckState.Checked And cmbAI1.SelectedIndex <> -1 Then
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            ' AI-1 selection goes to register 0x0134.
            sSendData(3) = &H34S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            sSendData(8) = CType(cmbAI1.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定完了コメント：AI-1,2項目を変更する場合にはアナログ出力の再調整が必要です
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5674)), 1) = False Then '設定完了コメント：AI-1,2項目を変更する場合にはアナログ出力の再調整が必要です
                Exit Sub
            End If
        End If

        'AI-2
        If chkAI2.CheckState = CheckState.Checked And cmbAI2.SelectedIndex <> -1 Then
            Dim fnction As Short
            Dim sSendData As Byte()
            Dim sReadData As Byte()
            Dim intByte As Short

            fnction = 10
            ReDim sSendData(fnction)
            sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
            sSendData(1) = &H10S                             'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
            '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
            sSendData(2) = &H1S                              '   上位
            ' AI-2 selection goes to register 0x0136.
            sSendData(3) = &H36S                             '   下位
            '--------------------
            sSendData(4) = &H0S                              'ﾚｼﾞｽﾀ数（上位）
            sSendData(5) = &H1S                              '               （下位）
            '--------------------
            sSendData(6) = &H2S                              'ﾊﾞｲﾄｶｳﾝﾄ
            'AO設定(0～1000)
            sSendData(7) = &H0S
            sSendData(8) = CType(cmbAI2.SelectedIndex, Byte)
            intByte = 7
            ReDim sReadData(intByte)
            loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

            '設定完了コメント：AI-1,2項目を変更する場合にはアナログ出力の再調整が必要です
            If Check_Ret(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5675)), 1) = False Then '設定完了コメント：AI-1,2項目を変更する場合にはアナログ出力の再調整が必要です
                Exit Sub
            End If
        End If

        'アナログ出力
        If chkAdjust.CheckState = CheckState.Checked Then
            ' The adjustment is gated on its checkbox and on non-blank text rather than on a combo
            ' selection.
            If Trim(txtAdjust.Text) <> "" Then
                Dim fnction As Short
                Dim sSendData As Byte()
                Dim sReadData As Byte()
                Dim intByte As Short
                Dim sintByte As UShort
                Dim lng_Adjust As Long

                ' This frame uses function code 6, write single register, so it has no count or
                ' byte-count fields: address, function, register high and low, value high and low.
                ' fnction = 7 gives eight slots, 0 to 7, of which 0 to 5 are filled here.
                fnction = 7
                ReDim sSendData(fnction)
                sSendData(0) = CType(CShort(gstrCommStaitionNo), Byte)   '局ｱﾄﾞﾚｽ
                sSendData(1) = &H6S                              'ﾌｧﾝｸｼｮﾝｺｰﾄﾞ
                '----- ﾚｼﾞｽﾀｱﾄﾞﾚｽ ----
                If Rdo4mA.Checked = True Then
                    ' The radio choice picks the register: 0x0364 when 4 mA is checked, 0x0366
                    ' otherwise.
                    sSendData(2) = &H3S
                    sSendData(3) = &H64S
                Else
                    sSendData(2) = &H3S
                    sSendData(3) = &H66S
                End If
                '--------------------
                'ﾃﾞｰﾀ
                Dim ao As Byte()
                ' The trimmed text is converted to UShort, so it must be numeric and within 0 to
                ' 65535. Int16ToByte2, not Int16ToByte, produces the two data bytes.
                sintByte = CType(Trim(txtAdjust.Text), UShort)
                ReDim ao(1)
                Int16ToByte2(sintByte, ao)
                sSendData(4) = ao(0)
                sSendData(5) = ao(1)
                intByte = 7
                ReDim sReadData(intByte)
                loopProcess = execProcess(sSendData, fnction, sReadData, intByte, 0)

                'アナログ出力調整コメント：
                lng_Adjust = CLng(txtAdjust.Text)
                ' lng_Adjust is parsed from the untrimmed text after the write and passed to
                ' Check_Ret6 as an extra argument. A False result ends the handler just as a
                ' failed Check_Ret does.
                If Check_Ret6(loopProcess, sReadData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1910)), 1, lng_Adjust) = False Then 'アナログ出力調整コメント：
                    Exit Sub
                End If
            End If
        End If

        ' mblnWriteFlag is bracketed the same way as in CmdSystemSet_Click, but the re-read goes
        ' through CmdSystemRead2_Click.
        mblnWriteFlag = True    '書込み中であることを示す "update a5"
        Call CmdSystemRead2_Click("", EventArgs.Empty)    '再度取得する "update a5"
        mblnWriteFlag = False   '書込み中でないことを示す "update a5"

        Call modifyStateButtonCtrl(Me, 1)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        ' As in the first handler, the completion text carries whatever gstrModbusErr holds after
        ' the re-read.
        StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4007)) & " " & gstrModbusErr ' 書込み完了
    End Sub
End Class

' Handles the read and write buttons of the system-parameter tab by exchanging fixed byte frames
' with the device over the USB link that Device_Open opens, then putting the results into the
' form's controls. Each handler checks its tab through checkSystemTab, disables the state buttons
' and shows a wait cursor. It then builds a send frame whose first byte is the station number and
' passes it, with a reply buffer of fixed size, to execProcess; read handlers copy reply bytes
' into each control whose checkbox is ticked. The write handler sends one frame for each ticked
' setting, then calls the fourth-parameter read handler so the controls show what the device now
' holds. The shared flag mblnWriteFlag tells a read handler it runs inside that write, so it
' leaves button state, cursor and status text to the caller. UNIT_FLAG is assigned in
' CmdSystemRead_Click from the device reply, and the write handler uses it to choose how many
' digits the temperature entries keep.
Option Strict Off
Option Explicit On
Partial Friend Class frmSystem
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------------------------------------
    ' サブ名　　　：CmdSystemSet3_Click
    ' 機能　　　　：本体４を登録する処理を行います。
    ' ************************************************************************************************
    ' 備考
    ' ************************************************************************************************
    ' 
    ' * 2007/07/14     ADD START       対応済フラグをセットする
    ' * 2007/08/16     ADD START       登録＆読出し始まる時、プチメッセージを表示
    ' * 
    ' -------------------------------------------------------------------------------
    Private Sub CmdSystemSet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSystemSet3.Click

        ' データ送信バイト数
        Dim SendLen As Short
        ' データ受信バイト数
        Dim RcvLen As Short
        ' データ送信バッファ
        Dim sndData() As Byte
        ' データ受信バッファ
        Dim rcvData() As Byte
        ' 戻り値
        Dim ret As Boolean
        ' 温度用桁数処理
        Dim sngDummy As Double


        'チェック処理
        If ModCheckProc.checkSystemTab(Me, 2) = False Then
            ' A failed check ends the click before any button or cursor change, so nothing needs
            ' restoring.
            Exit Sub
        End If


        '状態ボタン無効
        modifyStateButtonCtrl(Me, 0)

        'マウスカーソルを砂時計にする
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        ' ******************************************
        '   ステータスバー書込プチメッセージ表示    
        ' ******************************************
        StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3997))


        '通信手順第一段階----------------------------------------------------------
        'USB Open処理を行う

        ret = Device_Open()
        ' If the device cannot be opened, nothing is sent and the form is returned to a usable
        ' state here; each handler in this file repeats this recovery block.
        If ret = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            ' Re-enables the time group and the three frames so the user can edit and retry after
            ' the open failure.
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)
            ' The cursor is reset here because the Exit Sub below skips the reset at the end of
            ' the handler.
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー異常でエラー終了   
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))

            ' 終了
            Exit Sub
        End If

        '通信手順第二段階----------------------------------------------------------
        'ドライバに対して実行処理を行う

        ' 測定モード設定
        If chkMode.CheckState = System.Windows.Forms.CheckState.Checked And cmbMode.SelectedIndex <> -1 Then
            'データ設定
            SendLen = 10
            ' ReDim with upper bound SendLen gives SendLen + 1 bytes, so SendLen = 10 gives
            ' indexes 0 to 10. Only 0 to 8 are filled; 9 and 10 stay zero as ReDim leaves them.
            ReDim sndData(SendLen)              ' 送信配列の初期化
            ' Byte 0 of every frame in this file is the station number, converted from the global
            ' string; a non-numeric string, or a number too large for a Byte, makes the conversion
            ' throw.
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            ' Bytes 1 to 6 are the fixed header. Byte 1 is 16 in every write frame and 3 in every
            ' read frame here. Bytes 2 and 3 differ per setting (1, 72 for the measurement mode),
            ' and byte 6 is twice the count in byte 5 (count 1 gives 2).
            sndData(1) = 16
            sndData(2) = 1
            sndData(3) = 72
            sndData(4) = 0
            sndData(5) = 1
            sndData(6) = 2
            sndData(7) = 0
            ' The combo's zero-based index goes out as the value in byte 8, with byte 7 left at 0.
            ' Option Strict Off lets the Integer index be stored into a Byte, and the store
            ' overflows if the index exceeds 255.
            sndData(8) = cmbMode.SelectedIndex

            ' 7から
            ' 7なし
            RcvLen = 7
            ' The reply buffer follows the same upper-bound rule, so RcvLen = 7 gives 8 bytes; its
            ' contents are only handed to Check_Ret.
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5677)), 1) Then
                ' A rejected reply stops the whole click, so later ticked settings are not sent
                ' and the read-back at the end does not run.
                Exit Sub
            End If
        End If

        ' 運転モード設定
        If chkOperate.CheckState = System.Windows.Forms.CheckState.Checked And cmbOperate.SelectedIndex <> -1 Then
            'データ設定
            SendLen = 10
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' This frame matches the measurement mode frame except for byte 3 (74) and the combo
            ' it reads.
            sndData(3) = 74
            sndData(4) = 0
            sndData(5) = 1
            sndData(6) = 2
            sndData(7) = 0
            sndData(8) = cmbOperate.SelectedIndex

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5678)), 1) Then
                Exit Sub
            End If
        End If

        ' 季節係数設定
        If chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Checked And Trim(txtNetsuKeisuu.Text) <> "" Then
            'データ設定
            SendLen = 16
            ' SendLen = 16 gives 17 bytes. The header takes 0 to 6, the eight value bytes fill 7
            ' to 14, and 15 and 16 stay zero.
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 76 for the coefficient. Count 4 with byte 6 = 8 announces an eight-byte
            ' value, which matches the eight bytes Double2Hex produces.
            sndData(3) = 76
            sndData(4) = 0
            sndData(5) = 4
            sndData(6) = 8

            ' Scratch buffer for the eight bytes of the Double; it is declared inside the If, so
            ' each value block has its own.
            Dim bytTemp(7) As Byte

            ' Both unit branches pass 3 digits to FncRoundDown, so the unit setting does not
            ' change this value. CDbl throws if the trimmed text is not a number.
            If UNIT_FLAG = 0 Then
                'TH02
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtNetsuKeisuu.Text)), 3)
            ElseIf UNIT_FLAG = 1 Then
                'TH03
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtNetsuKeisuu.Text)), 3)
            End If

            ' Double を16進数に変換(8バイト分)
            Double2Hex(sngDummy, bytTemp)

            ' The bytes are copied in the order Double2Hex produced them. The read handler decodes
            ' this same eight-byte span with getDouble, so the two sides must agree on the byte
            ' order.
            sndData(7) = bytTemp(0)
            sndData(8) = bytTemp(1)
            sndData(9) = bytTemp(2)
            sndData(10) = bytTemp(3)
            sndData(11) = bytTemp(4)
            sndData(12) = bytTemp(5)
            sndData(13) = bytTemp(6)
            sndData(14) = bytTemp(7)

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5679)), 4) Then
                ' Check_Ret is given 4 here, the count in byte 5, where the single-value writes
                ' pass 1. A rejected reply ends the click at this point.
                Exit Sub
            End If
        End If

        ' 測定流量設定
        If chkMeasRyuryo.CheckState = System.Windows.Forms.CheckState.Checked And cmbMeasRyuryo.SelectedIndex <> -1 Then
            'データ設定
            SendLen = 10
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 84 for the measured flow choice; the rest of the frame matches the mode
            ' frame.
            sndData(3) = 84
            sndData(4) = 0
            sndData(5) = 1
            sndData(6) = 2
            sndData(7) = 0
            sndData(8) = cmbMeasRyuryo.SelectedIndex

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5680)), 1) Then
                Exit Sub
            End If
        End If

        ' 温度送り先設定
        If chkSendTemp.CheckState = System.Windows.Forms.CheckState.Checked And cmbSendTemp.SelectedIndex <> -1 Then
            'データ設定
            SendLen = 10
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 86 for the temperature destination choice.
            sndData(3) = 86
            sndData(4) = 0
            sndData(5) = 1
            sndData(6) = 2
            sndData(7) = 0
            sndData(8) = cmbSendTemp.SelectedIndex

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5681)), 1) Then
                Exit Sub
            End If
        End If

        ' 送り温度設定1
        If chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Checked And Trim(txtConfTemp1.Text) <> "" Then
            'データ設定
            SendLen = 16
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 88; the eight-byte value layout repeats the coefficient frame.
            sndData(3) = 88
            sndData(4) = 0
            sndData(5) = 4
            sndData(6) = 8

            'srtType=0:小数点以下0桁(m3)   srtType=1:小数点以下1桁(Mj)
            Dim bytTemp(7) As Byte
            ' UNIT_FLAG 0 passes 0 digits to FncRoundDown and any other value passes 1. Because
            ' the flag comes from CmdSystemRead_Click, the last unit read decides which branch
            ' runs.
            If UNIT_FLAG = 0 Then
                'TH02
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtConfTemp1.Text)), 0)
            Else
                'TH03
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtConfTemp1.Text)), 1)
            End If

            ' Double を16進数に変換(8バイト分)
            Double2Hex(sngDummy, bytTemp)

            sndData(7) = bytTemp(0)
            sndData(8) = bytTemp(1)
            sndData(9) = bytTemp(2)
            sndData(10) = bytTemp(3)
            sndData(11) = bytTemp(4)
            sndData(12) = bytTemp(5)
            sndData(13) = bytTemp(6)
            sndData(14) = bytTemp(7)

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5682)), 4) Then
                Exit Sub
            End If
        End If

        ' 戻り温度設定
        If chkReturnTemp.CheckState = System.Windows.Forms.CheckState.Checked And cmbReturnTemp.SelectedIndex <> -1 Then
            'データ設定
            SendLen = 10
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 98 for the return temperature choice.
            sndData(3) = 98
            sndData(4) = 0
            sndData(5) = 1
            sndData(6) = 2
            sndData(7) = 0
            sndData(8) = cmbReturnTemp.SelectedIndex

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5683)), 1) Then
                Exit Sub
            End If
        End If

        ' 送り温度設定2
        If chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Checked And Trim(txtConfTemp2.Text) <> "" Then
            'データ設定
            SendLen = 16
            ReDim sndData(SendLen)              ' 送信配列の初期化
            sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
            sndData(1) = 16
            sndData(2) = 1
            ' Byte 3 = 100 for the second send temperature; the digit rule and the value bytes
            ' repeat the first send temperature block.
            sndData(3) = 100
            sndData(4) = 0
            sndData(5) = 4
            sndData(6) = 8

            'srtType=0:小数点以下0桁(m3)   srtType=1:小数点以下1桁(Mj)
            Dim bytTemp(7) As Byte
            If UNIT_FLAG = 0 Then
                'TH02
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtConfTemp2.Text)), 0)
            Else
                'TH03
                sngDummy = ModConvert.FncRoundDown(CDbl(Trim(txtConfTemp2.Text)), 1)
            End If

            ' Double を16進数に変換(8バイト分)
            Double2Hex(sngDummy, bytTemp)

            sndData(7) = bytTemp(0)
            sndData(8) = bytTemp(1)
            sndData(9) = bytTemp(2)
            sndData(10) = bytTemp(3)
            sndData(11) = bytTemp(4)
            sndData(12) = bytTemp(5)
            sndData(13) = bytTemp(6)
            sndData(14) = bytTemp(7)

            ' 7から
            ' 7なし
            RcvLen = 7
            ReDim rcvData(RcvLen)               ' 受信配列の初期化

            ' USB通信
            ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
            ' 戻り値判定
            If Not Check_Ret(ret, rcvData, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5682)), 4) Then
                Exit Sub
            End If
        End If


        ' *******************************
        '   生成指令DOフラグ(書込処理)	
        ' *******************************
        mblnWriteFlag = True

        ' *****************************
        '   システムパラメータ４読出し  作成済み
        ' *****************************
        CmdSystemRead3_Click("", System.EventArgs.Empty)

        ' *******************************
        '   生成指令DOフラグ(書込処理)	
        ' *******************************
        mblnWriteFlag = False

        '状態ボタン有効
        modifyStateButtonCtrl(Me, 1)

        'マウスカーソルを元に戻す
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        ' *****************************
        '   ステータスバー表示(書込完)
        ' *****************************
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4007)) & " " & gstrModbusErr
    End Sub

    '-------------------------------------------------------------------------------
    ' サブ名　　　：CmdSystemRead_Click
    ' 機能　　　　：システムパラメータ１を読み込む処理を行います。
    ' 戻り　　　　：無し
    ' -------------------------------------------------------------------------------
    Private Sub CmdSystemRead_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemRead.Click

        ' Locals for a single request; both buffers are resized by ReDim before the exchange.
        Dim SendLen As Short        ' データ送信バイト数
        Dim RcvLen As Short         ' データ受信バイト数
        Dim sndData() As Byte       ' データ送信バッファ
        Dim rcvData() As Byte       ' データ受信バッファ
        Dim i As Integer            ' 汎用カウンタ
        Dim ret As Boolean          ' 戻り値

        ' チェック処理
        If ModCheckProc.checkSystemTab(Me, 0) = False Then
            Exit Sub
        End If

        ' While a write sets mblnWriteFlag, this UI setup is skipped, because the writer has
        ' already disabled the buttons and restores them itself.
        If mblnWriteFlag = False Then
            ' ****************************
            ' 状態ボタン無効
            ' ****************************
            modifyStateButtonCtrl(Me, 0)

            ' ******************************************
            '   マウスカーソルを砂時計表示状態に設定    
            ' ******************************************
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' ******************************************
            '   ステータスバー読込プチメッセージ表示    
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4017))
        End If

        '通信手順第一段階----------------------------------------------------------
        'USB Open処理を行う

        ' デバイスオープン処理
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)

            ' マウスカーソルをもとに戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー異常でエラー終了   
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))

            ' 終了
            Exit Sub
        End If

        '通信手順第二段階----------------------------------------------------------
        'ドライバに対して実行処理を行う

        ' 入力メッセージの設定
        SendLen = 7
        ' SendLen = 7 gives 8 bytes, of which only 0 to 5 are set. Byte 5 is 5 here, and the reply
        ' is read as five two-byte fields.
        ReDim sndData(SendLen)              ' 送信配列の初期化
        sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
        sndData(1) = 3
        sndData(2) = 1
        ' Bytes 2 and 3 are 1, 34. The five fields come back in order at reply bytes 3-4, 5-6,
        ' 7-8, 9-10 and 11-12.
        sndData(3) = 34
        sndData(4) = 0
        sndData(5) = 5

        ' 7から
        ' 14まで
        ' 7なし
        RcvLen = 14
        ' RcvLen = 14 gives indexes 0 to 14, enough for the last field at 11-12.
        ReDim rcvData(RcvLen)           ' 受信配列の初期化

        ' USB通信
        ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
        ' Controls change only after a successful exchange, and only where their checkbox is
        ' ticked. On failure the form keeps its old values, and the status bar still shows the
        ' completion text with gstrModbusErr appended.
        If ret Then
            If chkOffLight.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Each field is a pair of bytes passed to ByteToInt16; the pairs start after the
                ' first three reply bytes.
                i = ByteToInt16(rcvData(3), rcvData(4))
                txtOffLight.Text = i
            End If
            If chkTime.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(5), rcvData(6))
                ' The number read becomes a combo index directly, so the device's values must line
                ' up with the combo's item order.
                cmbTimeSet.SelectedIndex = i
            End If
            If UNIT_SYSTEM.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(7), rcvData(8))
                ' The unit read from the device drives both the combo and the shared UNIT_FLAG,
                ' which the write handler consults for temperature digits.
                UNIT_SYSTEMCombo.SelectedIndex = i

                '選択単位を格納する。
                UNIT_FLAG = i

                ' Only 0 and 1 update the unit text, both on this form's status bar and on the
                ' main form's; any other value leaves both texts unchanged.
                Select Case UNIT_FLAG
                    Case 0
                        ' ******************************************
                        ' ステータスバー表示( T01/TH02)
                        ' ******************************************
                        StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
                        ' The same text goes to the MDI parent's status bar, so the unit also
                        ' shows outside this form.
                        MDIForm1.StatusBar1.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
                    Case 1
                        ' ******************************************
                        ' ステータスバー表示( T02/TH03)
                        ' ******************************************
                        StatusBar2.Items(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
                        MDIForm1.StatusBar1.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
                End Select

                ' 流量用の単位を取得
                getRyuryoUnit()
                ' 積算流量用の単位を取得
                getSekisanUnit()
                ' ラベル初期化
                setBlankForm1UnitLabel()
                setBlankRyuryoUnitLabel()
                setBlankSekisanUnitLabel()

                '単位変更時初期化処理
                If UNIT_FLAG = 0 And gintSekisanUnit = 8 Then
                    ' When the unit becomes 0, a gintSekisanUnit of 8 is reset to 0. This runs
                    ' after getSekisanUnit and after the labels are cleared.
                    gintSekisanUnit = 0
                End If
            End If
            If chkPrint.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(9), rcvData(10))
                cmbPrint.SelectedIndex = i
            End If
            If chkMeasMethod.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(11), rcvData(12))
                cmbMeasMethod.SelectedIndex = i
            End If
        End If

        ' Buttons and cursor are restored here only outside a write; during a write, the writer
        ' restores them after the call returns.
        If mblnWriteFlag = False Then
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)

            'マウスカーソルを元に戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' *****************************
            '   ステータスバー表示(読込完)
            ' *****************************
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4027)) & " " & gstrModbusErr
        End If
    End Sub

    ''' <summary>
    ''' Reads two groups. The first exchange returns three two-byte values for the analog I/O
    ''' combos. The second returns two pairs, and the Rdo4mA radio picks which one goes to
    ''' txtAdjust. The second exchange runs whatever the first returned.
    ''' </summary>
    Private Sub CmdSystemRead2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemRead2.Click

        Dim SendLen As Short        ' データ送信バイト数
        Dim RcvLen As Short         ' データ受信バイト数
        Dim sndData() As Byte       ' データ送信バッファ
        Dim rcvData() As Byte       ' データ受信バッファ
        Dim i As Integer            ' 汎用カウンタ
        Dim ret As Boolean          ' 戻り値

        ' チェック処理
        If ModCheckProc.checkSystemTab(Me, 1) = False Then
            Exit Sub
        End If

        ' ********************************
        '   生成指令DOフラグ(読取処理)	
        ' ********************************
        If mblnWriteFlag = False Then
            ' ****************************
            ' 状態ボタン無効
            ' ****************************
            modifyStateButtonCtrl(Me, 0)

            ' ******************************************
            '   マウスカーソルを砂時計表示状態に設定    
            ' ******************************************
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' ******************************************
            '   ステータスバー読込プチメッセージ表示    
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4017))
        End If

        '通信手順第一段階----------------------------------------------------------
        'USB Open処理を行う

        ' デバイスオープン処理
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)

            'マウスカーソルを元に戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー異常でエラー終了   
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))

            ' 終了
            Exit Sub
        End If

        '通信手順第二段階----------------------------------------------------------
        'ドライバに対して実行処理を行う

        ' 入力メッセージの設定
        SendLen = 7
        ' The same read shape as the first group: bytes 2 and 3 are 1, 50 with count 3, and the
        ' reply is read as three pairs at 3-4, 5-6 and 7-8.
        ReDim sndData(SendLen)          ' 送信配列の初期化
        sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
        sndData(1) = 3
        sndData(2) = 1
        sndData(3) = 50
        sndData(4) = 0
        sndData(5) = 3

        ' 7から
        ' 10まで
        ' 7なし
        RcvLen = 10
        ' RcvLen = 10 gives indexes 0 to 10, covering the last pair at 7-8.
        ReDim rcvData(RcvLen)           ' 受信配列の初期化

        ' USB通信
        ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)

        If ret Then
            If chkAnalogIO.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(3), rcvData(4))
                cmbAnalogIO.SelectedIndex = i
            End If
            If chkAI1.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(5), rcvData(6))
                cmbAI1.SelectedIndex = i
            End If
            If chkAI2.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(7), rcvData(8))
                cmbAI2.SelectedIndex = i
            End If
        End If

        '通信手順第五段階----------------------------------------------------------
        'ドライバに対して実行処理を行う

        ' 入力メッセージの設定
        SendLen = 7
        ' The second request uses 3, 100 in bytes 2 and 3 with count 2. ret is overwritten here,
        ' so a failed first exchange does not stop this one.
        ReDim sndData(SendLen)          ' 送信配列の初期化
        sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
        sndData(1) = 3
        sndData(2) = 3
        sndData(3) = 100
        sndData(4) = 0
        sndData(5) = 2

        ' 7から
        ' 8まで
        ' 7なし
        RcvLen = 8
        ' RcvLen = 8 gives indexes 0 to 8 for the two pairs at 3-4 and 5-6.
        ReDim rcvData(RcvLen)           ' 受信配列の初期化

        ' USB通信
        ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
        If ret Then
            If chkAdjust.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Only one of the two returned values is shown: bytes 3-4 when Rdo4mA is checked,
                ' otherwise 5-6. Unlike the other fields, it is decoded with the unsigned
                ' converter.
                If Rdo4mA.Checked = True Then
                    i = ByteToUInt16(rcvData(3), rcvData(4))
                Else        '20mA
                    i = ByteToUInt16(rcvData(5), rcvData(6))
                End If
                ' Option Strict Off lets the integer be assigned straight to Text.
                txtAdjust.Text = i
            End If
        End If

        ' *****************************
        '   ステータスバー表示(読取完)
        ' *****************************
        If mblnWriteFlag = False Then
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)

            ' ******************************************
            '   マウスカーソルを通常表示状態に設定    
            '*******************************************
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー表示(書込完)
            ' ******************************************
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4027)) & " " & gstrModbusErr
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' サブ名　　　：CmdSystemRead3_Click
    ' 機能　　　　：システムパラメータ４を読み込む処理を行います。
    ' 戻り　　　　：無し
    ' -------------------------------------------------------------------------------
    Private Sub CmdSystemRead3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemRead3.Click

        ' Locals for a single request; sngTmp receives each eight-byte value that getDouble
        ' decodes.
        Dim SendLen As Short        ' データ送信バイト数
        Dim RcvLen As Short         ' データ受信バイト数
        Dim sndData() As Byte       ' データ送信バッファ
        Dim rcvData() As Byte       ' データ受信バッファ
        Dim i As Integer            ' 汎用カウンタ
        Dim ret As Boolean          ' 戻り値
        Dim sngTmp As Double        ' 小数点数計算用

        ' チェック処理
        If ModCheckProc.checkSystemTab(Me, 2) = False Then
            Exit Sub
        End If

        ' When CmdSystemSet3_Click calls this handler, mblnWriteFlag is True and this setup is
        ' skipped, because the writer has already disabled the buttons and shows its own messages.
        If mblnWriteFlag = False Then
            ' ****************************
            ' 状態ボタン無効
            ' ****************************
            modifyStateButtonCtrl(Me, 0)

            ' ******************************************
            '   マウスカーソルを砂時計表示状態に設定    
            ' ******************************************
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' ******************************************
            '   ステータスバー読込プチメッセージ表示    
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4017))
        End If

        '通信手順第一段階----------------------------------------------------------
        'USB Open処理を行う

        ret = Device_Open()
        If ret = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)
            'マウスカーソルを元に戻す
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー異常でエラー終了   
            ' ******************************************
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))

            ' 終了
            Exit Sub
        End If

        '通信手順第二段階----------------------------------------------------------
        'ドライバに対して実行処理を行う

        ' 入力メッセージの設定
        SendLen = 7
        ' One request covers every field the write handler sends: bytes 2 and 3 are 1, 72 with
        ' count 18.
        ReDim sndData(SendLen)              ' 送信配列の初期化
        sndData(0) = CShort(gstrCommStaitionNo)     ' 局番(仮)
        sndData(1) = 3
        sndData(2) = 1
        sndData(3) = 72
        sndData(4) = 0
        ' Each field's reply offset is 3 + (its write byte 3 − 72). For example, 74 maps to 5, 76
        ' to 7, 88 to 19, 98 to 29 and 100 to 31, which matches the indexes read below.
        sndData(5) = 18

        ' 7から
        ' 40まで
        ' 7なし
        RcvLen = 40
        ' RcvLen = 40 gives indexes 0 to 40; the last value spans 31 to 38.
        ReDim rcvData(RcvLen)               ' 受信配列の初期化

        ' USB通信
        ret = execProcess(sndData, SendLen, rcvData, RcvLen, 0)
        ' As in the other reads, fields update only on success and only where their checkbox is
        ' ticked.
        If ret Then
            If chkMode.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(3), rcvData(4))
                cmbMode.SelectedIndex = i
            End If
            If chkOperate.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(5), rcvData(6))
                cmbOperate.SelectedIndex = i
            End If
            If chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Checked Then

                ' Eight bytes from index 7 are decoded into sngTmp. This is the span the write
                ' fills from Double2Hex output for byte 3 = 76.
                getDouble(rcvData, 7, 8, sngTmp)
                ' The Double reaches the text box by implicit conversion; the read side applies no
                ' digit rule.
                txtNetsuKeisuu.Text = sngTmp
            End If
            If chkMeasRyuryo.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Bytes 15-16 follow the eight-byte coefficient at 7-14.
                i = ByteToInt16(rcvData(15), rcvData(16))
                cmbMeasRyuryo.SelectedIndex = i
            End If
            If chkSendTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(rcvData(17), rcvData(18))
                cmbSendTemp.SelectedIndex = i
            End If
            If chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Checked Then

                getDouble(rcvData, 19, 8, sngTmp)
                txtConfTemp1.Text = sngTmp
            End If
            If chkReturnTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Bytes 27-28, between the first send temperature (19-26) and this field, are not
                ' read by this handler.
                i = ByteToInt16(rcvData(29), rcvData(30))
                cmbReturnTemp.SelectedIndex = i
            End If
            If chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The last value is eight bytes from index 31, ending at 38.
                getDouble(rcvData, 31, 8, sngTmp)
                txtConfTemp2.Text = sngTmp
            End If
        End If

        ' Skipped inside a write; CmdSystemSet3_Click then restores the buttons and cursor and
        ' shows the write-complete message instead.
        If mblnWriteFlag = False Then
            '状態ボタン有効
            modifyStateButtonCtrl(Me, 1)

            ' ******************************************
            '   マウスカーソルを通常表示状態に設定    
            '*******************************************
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            ' ******************************************
            '   ステータスバー表示(読込完)
            ' ******************************************
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4027)) & " " & gstrModbusErr
        End If
    End Sub

End Class

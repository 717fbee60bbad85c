' Writes the maintenance-tab settings the user has ticked to a device, one register write per
' setting, and then reads the device back. The Click handler validates the tab, disables the
' form's controls and opens the device. It then walks a fixed sequence of blocks. Each block
' builds a write frame in byteSendParam, passes it to execProcess together with a reply buffer,
' and checks the reply with checkWriteWordCount. A failed exchange or a rejected reply asks the
' user whether to go on, and Cancel restores the form and stops. After the last block,
' ReadParameter_Click runs while mblnWriteFlag is set, and the controls, cursor and status bar are
' then restored.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each setting is gated by its own check box. Settings that take a value also need a chosen
    ''' combo item or non-blank text, so an unticked setting sends nothing. Blocks run top to bottom
    ''' and none is retried. Answering OK to a failure prompt moves on to the next block, so a run
    ''' can leave some registers written and others not. Every early exit repeats the same three
    ''' restore steps as the normal end: enable controls, default cursor and status text. Any new
    ''' exit path needs all three, or the form stays disabled with a wait cursor.
    ''' </summary>
    Private Sub SetParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetParameter.Click
        ' Scratch buffer for the value bytes of one request. It has two elements for the 16-bit
        ' values filled by Int16ToByte and eight for the AGC values filled by Double2Hex, and its
        ' contents are then copied into the frame starting at index 7.
        Dim byteSendData() As Byte
        ' Request frame. It is rebuilt with ReDim (without Preserve) in every block, so it starts
        ' all zero and no byte from the previous request carries over.
        Dim byteSendParam() As Byte
        ' Reply buffer. It is passed to execProcess and then, when execProcess returns True, to
        ' checkWriteWordCount; it is re-created with ReDim before every request.
        Dim byteReceData() As Byte
        ' Holds execProcess's result for the current block only. It is overwritten by each request
        ' and never read after its own block.
        Dim blnRetCode As Boolean
        ' Length handed to execProcess with the frame: 10 for the single-register writes and 16
        ' for the two eight-byte AGC writes. Every block sets it again just before its ReDim.
        Dim intSendLen As Short
        ' Set to 7 before every request, because each write in this handler waits for a reply of
        ' the same size.
        Dim intReceLen As Short
        ' Declared Double, so the fractional part of the AGC inputs survives FncRoundDown and
        ' reaches Double2Hex intact.
        Dim intValue As Double
        ' Whole-number value for the 16-bit writes. Fix or CShort has already removed any fraction
        ' before Int16ToByte receives it.
        Dim intIndex As Integer
        ' Receives the MsgBox answer as Object. With Option Strict Off, the comparison against
        ' MsgBoxResult.Cancel is resolved at run time.
        Dim objRet As Object

        ' Mode digit for the AGC block: "0" when Auto is selected, "1" when Manual is. CShort
        ' turns it back into the number placed in byte 8.
        Dim strRet As String
        ' Prompt text for the current failure dialog. It is rebuilt in every failure branch from
        ' that setting's own resource string plus the two shared ones.
        Dim strRegData As String
        ' Mode digit for the trigger-level mode register: "0" for Auto, "1" for Manual.
        Dim strWriteParam1 As String
        ' Mode digit for the window-time mode register: "0" for Auto, "1" for Manual.
        Dim strWriteParam2 As String

        ' Fixed at 1 and passed to checkMainteTab with the form. It is not used anywhere else in
        ' this handler.
        Dim Index As Short = 1
        Dim bRet As Boolean
        '入力チェック
        bRet = checkMainteTab(Me, Index)
        ' On False the handler returns before the controls are disabled, the device is opened or
        ' anything is sent, so there is nothing to restore on this path.
        If Not bRet Then Exit Sub

        '全コントロール不使用
        modifyStateButtonCtrl(Me, 0)

        '砂時計カーソル
        Cursor.Current = Cursors.WaitCursor
        '書き込み処理開始をステータスバーに表示する
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3990))

        'USBオープン
        If Not Device_Open() Then
            ' When the device cannot be opened, no request has gone out yet. The message at offset
            ' 3950 is shown in a critical dialog and repeated in the status bar, and the form is
            ' re-enabled before returning.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)

            '全コントロール使用可能
            modifyStateButtonCtrl(Me, 1)
            '砂時計カーソルクリア
            Cursor.Current = Cursors.Default
            '書き込み失敗をステータスバーに表示する
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            ' Leaving here skips every write block and the read-back.
            Exit Sub
        End If

        ' Pattern write. It runs only when the box is ticked and a combo item is chosen, because
        ' SelectedIndex -1 means nothing is selected. The And operator evaluates both operands,
        ' and both are plain property reads.
        If SendPatternCheck.CheckState = System.Windows.Forms.CheckState.Checked _
        And SendPatternCombo.SelectedIndex <> -1 Then

            '送信パターン設定 (Write, 7CH)
            '---------------------------------
            intSendLen = 10
            ' ReDim(10) gives indexes 0 to 10. Bytes 0 to 8 are set below, and 9 and 10 stay zero.
            ' Read byte by byte, bytes 1 to 8 follow the Modbus write-multiple-registers request:
            ' function &H10, start register &H017C from bytes 2 and 3, register count 1 from bytes
            ' 4 and 5, byte count 2 in byte 6, and the 16-bit value in bytes 7 and 8.
            ReDim byteSendParam(intSendLen)
            ' CShort turns the station text into a number, and Option Strict Off lets that Short
            ' narrow into a Byte at run time. The text must therefore be numeric and from 0 to
            ' 255, or the conversion throws.
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H7C                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            ' Byte count for the data that follows: one register at two bytes per register gives
            ' 2.
            byteSendParam(6) = &H2                      'Num of res L
            byteSendParam(7) = &H0
            ' The combo position is the value sent. Item 0 sends 0 and item 3 sends 3, with the
            ' high byte 7 held at 0. An index above 255 would not fit the Byte and throws on
            ' assignment.
            byteSendParam(8) = SendPatternCombo.SelectedIndex
            '---------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ' Upper bound 7 gives eight elements, indexes 0 to 7, matching the intReceLen of 7
            ' passed alongside it.
            ReDim byteReceData(intReceLen)
            ' The last argument is 0 for every request in this handler. A False result and a reply
            ' that fails checkWriteWordCount lead to the same dialog text.
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                ' checkWriteWordCount receives the number of registers this request wrote. That is
                ' 1 for every 16-bit setting and 4 for the two eight-byte AGC values further down.
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' The prompt is built from three resource lookups, each keyed "str" followed
                    ' by BASE plus an offset. Offset 1730 names this setting, and offsets 4140 and
                    ' 4170 form the shared tail, with the last one on a new line.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1730)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    ' Question icon with OK and Cancel. The two enum values are added as integers
                    ' and cast back to MsgBoxStyle. Any answer other than Cancel falls through to
                    ' the next setting.
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    ' Cancel ends the whole run. Nothing already sent is undone, the remaining
                    ' blocks and the read-back are skipped, and the status bar shows offset 4000
                    ' with gstrModbusErr appended.
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                ' Reached when execProcess returns False. The reply buffer is not inspected here,
                ' and the same prompt as the rejected-reply case is shown.
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1730)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                ' Same choice as above: Cancel restores the form and leaves, and OK carries on
                ' with the measurement setting.
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If

        ' Measurement-method write, with the same shape as the pattern block. Bytes 2 and 3 give
        ' start register &H012A, and the chosen combo position becomes the low data byte.
        If MeasureMethodCheck.CheckState = System.Windows.Forms.CheckState.Checked _
           And MeasureMethodCombo.SelectedIndex <> -1 Then

            '電力測定数設定 (Write, 2AH)
            '---------------------------------
            intSendLen = 10
            ' A fresh eleven-element frame, so nothing from the pattern request remains in it.
            ReDim byteSendParam(intSendLen)
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H2A                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            byteSendParam(6) = &H2                      'Num of res L
            byteSendParam(7) = &H0
            ' As with the pattern combo, the item position is sent unchanged. Item 2 therefore
            ' writes 2, and the order of MeasureMethodCombo's items decides which number each
            ' choice sends.
            byteSendParam(8) = MeasureMethodCombo.SelectedIndex
            '---------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            ' The reply for this request replaces the previous one, because byteReceData was
            ' re-created just above.
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 1890 names this setting in the prompt. The rest of the text is shared
                    ' with the other blocks.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1890)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        ' A Cancel here leaves the pattern register, if it was sent, already
                        ' written.
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1890)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If

        ' Value write to start register &H0178. It runs only when the box is ticked and the
        ' trimmed text is not blank, so text made only of spaces also skips the block.
        If SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked _
           And Trim(SaturateLevelInput.Text) <> "" Then

            '歪み小判定設定 (Write, 78H)
            '---------------------------------
            intSendLen = 10
            ' A single-register frame again: count 1 in bytes 4 and 5 and byte count 2 in byte 6.
            ReDim byteSendParam(intSendLen)
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H78                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            byteSendParam(6) = &H2                      'Num of res L
            ' Two elements, indexes 0 and 1, for Int16ToByte to fill. They are copied to frame
            ' bytes 7 and 8 in that order.
            ReDim byteSendData(1)
            ' Fix drops any fraction, so "12.5" and "12.7" become 12. Text outside -32768 to
            ' 32767 or not numeric throws.
            intIndex = Fix(CDbl(Trim(SaturateLevelInput.Text)))
            ' Int16ToByte splits the whole number into the two bytes of the register value.
            ' Whatever order it writes them in is copied unchanged into the frame.
            Call Int16ToByte(intIndex, byteSendData)
            byteSendParam(7) = byteSendData(0)
            byteSendParam(8) = byteSendData(1)
            '---------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            ' From here on, the reply handling is identical to the combo blocks, except for the
            ' setting name in the prompt.
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 2170 names this setting in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2170)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2170)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If


        ' Value write to start register &H017A, gated like the saturate level by the tick box and
        ' non-blank trimmed text.
        If ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Checked _
           And Trim(ReceiveBalanceInput.Text) <> "" Then

            '受信バランス電圧設定 (Write, 7AH)
            '---------------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H7A                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            byteSendParam(6) = &H2                      'Num of res L
            ' Re-created so that bytes left over from the saturate-level value cannot reach this
            ' frame.
            ReDim byteSendData(1)
            ' Same Fix and range as above: "-3.5" becomes -3.
            intIndex = Fix(CDbl(Trim(ReceiveBalanceInput.Text)))
            ' The truncated value is split into the two data bytes placed at frame indexes 7 and
            ' 8.
            Call Int16ToByte(intIndex, byteSendData)
            byteSendParam(7) = byteSendData(0)
            byteSendParam(8) = byteSendData(1)
            '---------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 3430 names this setting in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3430)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        ' Cancel here stops before the peak, trigger, window, AGC and timer blocks
                        ' run.
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3430)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If


        ' Peak write to start register &H0190. It needs the tick box and a chosen combo item, and
        ' it sends the item position as the value, just like the pattern block.
        If ReceivePeakCheck.CheckState = System.Windows.Forms.CheckState.Checked _
           And ReceivePeakCombo.SelectedIndex <> -1 Then

            '受信Peak設定 (Write, 90H)
            '---------------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H90                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            byteSendParam(6) = &H2                      'Num of res L
            byteSendParam(7) = &H0
            ' The selected position goes straight into the low byte. Item 1 sends 1, and the high
            ' byte 7 stays 0.
            byteSendParam(8) = ReceivePeakCombo.SelectedIndex
            '---------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 1410 names this setting in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1410)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1410)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If

        ' Only the tick box gates this block. The Auto or Manual radio choice selects the mode
        ' value, 0 or 1, sent to start register &H016E. The manual level further down is sent only
        ' after this mode write has been answered.
        If TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then

            '立上がり判定レベル設定自動手動設定 (Write, 6EH)
            '--------------------------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            ' Both branches build the same frame and differ only in byte 8. Auto sends CShort("0")
            ' = 0, and Manual sends CShort("1") = 1.
            If TriggerLevelCtlAutoOption.Checked Then
                strWriteParam1 = "0"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H6E                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strWriteParam1)
            ElseIf TriggerLevelCtlManualOption.Checked Then
                strWriteParam1 = "1"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H6E                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strWriteParam1)
            End If
            '--------------------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            ' The mode request is sent here, whichever radio button supplied byte 8.
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 871 names the mode setting. The level write below uses offset 870.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 871)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 871)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------
            If TriggerLevelCtlManualOption.Checked And Trim(TriggerLevelInput.Text) <> "" Then

                '立上がり判定レベル設定 (Write, 70H)
                '---------------------------------
                intSendLen = 10
                ' Manual level write to start register &H0170. It is sent only when Manual is
                ' selected and the level text is not blank, and only after the mode write was
                ' accepted or the user chose OK.
                ReDim byteSendParam(intSendLen)
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H70                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                ReDim byteSendData(1)
                ' CShort rounds fractional text to the nearest whole number, with ties going to
                ' the even number. So "12.6" gives 13 and "12.5" gives 12, unlike the truncation
                ' used for the saturate level. Text outside -32768 to 32767 throws.
                intIndex = Fix(CShort(Trim(TriggerLevelInput.Text)))
                Call Int16ToByte(intIndex, byteSendData)
                byteSendParam(7) = byteSendData(0)
                byteSendParam(8) = byteSendData(1)
                '---------------------------------

                '---------------------------------
                'Read Reg Data
                '---------------------------------
                intReceLen = 7
                ReDim byteReceData(intReceLen)
                ' This reply is checked for a one-register write, like the mode write before it.
                blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
                If blnRetCode Then
                    If Not checkWriteWordCount(byteReceData, 1) Then
                        ' Offset 870 names the level setting in the prompt.
                        strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 870)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                        objRet = MsgBox(strRegData, _
                                   CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                                   MSG_TITLE)
                        If objRet = MsgBoxResult.Cancel Then
                            '全コントロール使用可能
                            modifyStateButtonCtrl(Me, 1)
                            '砂時計カーソルクリア
                            Cursor.Current = Cursors.Default
                            '書き込み失敗をステータスバーに表示する
                            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                            Exit Sub
                        End If
                    End If
                Else
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 870)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
                '---------------------------------
            End If

        End If

        ' Window-time mode write to start register &H0172, with the same Auto-equals-0,
        ' Manual-equals-1 scheme as the trigger mode. Both manual time writes below depend on
        ' Manual being selected.
        If WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked Then

            '開閉部時間自動手動設定 (Write, 72H)
            '-------------------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            ' The branches differ only in the digit placed in byte 8 through strWriteParam2.
            If WindowTimeCtlAutoOption.Checked Then
                strWriteParam2 = "0"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H72                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strWriteParam2)
            ElseIf WindowTimeCtlManualOption.Checked Then
                strWriteParam2 = "1"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H72                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strWriteParam2)
            End If
            '-------------------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            ' The mode request is sent before either of the time values.
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 530 names the window-time mode in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 530)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 530)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------

            If WindowTimeCtlManualOption.Checked And Trim(OpenTimeFInput.Text) <> "" Then

                '開閉部時間Fwdモード設定 (Write, 74H)
                '---------------------------------
                intSendLen = 10
                ' Forward time write to start register &H0174. It needs Manual to be selected and
                ' non-blank text in OpenTimeFInput.
                ReDim byteSendParam(intSendLen)
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H74                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                ReDim byteSendData(1)
                ' Same CShort rounding as the trigger level: "40.5" gives 40 and "40.6" gives 41.
                intIndex = Fix(CShort(Trim(OpenTimeFInput.Text)))
                Call Int16ToByte(intIndex, byteSendData)
                byteSendParam(7) = byteSendData(0)
                byteSendParam(8) = byteSendData(1)
                '---------------------------------
                'Read Reg Data
                '---------------------------------
                intReceLen = 7
                ReDim byteReceData(intReceLen)
                blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
                If blnRetCode Then
                    If Not checkWriteWordCount(byteReceData, 1) Then
                        ' Offset 560 names the forward time in the prompt.
                        strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 560)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                        objRet = MsgBox(strRegData, _
                                   CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                                   MSG_TITLE)
                        If objRet = MsgBoxResult.Cancel Then
                            '全コントロール使用可能
                            modifyStateButtonCtrl(Me, 1)
                            '砂時計カーソルクリア
                            Cursor.Current = Cursors.Default
                            '書き込み失敗をステータスバーに表示する
                            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                            Exit Sub
                        End If
                    End If
                Else
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 560)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
                '---------------------------------
            End If

            ' Reverse time write to start register &H0176. It is independent of the forward write,
            ' so either time, both or neither may be sent, each gated only by Manual and its own
            ' text box.
            If WindowTimeCtlManualOption.Checked And Trim(OpenTimeRInput.Text) <> "" Then

                '開閉部時間Revモード設定 (Write, 76H)
                '---------------------------------
                intSendLen = 10
                ReDim byteSendParam(intSendLen)
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H76                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                ReDim byteSendData(1)
                ' CShort rounds as in the forward block before the value is split into bytes 7 and
                ' 8.
                intIndex = Fix(CShort(Trim(OpenTimeRInput.Text)))
                Call Int16ToByte(intIndex, byteSendData)
                byteSendParam(7) = byteSendData(0)
                byteSendParam(8) = byteSendData(1)
                '---------------------------------
                'Read Reg Data
                '---------------------------------
                intReceLen = 7
                ReDim byteReceData(intReceLen)
                blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
                If blnRetCode Then
                    If Not checkWriteWordCount(byteReceData, 1) Then
                        ' Offset 570 names the reverse time in the prompt.
                        strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 570)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                        objRet = MsgBox(strRegData, _
                                   CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                                   MSG_TITLE)
                        If objRet = MsgBoxResult.Cancel Then
                            '全コントロール使用可能
                            modifyStateButtonCtrl(Me, 1)
                            '砂時計カーソルクリア
                            Cursor.Current = Cursors.Default
                            '書き込み失敗をステータスバーに表示する
                            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                            ' Cancel here can leave the window mode and the forward time written
                            ' while the reverse time is not.
                            Exit Sub
                        End If
                    End If
                Else
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 570)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
                '---------------------------------
            End If

        End If

        ' AGC mode write to start register &H017E. Auto sends 0 and Manual sends 1 in byte 8, and
        ' the two eight-byte manual values below follow only when Manual is selected.
        If AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked Then

            'AGC 自動・手動設定 (Write, 7EH)
            '-----------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            ' Identical frames apart from byte 8, which comes from strRet.
            If AgcCtlAutoOption.Checked Then
                strRet = "0"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H7E                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strRet)
            ElseIf AgcCtlManualOption.Checked Then
                strRet = "1"
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H7E                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H1                      'Num of res H
                byteSendParam(6) = &H2                      'Num of res L
                byteSendParam(7) = &H0
                byteSendParam(8) = CShort(strRet)
            End If
            '-----------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 170 names the AGC mode in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 170)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 170)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    Exit Sub
                End If
            End If
            '---------------------------------

            If AgcCtlManualOption.Checked And Trim(AgcForwardInput.Text) <> "" Then

                '手動制御の極性正転時指定値設定 (Write, 80H)
                '---------------------------------
                intSendLen = 16
                ' Eight-byte write. intSendLen 16 and ReDim(16) give indexes 0 to 16; bytes 0 to
                ' 14 are filled, and 15 and 16 stay zero. Bytes 2 and 3 give start register
                ' &H0180, bytes 4 and 5 a count of 4 registers, and byte 6 a byte count of 8,
                ' which matches the four registers at two bytes each.
                ReDim byteSendParam(intSendLen)
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H80                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H4                      'Num of res H
                byteSendParam(6) = &H8                      'Num of res L
                ' Eight elements, indexes 0 to 7, to receive Double2Hex's output.
                ReDim byteSendData(7)
                ' The trimmed text is parsed with CDbl and passed to FncRoundDown together with 2.
                ' The Double result, not the raw text, is what gets encoded. Non-numeric text
                ' throws in CDbl.
                intValue = FncRoundDown(CDbl(Trim(AgcForwardInput.Text)), 2)
                ' Double2Hex fills byteSendData, and all eight bytes are copied in order to frame
                ' bytes 7 through 14.
                Call Double2Hex(intValue, byteSendData)
                byteSendParam(7) = byteSendData(0)
                byteSendParam(8) = byteSendData(1)
                byteSendParam(9) = byteSendData(2)
                byteSendParam(10) = byteSendData(3)
                byteSendParam(11) = byteSendData(4)
                byteSendParam(12) = byteSendData(5)
                byteSendParam(13) = byteSendData(6)
                byteSendParam(14) = byteSendData(7)
                '---------------------------------
                'Read Reg Data
                '---------------------------------
                intReceLen = 7
                ReDim byteReceData(intReceLen)
                blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
                If blnRetCode Then
                    ' The expected register count here is 4 rather than 1, because this request
                    ' wrote four registers.
                    If Not checkWriteWordCount(byteReceData, 4) Then
                        ' Offset 171 names the forward AGC value in the prompt.
                        strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 171)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                        objRet = MsgBox(strRegData, _
                                   CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                                   MSG_TITLE)
                        If objRet = MsgBoxResult.Cancel Then
                            '全コントロール使用可能
                            modifyStateButtonCtrl(Me, 1)
                            '砂時計カーソルクリア
                            Cursor.Current = Cursors.Default
                            '書き込み失敗をステータスバーに表示する
                            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                            Exit Sub
                        End If
                    End If
                Else
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 171)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
                '---------------------------------
            End If

            ' Reverse AGC value, written to start register &H0188 with the same eight-byte layout.
            ' It is sent independently of the forward value whenever Manual is selected and
            ' AgcReverseInput is not blank.
            If AgcCtlManualOption.Checked And Trim(AgcReverseInput.Text) <> "" Then

                '手動制御の極性逆転時指定値設定 (Write, 88H)
                '---------------------------------
                intSendLen = 16
                ReDim byteSendParam(intSendLen)
                byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
                byteSendParam(1) = &H10                     'COMMAND
                byteSendParam(2) = &H1                      'SPEC
                byteSendParam(3) = &H88                     'Adress H
                byteSendParam(4) = &H0                      'Adress L
                byteSendParam(5) = &H4                      'Num of res H
                byteSendParam(6) = &H8                      'Num of res L
                ReDim byteSendData(7)
                ' Parsed and passed to FncRoundDown exactly as for the forward value.
                intValue = FncRoundDown(CDbl(Trim(AgcReverseInput.Text)), 2)
                ' The eight bytes produced here go to frame indexes 7 through 14, just as in the
                ' forward block.
                Call Double2Hex(intValue, byteSendData)
                byteSendParam(7) = byteSendData(0)
                byteSendParam(8) = byteSendData(1)
                byteSendParam(9) = byteSendData(2)
                byteSendParam(10) = byteSendData(3)
                byteSendParam(11) = byteSendData(4)
                byteSendParam(12) = byteSendData(5)
                byteSendParam(13) = byteSendData(6)
                byteSendParam(14) = byteSendData(7)
                '---------------------------------
                'Read Reg Data
                '---------------------------------
                intReceLen = 7
                ReDim byteReceData(intReceLen)
                blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
                If blnRetCode Then
                    ' Again four registers are expected in the reply check.
                    If Not checkWriteWordCount(byteReceData, 4) Then
                        ' Offset 172 names the reverse AGC value in the prompt.
                        strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 172)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                        objRet = MsgBox(strRegData, _
                                   CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                                   MSG_TITLE)
                        If objRet = MsgBoxResult.Cancel Then
                            '全コントロール使用可能
                            modifyStateButtonCtrl(Me, 1)
                            '砂時計カーソルクリア
                            Cursor.Current = Cursors.Default
                            '書き込み失敗をステータスバーに表示する
                            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                            Exit Sub
                        End If
                    End If
                Else
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 172)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
                '---------------------------------
            End If

        End If
        ' Timer write to start register &H0192. One tick box plus non-blank trimmed text gates it,
        ' and it has no Auto or Manual mode.
        If chkTRWaitTim.CheckState = System.Windows.Forms.CheckState.Checked And Trim(txtTRWaitTim.Text) <> "" Then

            '不平衡解析(TR側タイマー設定) (Write, 92H)
            '-----------------------------
            intSendLen = 10
            ReDim byteSendParam(intSendLen)
            byteSendParam(0) = CShort(gstrCommStaitionNo) 'STATION
            byteSendParam(1) = &H10                     'COMMAND
            byteSendParam(2) = &H1                      'SPEC
            byteSendParam(3) = &H92                     'Adress H
            byteSendParam(4) = &H0                      'Adress L
            byteSendParam(5) = &H1                      'Num of res H
            byteSendParam(6) = &H2                      'Num of res L
            ReDim byteSendData(1)
            ' CShort rounds half to even and throws outside the Short range, as in the other
            ' CShort blocks. So "7.5" sends 8 and "6.5" sends 6.
            intIndex = Fix(CShort(Trim(txtTRWaitTim.Text)))
            Call Int16ToByte(intIndex, byteSendData)
            byteSendParam(7) = byteSendData(0)
            byteSendParam(8) = byteSendData(1)
            '-----------------------------
            'Read Reg Data
            '---------------------------------
            intReceLen = 7
            ReDim byteReceData(intReceLen)
            blnRetCode = execProcess(byteSendParam, intSendLen, byteReceData, intReceLen, 0)
            If blnRetCode Then
                If Not checkWriteWordCount(byteReceData, 1) Then
                    ' Offset 4904 names the timer in the prompt.
                    strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4904)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                    objRet = MsgBox(strRegData, _
                               CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                               MSG_TITLE)
                    If objRet = MsgBoxResult.Cancel Then
                        '全コントロール使用可能
                        modifyStateButtonCtrl(Me, 1)
                        '砂時計カーソルクリア
                        Cursor.Current = Cursors.Default
                        '書き込み失敗をステータスバーに表示する
                        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                        Exit Sub
                    End If
                End If
            Else
                strRegData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4904)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4140)) & vbNewLine & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                objRet = MsgBox(strRegData, _
                           CType(CInt(MsgBoxStyle.Question) + MsgBoxStyle.OkCancel, MsgBoxStyle), _
                           MSG_TITLE)
                If objRet = MsgBoxResult.Cancel Then
                    '全コントロール使用可能
                    modifyStateButtonCtrl(Me, 1)
                    '砂時計カーソルクリア
                    Cursor.Current = Cursors.Default
                    '書き込み失敗をステータスバーに表示する
                    StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
                    ' This is the last Cancel exit. Past this block, every path goes on to the
                    ' read-back.
                    Exit Sub
                End If
            End If
            '---------------------------------
        End If
        ' The flag is set only around the following call and cleared straight after it, so it is
        ' True only while the read-back started from here is running.
        mblnWriteFlag = True
        ' The read-back runs on every path that reaches this point, including runs where the user
        ' answered OK to a failure prompt and runs where no box was ticked at all.
        Call ReadParameter_Click(ReadParameter, New System.EventArgs)
        ' The controls are re-enabled only after the read-back returns. The closing status text
        ' uses offset 4000 with gstrModbusErr appended, the same text shown by the Cancel exits.
        mblnWriteFlag = False

        '全コントロール使用可能
        modifyStateButtonCtrl(Me, 1)
        '砂時計カーソルクリア
        Cursor.Current = Cursors.Default
        '書き込み成功をステータスバーに表示する
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr

    End Sub
End Class

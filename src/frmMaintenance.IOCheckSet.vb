' Writes up to four optional maintenance settings to a device, then reads the settings back.
' SetParameter2_Click runs in a fixed order. First it checks authentication, locks the buttons and
' shows a wait cursor, and opens the device. Then it makes one guarded write for each checked
' option: specification, flow option, output check value, and test mode with its two follow-up
' values. Last, it reads the settings back through ReadParameter2_Click. Each write builds an
' eight-byte request, hands it to execProcess and checks the reply with checkWriteWord, and any
' failure asks the user whether to go on. Each early exit after the lock, including EndOnBadValue
' for text that cannot be converted, gives back the buttons and the default cursor.
Option Strict Off
Option Explicit On
Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the write button. The four options are independent, so any mix may be checked. A
    ''' later write still runs after an earlier one failed if the user answers OK to the prompt. A
    ''' box that is checked without a selection or text sends nothing and raises no message.
    ''' </summary>
    Private Sub SetParameter2_Click(ByVal sender As Object, _
                    ByVal e As System.EventArgs) Handles SetParameter2.Click
        ' Request frame. Each block ReDims it again without Preserve, which gives a fresh
        ' zero-filled array of eight bytes (indices 0 to 7), so nothing from the previous request
        ' carries over.
        Dim abytSendMessage() As Byte
        ' Reply buffer. It is ReDimmed to eight bytes before each execProcess call and then passed
        ' to checkWriteWord.
        Dim abytRecvMessage() As Byte
        ' Two-byte buffer that Int16ToByte fills from a signed word typed into a text box. It is
        ' only used by the free-text writes.
        Dim abytData() As Byte
        ' Passed to execProcess as the request count. It is set to 7 for every request in this
        ' handler.
        Dim nCnt As Short
        ' Passed to execProcess as the expected reply count, which is 7 for every request here.
        Dim wRetCnt As Short
        Dim blnResult As Boolean
        ' The value last sent. It is handed to checkWriteWord so the reply can be compared with
        ' it. For test mode it also decides whether the follow-up writes run.
        Dim wData As Integer
        ' Holds the MsgBox answer as Object. Option Strict Off lets it be compared directly with
        ' MsgBoxResult.Cancel.
        Dim ret As Object

        'Authentication Check
        If checkMainteTab(Me, 2) = False Then Exit Sub

        ' The buttons are locked (0) before any device work and unlocked (1) on every exit below.
        ' A return that skipped the unlock would leave the tab disabled.
        modifyStateButtonCtrl(Me, 0)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' The resource key is "str" followed by BASE + 7607. Because + binds tighter than &, the
        ' sum is taken first: if BASE were 1000 the key would be "str8607". Now prefixes the text
        ' with the current date and time.
        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7607)

        '#3872 Open error display alart
        If Device_Open() = False Then
            ' If the open fails, nothing is sent. The message box and the status line both show
            ' the same open-error string instead of the finish text.
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
            Exit Sub
        End If

        '#4666 Checkbox check
        If ChkSpecification.CheckState = System.Windows.Forms.CheckState.Checked And cmbSpecification.SelectedIndex <> -1 Then
            ' Frame layout: byte 0 is the station number, byte 1 is function code 6 (the Modbus
            ' write-single-register code), bytes 2 and 3 are the register address (3, 112) and
            ' bytes 4 and 5 are the value. Bytes 6 and 7 stay zero here.
            nCnt = 7 '#4068 command size
            ReDim abytSendMessage(nCnt)
            ' CShort parses the station-number string. A non-numeric string would throw here,
            ' outside any Try.
            abytSendMessage(0) = CShort(gstrCommStaitionNo)
            abytSendMessage(1) = 6
            abytSendMessage(2) = 3
            abytSendMessage(3) = 112 '#4068
            abytSendMessage(4) = 0
            ' The selected index itself is the value written, so the item order in the list
            ' decides the code sent. For example, picking the third item writes 2, with byte 4 = 0
            ' and byte 5 = 2.
            wData = cmbSpecification.SelectedIndex
            abytSendMessage(5) = CShort(wData)

            wRetCnt = 7 'Data length
            ReDim abytRecvMessage(wRetCnt)

            ' execProcess sends the frame and fills abytRecvMessage. A False result goes to the
            ' Else prompt below instead of the reply check.
            blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

            If blnResult = True Then '#4140 Check sum error
                ' checkWriteWord compares the reply with wData. A False result gives the same
                ' continue-or-stop prompt as a failed exchange.
                If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                    '#2031 @0421 add
                    Dim message As String
                    ' The prompt joins the item label, the error text and, on a new line, the
                    ' question asking whether to continue.
                    message = My.Resources.ResourceManager.GetString("str" & BASE + 7625)
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 7552)
                    message += " "
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                    message += vbNewLine
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                    ' OK falls through to the next checked option. Cancel restores the form and
                    ' ends the handler, so later options are not sent.
                    ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                    '#4140 Sum check YES/NO branching
                    If ret = MsgBoxResult.Cancel Then
                        modifyStateButtonCtrl(Me, 1)
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        ' The finish status appends gstrModbusErr, whatever it holds after the
                        ' last exchange.
                        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                        Exit Sub
                    End If
                End If
            Else '#4140 Check sum error
                '#2031 @0421 add
                Dim message As String
                ' This prompt matches the one above, so the user sees one message whether the
                ' exchange failed or the reply check failed.
                message = My.Resources.ResourceManager.GetString("str" & BASE + 7625)
                message += My.Resources.ResourceManager.GetString("str" & BASE + 7552)
                message += " "
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                message += vbNewLine
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                '#4140 Sum check YES/NO branching
                If ret = MsgBoxResult.Cancel Then
                    modifyStateButtonCtrl(Me, 1)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                    Exit Sub
                End If
            End If
        End If

        '#4666 Checkbox check
        If chkFlowOpt.CheckState = System.Windows.Forms.CheckState.Checked And cmbFlowOpt.SelectedIndex <> -1 Then
            ' Same frame as the specification write, with register low byte 108. Byte 4 is not
            ' assigned, but the ReDim left it zero, so the index still goes out with a zero high
            ' byte.
            nCnt = 7 '#4068 command size
            ReDim abytSendMessage(nCnt)
            abytSendMessage(0) = CShort(gstrCommStaitionNo)
            abytSendMessage(1) = 6
            abytSendMessage(2) = 3
            abytSendMessage(3) = 108 '#4068
            wData = cmbFlowOpt.SelectedIndex
            abytSendMessage(5) = CShort(wData)

            wRetCnt = 7 'Data length
            ReDim abytRecvMessage(wRetCnt)

            ' A failed exchange goes to the Else prompt. A completed one is checked against wData,
            ' which holds the flow-option index.
            blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

            If blnResult = True Then '#4140 Check sum error
                If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                    '#2031 @0421 add
                    Dim message As String
                    ' The label is the flow-option text. The rest of the prompt and the Cancel
                    ' handling match the specification block.
                    message = My.Resources.ResourceManager.GetString("str" & BASE + 3810) '#3810 FLOW OPTION
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 7552)
                    message += " "
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                    message += vbNewLine
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                    ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                    '#4140 Sum check YES/NO branching
                    If ret = MsgBoxResult.Cancel Then
                        modifyStateButtonCtrl(Me, 1)
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                        Exit Sub
                    End If
                End If
            Else '#4140 Check sum error
                '#2031 @0421 add
                Dim message As String
                message = My.Resources.ResourceManager.GetString("str" & BASE + 3810) '#3810 FLOW OPTION
                message += My.Resources.ResourceManager.GetString("str" & BASE + 7552)
                message += " "
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                message += vbNewLine
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                '#4140 Sum check YES/NO branching
                If ret = MsgBoxResult.Cancel Then
                    modifyStateButtonCtrl(Me, 1)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                    Exit Sub
                End If
            End If
        End If

        '#4666 Checkbox check
        If chkIOutCheck.CheckState = System.Windows.Forms.CheckState.Checked And Trim(txtIOutCheck.Text) <> "" Then
            ' Output check value from free text. Unlike the combo writes, both value bytes come
            ' from Int16ToByte, so signed values from -32768 to 32767 can be sent.
            nCnt = 7 'command size
            ReDim abytSendMessage(nCnt)
            abytSendMessage(0) = CShort(gstrCommStaitionNo)
            abytSendMessage(1) = 6 '#4070
            abytSendMessage(2) = 3 '#4070
            abytSendMessage(3) = 202 '#4070
            ' A fresh two-byte buffer is made for this value.
            ReDim abytData(1)

            ' Non-numeric text throws InvalidCastException here. Values outside -32768 to 32767
            ' throw OverflowException at CShort. Either one ends the method with the state restored.
            Try
                ' CInt also accepts decimal text and rounds half to even: "12.5" becomes 12 and
                ' "13.5" becomes 14, so such entries are sent rounded rather than rejected.
                wData = CInt(Trim(txtIOutCheck.Text))
                Int16ToByte(CShort(wData), abytData) '#4071
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                ' EndOnBadValue shows the exception text and restores the form. Exit Sub then
                ' skips every later option and the read-back.
                EndOnBadValue(ex)
                Exit Sub
            End Try

            ' Bytes 4 and 5 take the buffer in whatever order Int16ToByte wrote it.
            abytSendMessage(4) = abytData(0)
            abytSendMessage(5) = abytData(1)

            wRetCnt = 7 'Data length
            ReDim abytRecvMessage(wRetCnt)

            blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

            If blnResult = True Then '#4140 Check sum error
                ' checkWriteWord gets the whole Integer in wData. At this point that value is
                ' known to fit in a Short.
                If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                    '#2031 @0421 add
                    Dim message As String
                    ' The label here is built from two strings joined by a space, unlike the
                    ' one-string labels of the combo writes.
                    message = My.Resources.ResourceManager.GetString("str" & BASE + 490) '#490 Parameter
                    message += " "
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 7546)
                    message += " "
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                    message += vbNewLine
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                    ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                    '#4140 Sum check YES/NO branching
                    If ret = MsgBoxResult.Cancel Then
                        modifyStateButtonCtrl(Me, 1)
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                        Exit Sub
                    End If
                End If
            Else '#4140 Check sum error
                '#2031 @0421 add
                Dim message As String
                message = My.Resources.ResourceManager.GetString("str" & BASE + 490) '#490 Parameter
                message += " "
                message += My.Resources.ResourceManager.GetString("str" & BASE + 7546)
                message += " "
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4140) '#4140 Checksum Erroe
                message += vbNewLine
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                '#4140 Sum check YES/NO branching
                If ret = MsgBoxResult.Cancel Then
                    modifyStateButtonCtrl(Me, 1)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                    Exit Sub
                End If
            End If
        End If

        '#4666 Checkbox check
        If chkTestMode.CheckState = System.Windows.Forms.CheckState.Checked And cmbTestMode.SelectedIndex <> -1 Then

            nCnt = 7 '#4068 command size
            ReDim abytSendMessage(nCnt)
            abytSendMessage(0) = CShort(gstrCommStaitionNo)
            abytSendMessage(1) = 6
            abytSendMessage(2) = 3
            ' Test mode uses register low byte 204 and, like the other combo writes, sends the
            ' selected index as the value.
            abytSendMessage(3) = 204 '#4068
            abytSendMessage(4) = 0
            wData = cmbTestMode.SelectedIndex
            abytSendMessage(5) = CShort(wData)

            wRetCnt = 7 'Data length
            ReDim abytRecvMessage(wRetCnt)

            blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

            If blnResult = True Then '#4140 Check sum error
                If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                    '#2031 @0421 add
                    Dim message As String
                    ' The whole prompt is built in one expression here, with a line break before
                    ' the continue question.
                    message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                    message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                    ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                    '#4140 Sum check YES/NO branching
                    If ret = MsgBoxResult.Cancel Then
                        modifyStateButtonCtrl(Me, 1)
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                        Exit Sub
                    End If
                End If

                '@0407 mod start
                If wData = 1 Then
                    ' The test data (register low byte 206) is sent only when its box has text. An
                    ' empty box skips it without a prompt.
                    If Trim(txtTestData.Text) <> "" Then
                        nCnt = 7 'command size
                        ReDim abytSendMessage(nCnt)
                        abytSendMessage(0) = CShort(gstrCommStaitionNo)
                        abytSendMessage(1) = 6 '#4070
                        abytSendMessage(2) = 3 '#4070
                        abytSendMessage(3) = 206 '#4072
                        ReDim abytData(1)

                        Try
                            ' wData is reused. From here on it holds the test data value, which
                            ' the reply check needs; the index check above is already done.
                            wData = CInt(Trim(txtTestData.Text)) '#4071
                            Int16ToByte(CShort(wData), abytData) '#4071
                        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                            EndOnBadValue(ex)
                            Exit Sub
                        End Try

                        abytSendMessage(4) = abytData(0)
                        abytSendMessage(5) = abytData(1)

                        wRetCnt = 7 'Data length
                        ReDim abytRecvMessage(wRetCnt)

                        blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

                        If blnResult = True Then '#4140 Check sum error
                            If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                                '#2031 @0421 add
                                Dim message As String
                                ' The label adds the test-data text between the test-mode text and
                                ' the error text.
                                message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 2040) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                                '#4140 Sum check YES/NO branching
                                If ret = MsgBoxResult.Cancel Then
                                    modifyStateButtonCtrl(Me, 1)
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                                    Exit Sub
                                End If
                            End If
                        Else '#4140 Check sum error
                            '#2031 @0421 add
                            Dim message As String
                            message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 2040) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                            message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                            ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                            '#4140 Sum check YES/NO branching
                            If ret = MsgBoxResult.Cancel Then
                                modifyStateButtonCtrl(Me, 1)
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                                Exit Sub
                            End If
                        End If
                    End If
                    ' This write does not depend on the test-data write. It runs whenever its own
                    ' box has text, even after the user picked OK on a failed test-data write.
                    If Trim(txtTrac.Text) <> "" Then
                        nCnt = 7 'command size
                        ReDim abytSendMessage(nCnt)
                        abytSendMessage(0) = CShort(gstrCommStaitionNo)
                        abytSendMessage(1) = 6 '#4070
                        abytSendMessage(2) = 3 '#4070
                        ' Register low byte 208. The value handling is the same as for the test
                        ' data.
                        abytSendMessage(3) = 208 '#4072
                        ReDim abytData(1)

                        Try
                            ' Same conversion rules as the other text fields. Bad text ends the
                            ' handler through EndOnBadValue before anything is sent.
                            wData = CInt(Trim(txtTrac.Text)) '#4071
                            Int16ToByte(CShort(wData), abytData) '#4071
                        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                            EndOnBadValue(ex)
                            Exit Sub
                        End Try

                        abytSendMessage(4) = abytData(0)
                        abytSendMessage(5) = abytData(1)

                        wRetCnt = 7 'Data length
                        ReDim abytRecvMessage(wRetCnt)

                        blnResult = execProcess(abytSendMessage, nCnt, abytRecvMessage, wRetCnt, 0) 'mod #4067 20100414

                        If blnResult = True Then '#4140 Check sum error
                            If checkWriteWord(abytRecvMessage, wData, 0) = False Then
                                '#2031 @0421 add
                                Dim message As String
                                ' The label adds the text at key 860 between the test-mode text
                                ' and the error text.
                                message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 860) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                                '#4140 Sum check YES/NO branching
                                If ret = MsgBoxResult.Cancel Then
                                    modifyStateButtonCtrl(Me, 1)
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                                    Exit Sub
                                End If
                            End If
                        Else '#4140 Check sum error
                            '#2031 @0421 add
                            Dim message As String
                            message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 860) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                            message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                            ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                            '#4140 Sum check YES/NO branching
                            If ret = MsgBoxResult.Cancel Then
                                modifyStateButtonCtrl(Me, 1)
                                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                                Exit Sub
                            End If
                        End If
                    End If
                End If
                '@0407 mod end
            Else '#4140 Check sum error
                '#2031 @0421 add
                Dim message As String
                ' A failed test-mode exchange shows this prompt and skips both follow-up writes,
                ' even if the user picks OK.
                message = My.Resources.ResourceManager.GetString("str" & BASE + 850) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 4140) + vbNewLine '#4140 Checksum Erroe
                message += My.Resources.ResourceManager.GetString("str" & BASE + 4170) '#4170 Continue request
                ret = MsgBox(message, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                '#4140 Sum check YES/NO branching
                If ret = MsgBoxResult.Cancel Then
                    modifyStateButtonCtrl(Me, 1)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
                    Exit Sub
                End If
            End If
        End If

        ' mblnWriteFlag is raised only around this call, so it is True just while
        ' ReadParameter2_Click runs from here. The read-back runs even when no option was checked.
        mblnWriteFlag = True
        ' Passes ReadParameter2 as the sender with empty EventArgs, as if the read button had been
        ' clicked.
        ReadParameter2_Click(ReadParameter2, New System.EventArgs)
        mblnWriteFlag = False

        ' The form is restored after the read-back, so the buttons end unlocked and the cursor is
        ' back to default, whatever state the read-back left.
        modifyStateButtonCtrl(Me, 1)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish

    End Sub

    ''' <summary>
    ''' Ends SetParameter2_Click on a text that is no number or does not fit a word: shows why and
    ''' gives the buttons, cursor and status back as the handler's other exits do.
    ''' </summary>
    Private Sub EndOnBadValue(ByVal ex As Exception)
        ' ex.Message comes from the conversion exception, so the user sees the runtime's own text
        ' for the bad entry.
        MsgBox(ex.Message, MsgBoxStyle.Critical, MSG_TITLE)
        modifyStateButtonCtrl(Me, 1)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Same finish status as the Cancel exits. gstrModbusErr may still hold text from an
        ' earlier write in this run.
        Me.StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7608) & " " & gstrModbusErr '#7608 Finish
    End Sub

End Class

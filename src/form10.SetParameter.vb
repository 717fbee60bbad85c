' Writes the settings picked on this form to a device over Modbus and then reads them all back.
' SetParameter_Click checks the tab with checkForm10Tab and locks the form's controls with
' modifyStateButtonCtrl(Me, 0). It then opens the link with Device_Open. Each ticked section
' builds a function 16 request in sCommBuff, sends it through execProcess and checks the reply in
' sCommBuff2 with checkWriteWordCount. If a write fails, the user is asked whether to go on;
' Cancel unlocks the form and stops, and writes already made stay in place. After the last
' section, ReadParameter_Click runs while mblnWriteFlag is True, and then the form is unlocked.
Option Strict Off
Option Explicit On
Partial Friend Class form10
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The sections run in a fixed order from top to bottom, and each one stands alone. A section
	''' whose checkbox is clear, or whose input text or combo selection is empty, sends nothing. The
	''' normal end and each Cancel exit call modifyStateButtonCtrl(Me, 1) and restore the default
	''' cursor, so the lock taken near the start is released. The tab check is the one early return
	''' that does neither, because it runs before the lock is taken. The device is never asked for
	''' values before writing; the only read is the read-back at the end.
	''' </summary>
	Private Sub SetParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetParameter.Click
		
		' These hold the request frame, the reply frame and the value bytes. Each write rebuilds
		' them with ReDim without Preserve, which fills the new array with zeros. Bytes from an
		' earlier, longer frame therefore cannot carry over into a shorter one that follows it.
		Dim sCommBuff(), sCommBuff2(), DATA_BUFF() As Byte
		' Both are upper bounds used by ReDim and also passed to execProcess. lngListenLen is 10
		' for a one-register request (an 11-byte array) and 16 for a four-register request (a
		' 17-byte array). sLength is set to 7 before every write, which gives an 8-byte reply
		' buffer.
		Dim sLength, lngListenLen As Short
		' Holds the result of execProcess. False means there is no usable reply, and it leads to
		' the same continue-or-cancel dialog as a reply that fails checkWriteWordCount.
		Dim blnRecValid As Boolean
		' Holds a whole number after Fix has removed the fraction, ready for Int16ToByte to split
		' into the two register bytes.
		Dim lngRegValue As Integer
		' Receives the MsgBox answer. Only Cancel is tested, so any other answer carries on with
		' the next write.
		Dim iRtn As Short
		' Holds the floating value for the four-register writes, after FncRoundDown and before
		' Double2Hex turns it into eight bytes.
		Dim dbl32Value As Double
		Dim iTabIndex As Short
		Dim sMsg As String
		
		' Tab index 1 is passed to checkForm10Tab. A False result ends the handler before the
		' controls are locked, the cursor changes or the device is opened, so that path has
		' nothing to undo.
		iTabIndex = 1
		If checkForm10Tab(Me, iTabIndex) = False Then
			Exit Sub
		End If
		'設定中はコントロールの操作を禁止
		modifyStateButtonCtrl(Me, 0)
		
		' The wait cursor is set only after the controls are locked. Every exit below sets it back
		' to Default in the same place where it calls modifyStateButtonCtrl(Me, 1).
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' The status bar shows the current time followed by the resource string at key BASE +
		' 3990, replacing whatever text the previous run left there.
		StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3990))
		
		' Device_Open must succeed before any frame is built. On failure, the same resource string
		' (key BASE + 3950) goes to the critical message box and the status bar. The lock and the
		' cursor are released before returning.
		If Device_Open() = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3950)), MsgBoxStyle.Critical)
			modifyStateButtonCtrl(Me, 1)
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
			Exit Sub
		End If
		
		
		'==============================================
		'風速制御の設定
		'==============================================
		If WedgeVelCheck.CheckState = CheckState.Checked Then
			' Upper bound 10 gives an 11-byte array. Indices 0 to 8 are filled below; 9 and 10 are
			' never written by this handler and are still zero when the array reaches execProcess.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			'楔自動管理
			If WedgeVelCtlAutoOption.Checked Then
				' The mode string, declared outside this handler, is changed before the frame is
				' sent. It already reads "0" even if the write then fails or the user cancels. If
				' neither option button is checked, it keeps its old value.
				gsWedgeVelCtl = "0"
				' Byte 0 is the station number. The global text goes through CShort and is then
				' narrowed to Byte, which Option Strict Off allows without a cast. The text must
				' therefore be numeric and come to a whole number from 0 to 255, or the conversion
				' throws before anything is sent.
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				' Byte 1 is Modbus function code 16 (&H10), write multiple registers. Every write
				' in this handler uses it, including the ones that write a single register.
				sCommBuff(1) = &H10s
				' Bytes 2 and 3 are the start register address, high byte first: 1 * 256 + 180 =
				' 436 for the wedge mode register.
				sCommBuff(2) = 1
				sCommBuff(3) = 180
				' Bytes 4 and 5 are the register count, high byte first: 0 and 1 mean one
				' register. Byte 6 is the byte count of the data that follows, two bytes per
				' register.
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				' For the value bytes, the high byte is 0 and the low byte is CShort of the mode
				' string. The register therefore receives 0 for automatic or 1 for manual.
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsWedgeVelCtl)
				'風速制御遠隔設定
			ElseIf WedgeVelCtlManualOption.Checked Then 
				' Choosing manual sets the string to "1". Apart from that, the frame is the same
				' byte for byte as in the automatic branch; only byte 8 differs.
				gsWedgeVelCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 180
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsWedgeVelCtl)
			End If
			' Bound 7 gives an 8-byte reply buffer. That fits the fixed-size reply to function 16,
			' which echoes the station, the function, the start address and the register count,
			' whatever the request's length.
			sLength = 7
			ReDim sCommBuff2(sLength)
			' Sends the request and fills sCommBuff2 with the reply. The fifth argument is 0 in
			' every call in this handler.
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' The message is the item name for this section (key BASE + 6607) followed by
					' two shared strings. Only the first key changes from section to section,
					' which is what tells the user which item failed.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6607)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					' OK leaves this block and moves on to the next step. A failed item is
					' skipped, not retried.
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					' Cancel stops the run: the form is unlocked, the cursor is reset and the
					' status bar shows the BASE + 4000 string followed by gstrModbusErr. Items
					' written earlier in this run are not undone, and the read-back at the end is
					' skipped.
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				' Reached when execProcess itself returns False. The dialog, its key and its
				' choices are the same as for a rejected reply.
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6607)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'風速制御手動設定、且つ値が入っていたら
			If WedgeVelCtlManualOption.Checked = True AndAlso Trim(WedgeVelInput.Text) <> "" Then
				' The value write runs only in manual mode and only when the text is not blank. It
				' comes after the mode write above, or after the user chose OK on that write's
				' failure, so the device gets the mode before the value. In automatic mode no
				' value is sent even if the box holds text.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 182 = 438, two above the mode register at 436.
				sCommBuff(3) = 182
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				' Two bytes for one 16-bit register; Int16ToByte fills indices 0 and 1.
				ReDim DATA_BUFF(1)
				' Fix drops any fraction, so "12.5" and "12.7" give 12 and "-2.7" gives -2. Text
				' that is not numeric raises InvalidCastException, and a value outside -32768 to
				' 32767 raises OverflowException at Int16ToByte.
				lngRegValue = Fix(CDbl(Trim(WedgeVelInput.Text)))
				Int16ToByte(lngRegValue, DATA_BUFF)
				' DATA_BUFF(0) goes into byte 7, where the mode write puts its high byte 0, and
				' DATA_BUFF(1) goes into byte 8.
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				' The request and reply sizes match the mode write; only the address and the value
				' bytes differ.
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' A failure here names the value item (key BASE + 600) instead of the mode
						' item used above, so the two failures can be told apart.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 600)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 600)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		
		'==============================================
		'流速制御の設定
		'==============================================
		If PipeVelCheck.CheckState = CheckState.Checked Then
			' Same two-step pattern as the wedge section: a mode register first, then an optional
			' value register. Each is a one-register write with its own continue-or-cancel check.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			'管路自動管理
			If PipeVelCtlAutoOption.Checked Then
				' The pipe mode string is set before sending, as with the wedge mode, and stays
				' set if the write fails.
				gsPipeVelCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The mode register address is 1 * 256 + 184 = 440.
				sCommBuff(3) = 184
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsPipeVelCtl)
				'管路手動設定
			ElseIf PipeVelCtlManualOption.Checked Then 
				gsPipeVelCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 184
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsPipeVelCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Pipe mode failures are reported with key BASE + 6608 in both the
					' rejected-reply branch and the no-reply branch.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6608)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6608)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'管路手動設定、且つ値が入っていたら
			If PipeVelCtlManualOption.Checked = True AndAlso Trim(PipeVelInput.Text) <> "" Then
				' A manual pipe value with non-blank text goes to 1 * 256 + 186 = 442, the
				' register after 440 in steps of two.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 186
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				ReDim DATA_BUFF(1)
				' Same Fix and exceptions as the wedge speed value. Blank text is
				' excluded by the condition, so it never reaches this conversion.
				lngRegValue = Fix(CDbl(Trim(PipeVelInput.Text)))
				' Int16ToByte splits the truncated whole number into the two value bytes copied
				' just below.
				Call Int16ToByte(lngRegValue, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' Pipe value failures use key BASE + 2050.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2050)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2050)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		
		'==============================================
		'ライニング速度制御の設定
		'==============================================
		If LiningVelCheck.CheckState = CheckState.Checked Then
			' The lining mode register is at 1 * 256 + 188 = 444 and the value register is at 446.
			' The layout and the order of the two writes match the sections above.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If LiningVelCtlAutoOption.Checked Then
				' gsLiningVelCtl is set to "0" before sending and keeps that value even if the
				' write fails.
				gsLiningVelCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 188
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsLiningVelCtl)
				'ライニング速度制御手動設定
			ElseIf LiningVelCtlManualOption.Checked Then 
				gsLiningVelCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 188
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsLiningVelCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			' This is the lining mode write. Both of its failure branches use key BASE + 1100.
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1100)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1100)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'ライニング速度制御手動設定、且つ値が入っていたら
			If LiningVelCtlManualOption.Checked = True AndAlso Trim(LiningVelInput.Text) <> "" Then
				' The value write starts here, at address 1 * 256 + 190 = 446.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 190
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				ReDim DATA_BUFF(1)
				' Same Fix rule as the other integer values: "7.5" gives 7.
				lngRegValue = Fix(CDbl(Trim(LiningVelInput.Text)))
				Call Int16ToByte(lngRegValue, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' The value write uses key BASE + 1100 again, the same item text as the
						' lining mode write, so the dialog reads the same for either failure.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1100)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1100)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		'==============================================
		'流量制御の設定
		'==============================================
		If FldVelCheck.CheckState = CheckState.Checked Then
			' Flow section: the mode register is at 1 * 256 + 192 = 448 and the optional value
			' register at 450, with the same write-then-check pattern.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If FldVelCtlAutoOption.Checked Then
				' Automatic flow mode sets the string to "0" before the frame is sent.
				gsFldVelCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 192
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsFldVelCtl)
			ElseIf FldVelCtlManualOption.Checked Then 
				gsFldVelCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 192
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsFldVelCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Both flow writes, mode and value, report failures with key BASE + 2200.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2200)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2200)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			' Runs only in manual mode with non-blank flow text; the mode write above has already
			' been attempted by then.
			If FldVelCtlManualOption.Checked = True AndAlso Trim(FldVelInput.Text) <> "" Then
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 194 = 450.
				sCommBuff(3) = 194
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				ReDim DATA_BUFF(1)
				' Fix drops the fraction: "20.5" gives 20.
				lngRegValue = Fix(CDbl(Trim(FldVelInput.Text)))
				Call Int16ToByte(lngRegValue, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2200)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2200)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		'==============================================
		'振動幅データの統計周期
		'==============================================
		If SensorSendFCheck.CheckState = CheckState.Checked Then
			' The mode part uses the same one-register frame as before. Only the value part below
			' is different, because it writes four registers.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			'自動管理
			If SensorSendFCtlAutoOption.Checked Then
				
				gsSendFreqCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The mode register address is 1 * 256 + 198 = 454.
				sCommBuff(3) = 198
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSendFreqCtl)
				
				'手動設定
			ElseIf SensorSendFCtlManualOption.Checked Then
				
				gsSendFreqCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 198
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSendFreqCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures for this section use key BASE + 6611.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6611)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6611)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'手動設定、且つ値が入っていたら
			If SensorSendFCtlManualOption.Checked = True AndAlso Trim(SensorSendFInput.Text) <> "" Then
				' Four-register write: upper bound 16 gives a 17-byte array. Indices 0 to 14 are
				' filled below, and 15 and 16 stay zero, the same two unwritten trailing slots as
				' in the one-register frames.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 200 = 456, so the eight data bytes cover
				' registers 456 to 459.
				sCommBuff(3) = 200
				sCommBuff(4) = 0
				' Bytes 4 and 5 give a count of four registers, and byte 6 gives a byte count of 8
				' (4 * 2).
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				' Eight value bytes, filled by Double2Hex.
				ReDim DATA_BUFF(7)
				' The text is kept as a Double and is not passed through Fix, unlike the 16-bit
				' fields.
				dbl32Value = CDbl(Trim(SensorSendFInput.Text))
				' FncRoundDown gets 3 as its digit argument here. SampleFInput, SdInput and the
				' three limit fields pass 2, while PrfInput and txtFluidTemp pass 0.
				dbl32Value = FncRoundDown(dbl32Value, 3)
				' Double2Hex writes the eight-byte form of the value into DATA_BUFF.
				Call Double2Hex(dbl32Value, DATA_BUFF)
				' The eight bytes are copied in index order into bytes 7 to 14, DATA_BUFF(0)
				' first. The byte order on the wire is therefore whatever order Double2Hex
				' produced.
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				' The reply buffer stays at 8 bytes for a four-register write, because the reply
				' to function 16 is the same size whatever the count.
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Value failures for this section use key BASE + 1760.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1760)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1760)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		'==============================================
		'振動幅データの統計周期
		'==============================================
		If SensorCyclePulseCheck.CheckState = CheckState.Checked AndAlso SensorCyclePulseCombo.SelectedIndex <> -1 Then
			' Runs only when the box is ticked and the combo has a selection; SelectedIndex -1
			' (nothing chosen) skips the write. This section has no mode register, only one value
			' write.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 208 = 464.
			sCommBuff(3) = 208
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			sCommBuff(7) = 0
			' The combo's zero-based index is sent as the value, so reordering the combo items
			' changes what is written. The high byte is 0, so only indexes 0 to 255 fit into byte
			' 8.
			sCommBuff(8) = CShort(SensorCyclePulseCombo.SelectedIndex)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 1740.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1740)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1740)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'流量の統計周期
		'==============================================
		If SampleFCheck.CheckState = CheckState.Checked Then
			' Sample section: the mode register is at 1 * 256 + 210 = 466, followed by an optional
			' four-register value at 468.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If SampleFCtlAutoOption.Checked Then
				
				' The sample mode string is set to "0" before sending.
				gsSampleFreqCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 210
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSampleFreqCtl)
				
				''サンプル流量遠隔設定
			ElseIf SampleFCtlManualOption.Checked Then 
				
				gsSampleFreqCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 210
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSampleFreqCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures use key BASE + 6612.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6612)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6612)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			''サンプル流量遠隔設定且つ値が入っていたら
			If SampleFCtlManualOption.Checked = True AndAlso Trim(SampleFInput.Text) <> "" Then
				' Four-register value write for the sample field, with the same frame layout as
				' the SensorSendFInput value above.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 212 = 468, covering registers 468 to 471.
				sCommBuff(3) = 212
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				dbl32Value = CDbl(Trim(SampleFInput.Text))
				' The digit argument is 2 for this field, compared with 3 for SensorSendFInput.
				dbl32Value = FncRoundDown(dbl32Value, 2)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Value failures use key BASE + 620.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 620)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 620)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
			
		End If
		
		'==============================================
		'標準偏差の統計周期
		'==============================================
		If SdCheck.CheckState = CheckState.Checked Then
			' Same pattern again: the mode register is at 1 * 256 + 222 = 478, with an optional
			' four-register value at 480.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If SdCtlAutoOption.Checked Then
				
				' gsSdCtl is changed before the frame is sent, so it keeps the new value even if
				' the write fails.
				gsSdCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 222
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSdCtl)
				
				''遠隔設定
			ElseIf SdCtlManualOption.Checked Then 
				
				gsSdCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 222
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsSdCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures use key BASE + 6613.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6613)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6613)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'遠隔設定且つ値が入っていたら
			If SdCtlManualOption.Checked = True AndAlso Trim(SdInput.Text) <> "" Then
				' The value is written only in manual mode and only when SdInput is not blank.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 224 = 480, covering registers 480 to 483.
				sCommBuff(3) = 224
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				dbl32Value = CDbl(Trim(SdInput.Text))
				' The digit argument is 2, the same as for the sample value.
				dbl32Value = FncRoundDown(dbl32Value, 2)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Value failures use key BASE + 1400.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1400)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1400)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
			
		End If
		
		'==============================================
		' 進度制御の設定 2005-12-22追加
		'==============================================
		If PrfCheck.CheckState = CheckState.Checked Then
			' PrfCheck section: the mode register is at 1 * 256 + 234 = 490, with an optional
			' four-register value at 492.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			'進度管理
			If PrfCtlAutoOption.Checked Then
				
				' gsPrfCtl is set before sending, like the other mode strings.
				gsPrfCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 234
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsPrfCtl)
				
				
				''進度管理
			ElseIf PrfCtlManualOption.Checked Then 
				
				gsPrfCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 234
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsPrfCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures use key BASE + 6614.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6614)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6614)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			' Four-register value write for PrfInput, sent only in manual mode when the text is
			' not blank.
			If PrfCtlManualOption.Checked = True AndAlso Trim(PrfInput.Text) <> "" Then
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 236 = 492, covering registers 492 to 495.
				sCommBuff(3) = 236
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				' Conversion and FncRoundDown happen on one line here, with digit argument 0. Even
				' so, the result goes out as eight bytes from Double2Hex, not as a 16-bit integer.
				dbl32Value = FncRoundDown(CDbl(Trim(PrfInput.Text)), 0)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Value failures use key BASE + 1300.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1300)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1300)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		'==============================================
		'進度データの更新周期
		'==============================================
		If RepeatPRFCheck.CheckState = CheckState.Checked AndAlso Trim(RepeatPRFInput.Text) <> "" Then
			' A single value write with no mode register. It runs only when the box is ticked and
			' the text is not blank.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 244 = 500.
			sCommBuff(3) = 244
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			ReDim DATA_BUFF(1)
			' Fix drops the fraction: "0.5" gives 0 and "1.5" gives 1.
			lngRegValue = Fix(CDbl(Trim(RepeatPRFInput.Text)))
			' Int16ToByte splits the truncated value into the two bytes that go into positions 7
			' and 8.
			Call Int16ToByte(lngRegValue, DATA_BUFF)
			sCommBuff(7) = DATA_BUFF(0)
			sCommBuff(8) = DATA_BUFF(1)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 3720.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3720)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3720)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'チャンネル番号の制御
		'==============================================
		If ChannelCheck.CheckState = CheckState.Checked Then
			' Channel section: the mode register is at 1 * 256 + 246 = 502. In manual mode a value
			' taken from the combo follows at 504.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If ChannelCtlAutoOption.Checked Then
				
				' gsChannelNoCtl is set before sending and stays set if the write fails.
				gsChannelNoCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 246
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsChannelNoCtl)
				
			ElseIf ChannelCtlManualOption.Checked Then 
				
				gsChannelNoCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 246
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsChannelNoCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures use key BASE + 6615.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6615)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6615)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'遠隔設定且つ値が入っていたら
			If ChannelCtlManualOption.Checked = True AndAlso ChannelCombo.SelectedIndex <> -1 Then
				' Unlike the text-driven sections, this manual value depends on ChannelCombo
				' having a selection, not on non-blank text.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				' The start address is 1 * 256 + 248 = 504.
				sCommBuff(3) = 248
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				' The zero-based combo index is written as the value, so changing the item order
				' in ChannelCombo changes what is sent.
				sCommBuff(8) = CShort(ChannelCombo.SelectedIndex)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' Value failures use key BASE + 840.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 840)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 840)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
		End If
		
		'==============================================
		'積分時間移動平均値の設定 2005-12-15追加
		'==============================================
		If IntegralCheck.CheckState = CheckState.Checked AndAlso IntegralCombo.SelectedIndex <> -1 Then
			' A single write driven by the combo. It is skipped when the box is clear or
			' IntegralCombo has no selection.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 250 = 506.
			sCommBuff(3) = 250
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			sCommBuff(7) = 0
			' The selected index is sent as the low byte, with 0 as the high byte.
			sCommBuff(8) = CShort(IntegralCombo.SelectedIndex)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 1330.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1330)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1330)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'フェーズ時間制御の設定
		'==============================================
		If PhaseCheck.CheckState = CheckState.Checked AndAlso PhaseCombo.SelectedIndex <> -1 Then
			' The same kind of single combo-driven write as the integral section, using
			' PhaseCombo.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 252 = 508.
			sCommBuff(3) = 252
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			sCommBuff(7) = 0
			sCommBuff(8) = CShort(PhaseCombo.SelectedIndex)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 1180.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1180)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1180)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'振動センサ較正設定
		'==============================================
		If GainCheck.CheckState = CheckState.Checked Then
			' Gain section: the mode register is at 1 * 256 + 254 = 510. In manual mode up to two
			' separate value writes follow, each checked and confirmed on its own.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			
			If GainCtlAutoOption.Checked Then
				
				' gsGainCtl is set to "0" before the frame is sent.
				gsGainCtl = "0"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 254
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsGainCtl)
				
			ElseIf GainCtlManualOption.Checked Then 
				
				gsGainCtl = "1"
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 1
				sCommBuff(3) = 254
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				sCommBuff(7) = 0
				sCommBuff(8) = CShort(gsGainCtl)
			End If
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Mode failures use key BASE + 6616.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6616)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6616)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
			
			'0gain
			If GainCtlManualOption.Checked = True AndAlso Trim(SgainInput.Text) <> "" Then
				' First value write, driven by SgainInput. It does not depend on EgainInput, so
				' either value may be sent on its own.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				' The address high byte becomes 2 here: 2 * 256 + 0 = 512, the next register after
				' 510 in steps of two.
				sCommBuff(2) = 2
				sCommBuff(3) = 0
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				ReDim DATA_BUFF(1)
				' Fix drops the fraction: "3.5" gives 3. A value outside -32768 to 32767 raises
				' OverflowException.
				lngRegValue = Fix(CDbl(Trim(SgainInput.Text)))
				Call Int16ToByte(lngRegValue, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' Failures use key BASE + 6617.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6617)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6617)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
			
			'Egain
			If GainCtlManualOption.Checked = True AndAlso Trim(EgainInput.Text) <> "" Then
				' Second value write, driven by EgainInput. It runs after the first one whether or
				' not the first succeeded, unless the user chose Cancel.
				lngListenLen = 10
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				' The start address is 2 * 256 + 2 = 514.
				sCommBuff(2) = 2
				sCommBuff(3) = 2
				sCommBuff(4) = 0
				sCommBuff(5) = 1
				sCommBuff(6) = 2
				ReDim DATA_BUFF(1)
				' Fix truncates toward zero, so "-1.9" gives -1, just as positive fractions are
				' dropped for SgainInput.
				lngRegValue = Fix(CDbl(Trim(EgainInput.Text)))
				Call Int16ToByte(lngRegValue, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 1) = False Then
						' Failures use key BASE + 6618.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6618)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6618)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			End If
			
		End If
		
		'==============================================
		'流速ライン水温の設定
		'==============================================
		If chkFluidTemp.CheckState = CheckState.Checked AndAlso Trim(txtFluidTemp.Text) <> "" Then
			' A four-register write with no mode register, sent only when the box is ticked and
			' txtFluidTemp is not blank.
			lngListenLen = 16
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 172 = 428, lower than the mode registers written
			' earlier; the sections are not ordered by address.
			sCommBuff(3) = 172
			sCommBuff(4) = 0
			sCommBuff(5) = 4
			sCommBuff(6) = 8
			ReDim DATA_BUFF(7)
			' The digit argument is 0, as for PrfInput, and the value still goes out as eight
			' bytes.
			dbl32Value = FncRoundDown(CDbl(Trim(txtFluidTemp.Text)), 0)
			Call Double2Hex(dbl32Value, DATA_BUFF)
			sCommBuff(7) = DATA_BUFF(0)
			sCommBuff(8) = DATA_BUFF(1)
			sCommBuff(9) = DATA_BUFF(2)
			sCommBuff(10) = DATA_BUFF(3)
			sCommBuff(11) = DATA_BUFF(4)
			sCommBuff(12) = DATA_BUFF(5)
			sCommBuff(13) = DATA_BUFF(6)
			sCommBuff(14) = DATA_BUFF(7)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 4) = False Then
					' Failures use key BASE + 2190.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2190)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 2190)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'センサモード設定: 0:標準、1:自動校正
		'==============================================
		If chkSensorMode.CheckState = CheckState.Checked AndAlso cmbSensorMode.SelectedIndex <> -1 Then
			' A single write driven by the combo; the selected index of cmbSensorMode is sent
			' unchanged as the register value.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 166 = 422.
			sCommBuff(3) = 166
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			sCommBuff(7) = 0
			sCommBuff(8) = CShort(cmbSensorMode.SelectedIndex)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 7589.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 7589)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 7589)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'==============================================
		'センサ種類の設定　0:渦流、1:自動羅針
		'==============================================
		If chkSensorKind.CheckState = CheckState.Checked AndAlso CmbSensorKind.SelectedIndex <> -1 Then
			' A single combo-driven write like the sensor mode above, using CmbSensorKind.
			lngListenLen = 10
			ReDim sCommBuff(lngListenLen)
			sCommBuff(0) = CShort(gstrCommStaitionNo)
			sCommBuff(1) = &H10s
			sCommBuff(2) = 1
			' The start address is 1 * 256 + 164 = 420, the register just below the sensor mode at
			' 422.
			sCommBuff(3) = 164
			sCommBuff(4) = 0
			sCommBuff(5) = 1
			sCommBuff(6) = 2
			sCommBuff(7) = 0
			sCommBuff(8) = CShort(CmbSensorKind.SelectedIndex)
			sLength = 7
			ReDim sCommBuff2(sLength)
			blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
			If blnRecValid = True Then
				'Check Socket Buffer
				If checkWriteWordCount(sCommBuff2, 1) = False Then
					' Failures use key BASE + 800.
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 800)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
			Else
				sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 800)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
				sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
				iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
				If iRtn = MsgBoxResult.Cancel Then
					modifyStateButtonCtrl(Me, 1)
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
					Exit Sub
				End If
			End If
		End If
		
		'符号でSTDDev_UorD, MeasureMode結果が異なる
		If optMeasureU.Checked = True Then
			
			'符号無し標準偏差の上限
			If SuccessRateCheck.CheckState = CheckState.Checked AndAlso Trim(SuccessRateInput.Text) <> "" Then
				
				' With optMeasureU checked, the three limit fields go to one set of registers
				' (532, 516 and 524); with optMeasureD checked they go to another (556, 540 and
				' 548). If neither option is checked, none of the three is written. Each one is an
				' independent four-register write.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				' The start address is 2 * 256 + 20 = 532.
				sCommBuff(2) = 2
				sCommBuff(3) = 20
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				dbl32Value = CDbl(Trim(SuccessRateInput.Text))
				' The digit argument is 2, the same as for the other limit fields below.
				dbl32Value = FncRoundDown(dbl32Value, 2)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				
				' The eight bytes from Double2Hex go into bytes 7 to 14 in index order.
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Failures use key BASE + 6621; the same input under optMeasureD reports
						' with key BASE + 6624 instead.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6621)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6621)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
				
			End If
			
			'無符号パワ標準偏差の上限 2005-12-12
			If PowerCheck.CheckState = CheckState.Checked AndAlso Trim(PowerInput.Text) <> "" Then
				
				' Independent of SuccessRateInput: runs whenever its own box is ticked and
				' PowerInput is not blank.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 2
				' The start address is 2 * 256 + 4 = 516.
				sCommBuff(3) = 4
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				dbl32Value = CDbl(Trim(PowerInput.Text))
				dbl32Value = FncRoundDown(dbl32Value, 2)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Failures use key BASE + 6619.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6619)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6619)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
				
			End If
			
			'標準除算時間の設定 2005-12-15
			If StandardDivCheck.CheckState = CheckState.Checked AndAlso Trim(StandardDivInput.Text) <> "" Then
				
				' The StandardDivInput write for this measurement option, with the same
				' four-register layout.
				lngListenLen = 16
				ReDim sCommBuff(lngListenLen)
				sCommBuff(0) = CShort(gstrCommStaitionNo)
				sCommBuff(1) = &H10s
				sCommBuff(2) = 2
				' The start address is 2 * 256 + 12 = 524.
				sCommBuff(3) = 12
				sCommBuff(4) = 0
				sCommBuff(5) = 4
				sCommBuff(6) = 8
				ReDim DATA_BUFF(7)
				dbl32Value = CDbl(Trim(StandardDivInput.Text))
				dbl32Value = FncRoundDown(dbl32Value, 2)
				Call Double2Hex(dbl32Value, DATA_BUFF)
				sCommBuff(7) = DATA_BUFF(0)
				sCommBuff(8) = DATA_BUFF(1)
				sCommBuff(9) = DATA_BUFF(2)
				sCommBuff(10) = DATA_BUFF(3)
				sCommBuff(11) = DATA_BUFF(4)
				sCommBuff(12) = DATA_BUFF(5)
				sCommBuff(13) = DATA_BUFF(6)
				sCommBuff(14) = DATA_BUFF(7)
				sLength = 7
				ReDim sCommBuff2(sLength)
				blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
				If blnRecValid = True Then
					'Check Socket Buffer
					If checkWriteWordCount(sCommBuff2, 4) = False Then
						' Failures use key BASE + 6620.
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6620)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				Else
					sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6620)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
					sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
					iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
					If iRtn = MsgBoxResult.Cancel Then
						modifyStateButtonCtrl(Me, 1)
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
						Exit Sub
					End If
				End If
				
			End If
			
		Else
			'符号付き標準偏差の上限 2005-12-17
			'パワの上限は有効に
			If optMeasureD.Checked = True Then
				
				' optMeasureD branch: the same three inputs and checkboxes as above, sent to
				' different addresses and reported with different failure keys.
				If SuccessRateCheck.CheckState = CheckState.Checked AndAlso Trim(SuccessRateInput.Text) <> "" Then
					
					lngListenLen = 16
					ReDim sCommBuff(lngListenLen)
					sCommBuff(0) = CShort(gstrCommStaitionNo)
					sCommBuff(1) = &H10s
					sCommBuff(2) = 2
					' The start address is 2 * 256 + 44 = 556.
					sCommBuff(3) = 44
					sCommBuff(4) = 0
					sCommBuff(5) = 4
					sCommBuff(6) = 8
					ReDim DATA_BUFF(7)
					dbl32Value = CDbl(Trim(SuccessRateInput.Text))
					dbl32Value = FncRoundDown(dbl32Value, 2)
					Call Double2Hex(dbl32Value, DATA_BUFF)
					sCommBuff(7) = DATA_BUFF(0)
					sCommBuff(8) = DATA_BUFF(1)
					sCommBuff(9) = DATA_BUFF(2)
					sCommBuff(10) = DATA_BUFF(3)
					sCommBuff(11) = DATA_BUFF(4)
					sCommBuff(12) = DATA_BUFF(5)
					sCommBuff(13) = DATA_BUFF(6)
					sCommBuff(14) = DATA_BUFF(7)
					sLength = 7
					ReDim sCommBuff2(sLength)
					blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
					If blnRecValid = True Then
						'Check Socket Buffer
						If checkWriteWordCount(sCommBuff2, 4) = False Then
							' Failures use key BASE + 6624.
							sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6624)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
							sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
							iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
							If iRtn = MsgBoxResult.Cancel Then
								modifyStateButtonCtrl(Me, 1)
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
								Exit Sub
							End If
						End If
					Else
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6624)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
					
				End If
				
				'符号付パワ標準偏差の上限 2005-12-15追
				If PowerCheck.CheckState = CheckState.Checked AndAlso Trim(PowerInput.Text) <> "" Then
					
					' PowerInput under optMeasureD, written separately from the SuccessRateInput
					' write above.
					lngListenLen = 16
					ReDim sCommBuff(lngListenLen)
					sCommBuff(0) = CShort(gstrCommStaitionNo)
					sCommBuff(1) = &H10s
					sCommBuff(2) = 2
					' The start address is 2 * 256 + 28 = 540.
					sCommBuff(3) = 28
					sCommBuff(4) = 0
					sCommBuff(5) = 4
					sCommBuff(6) = 8
					ReDim DATA_BUFF(7)
					dbl32Value = CDbl(Trim(PowerInput.Text))
					dbl32Value = FncRoundDown(dbl32Value, 2)
					Call Double2Hex(dbl32Value, DATA_BUFF)
					sCommBuff(7) = DATA_BUFF(0)
					sCommBuff(8) = DATA_BUFF(1)
					sCommBuff(9) = DATA_BUFF(2)
					sCommBuff(10) = DATA_BUFF(3)
					sCommBuff(11) = DATA_BUFF(4)
					sCommBuff(12) = DATA_BUFF(5)
					sCommBuff(13) = DATA_BUFF(6)
					sCommBuff(14) = DATA_BUFF(7)
					sLength = 7
					ReDim sCommBuff2(sLength)
					blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
					If blnRecValid = True Then
						'Check Socket Buffer
						If checkWriteWordCount(sCommBuff2, 4) = False Then
							' Failures use key BASE + 6622.
							sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6622)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
							sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
							iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
							If iRtn = MsgBoxResult.Cancel Then
								modifyStateButtonCtrl(Me, 1)
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
								Exit Sub
							End If
						End If
					Else
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6622)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
				End If
				
				'標準除算時間の設定 2005-12-15
				If StandardDivCheck.CheckState = CheckState.Checked AndAlso Trim(StandardDivInput.Text) <> "" Then
					
					' StandardDivInput under optMeasureD.
					lngListenLen = 16
					ReDim sCommBuff(lngListenLen)
					sCommBuff(0) = CShort(gstrCommStaitionNo)
					sCommBuff(1) = &H10s
					sCommBuff(2) = 2
					' The start address is 2 * 256 + 36 = 548.
					sCommBuff(3) = 36
					sCommBuff(4) = 0
					sCommBuff(5) = 4
					sCommBuff(6) = 8
					ReDim DATA_BUFF(7)
					dbl32Value = CDbl(Trim(StandardDivInput.Text))
					dbl32Value = FncRoundDown(dbl32Value, 2)
					Call Double2Hex(dbl32Value, DATA_BUFF)
					sCommBuff(7) = DATA_BUFF(0)
					sCommBuff(8) = DATA_BUFF(1)
					sCommBuff(9) = DATA_BUFF(2)
					sCommBuff(10) = DATA_BUFF(3)
					sCommBuff(11) = DATA_BUFF(4)
					sCommBuff(12) = DATA_BUFF(5)
					sCommBuff(13) = DATA_BUFF(6)
					sCommBuff(14) = DATA_BUFF(7)
					sLength = 7
					ReDim sCommBuff2(sLength)
					blnRecValid = execProcess(sCommBuff, lngListenLen, sCommBuff2, sLength, 0)
					If blnRecValid = True Then
						'Check Socket Buffer
						If checkWriteWordCount(sCommBuff2, 4) = False Then
							' Failures use key BASE + 6623.
							sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6623)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
							sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
							iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
							If iRtn = MsgBoxResult.Cancel Then
								modifyStateButtonCtrl(Me, 1)
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
								Exit Sub
							End If
						End If
					Else
						sMsg = My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 6623)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4140)) & vbCrLf
						sMsg = sMsg & My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4170))
						iRtn = MsgBox(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.OKCancel, MSG_TITLE)
						If iRtn = MsgBoxResult.Cancel Then
							modifyStateButtonCtrl(Me, 1)
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
							Exit Sub
						End If
					End If
					
				End If
				
			End If
			
		End If
		
		
		'==============================================
		
		mblnWriteFlag = True
		' Once every ticked section has been attempted, the read handler reads all parameters
		' back. It is reached only if the user never chose Cancel. mblnWriteFlag is True for the
		' length of this call alone, so code that tests it during the call sees True.
		Call ReadParameter_Click(ReadParameter, New System.EventArgs())
		' Cleared as soon as the call returns, so reads started later from the form see False.
		mblnWriteFlag = False
		
		' The unlock comes after the read-back call, so the controls stay locked through it.
		modifyStateButtonCtrl(Me, 1)
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		' Final status: the time, the BASE + 4000 string and gstrModbusErr, the same text the
		' Cancel exits show.
		StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4000)) & " " & gstrModbusErr
	End Sub
End Class

' Handles the system settings form's commands and field events. The Save buttons write all
' settings through execWriteSetting. Memory clear and test mode open the device and send fixed
' byte frames through execProcess, with byte 0 set to the station number. The Check_Ret helpers
' let the user carry on after a failed or unconfirmed write; on Cancel they restore the form
' through Control_Switch and close the device. Every command locks the form with
' modifyStateButtonCtrl(Me, 0) and must release it with modifyStateButtonCtrl(Me, 1), and must
' re-enable grpTime and Frame4 to Frame6 on every exit path.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.ErrorObject

Partial Friend Class frmSystem
	Inherits System.Windows.Forms.Form
	
	'インターロック解除時設定データの保存
	Private Sub SaveParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemSave.Click, CmdSystemSave2.Click, CmdSystemSave3.Click
		Dim wstr As String
		Dim Rtn As Boolean
		
		' Lock the buttons before the write so a second Save cannot start while execWriteSetting
		' is running.
		Call modifyStateButtonCtrl(Me, 0)
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 
		StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4030)) '設定保存開始
		' execWriteSetting returns True on success; on False the cursor is restored first so the
		' critical message box shows with a normal pointer.
		Rtn = execWriteSetting()
		If Rtn = True Then
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Else
			wstr = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3960))
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Call MsgBox(wstr, MsgBoxStyle.Critical, MSG_TITLE)
		End If
		
		' These unlock steps run on success and on failure, so the form is always usable after a
		' save attempt.
		grpTime.Enabled = True
		Frame4.Enabled = True
		Frame5.Enabled = True
		Frame6.Enabled = True
		Call modifyStateButtonCtrl(Me, 1)
		' The final status text ends with gstrModbusErr, so any error text left by the write
		' appears next to the finish message.
		StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4040)) & " " & gstrModbusErr '設定保存終了
	End Sub
	
	Private Sub CommandMemoryInit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMemClear.Click
		Dim Rtn As Boolean
		' Rtn is True only when the user presses OK; Cancel leaves the form unchanged and sends
		' nothing.
		Rtn = MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4501)), MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE) = MsgBoxResult.Ok '"メモリをクリアすると、積算流量、空焚時間、現在の日時のデータはクリアされます。よろしいですか" 復帰は可能
		If Rtn = True Then
			Call modifyStateButtonCtrl(Me, 0)
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 
			StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3998)) 'モジュールI/O初期化モード移行中

			' If the device cannot be opened, the form is unlocked and the status bar updated
			' before leaving, because nothing later in this handler would do it.
			Rtn = Device_Open()
			If Rtn = False Then
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.OKOnly) '装置ファイルアクセスエラー/既に接続している場合はそのまま実行
				grpTime.Enabled = True
				Frame4.Enabled = True
				Frame5.Enabled = True
                Frame6.Enabled = True
                Call modifyStateButtonCtrl(Me, 1)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)) '装置ファイルアクセスエラー/既に接続している場合はそのまま実行
                
                Exit Sub
            End If

            ' The frame is declared with an upper bound of 7, so the array has 8 bytes. Bytes 0 to
            ' 5 are set below and bytes 6 and 7 stay zero here.
            Dim tx_SendMsg_Len As Short = 7
            Dim tx_SendMsg(tx_SendMsg_Len) As Byte
            ' The station number is stored as text; CShort then CByte turns it into the address
            ' byte, so it must be a whole number from 0 to 255.
            tx_SendMsg(0) = CByte(CShort(gstrCommStaitionNo))
            tx_SendMsg(1) = &H6
            tx_SendMsg(2) = &H3
            tx_SendMsg(3) = &HA2
            tx_SendMsg(4) = 0
            tx_SendMsg(5) = &H1

            ' The response buffer has the same 8-byte size as the request frame.
            Dim tx_ResMsg_Len As Short = 7
            Dim tx_ResMsg(tx_ResMsg_Len) As Byte

            Rtn = execProcess(tx_SendMsg, tx_SendMsg_Len, tx_ResMsg, tx_ResMsg_Len, 0)

            ' The three-second pause runs on the UI thread whatever execProcess returned, so the
            ' form stays frozen for that time before any result is shown.
            Call Sleep(3000)

             '書き込み応答確認
            If Rtn Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4008)), MsgBoxStyle.Information)
            Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE) 'デバイスコマンドエラー
            End If

            ' Unlock the form on both the success and the failure outcome.
            grpTime.Enabled = True
            Frame4.Enabled = True
            Frame5.Enabled = True
            Frame6.Enabled = True
            Call modifyStateButtonCtrl(Me, 1)
            StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4008)) & " " & gstrModbusErr '初期化モード移行完了
        End If
    End Sub
	
	'タブ選択中のデータ設定
	Public Sub Taihi_Form6()
		' Each combo is saved as its SelectedIndex turned into text. For example, index 2 is
		' stored as "2", and a combo with no selection is stored as "-1".
		gtSystem_Settei_Disp.Unit.sData = Trim(CStr(UNIT_SYSTEMCombo.SelectedIndex))
		gtSystem_Settei_Disp.Time.sData = Trim(CStr(cmbTimeSet.SelectedIndex))
		gtSystem_Settei_Disp.MeasMethod.sData = Trim(CStr(cmbMeasMethod.SelectedIndex))
		gtSystem_Settei_Disp.PrintKey.sData = Trim(CStr(cmbPrint.SelectedIndex))
		gtSystem_Settei_Disp.OffLight.sData = Trim(txtOffLight.Text)
		gtSystem_Settei_Disp.AIInOut.sData = Trim(CStr(cmbAnalogIO.SelectedIndex))
		gtSystem_Settei_Disp.AI1.sData = Trim(CStr(cmbAI1.SelectedIndex))
		gtSystem_Settei_Disp.AI2.sData = Trim(CStr(cmbAI2.SelectedIndex))
		gtSystem_Settei_Disp.Mode.sData = Trim(CStr(cmbMode.SelectedIndex))
		gtSystem_Settei_Disp.Operate.sData = Trim(CStr(cmbOperate.SelectedIndex))
		gtSystem_Settei_Disp.NetsuKeisuu.sData = Trim(txtNetsuKeisuu.Text)
		gtSystem_Settei_Disp.MeasRyuryo.sData = Trim(CStr(cmbMeasRyuryo.SelectedIndex))
		gtSystem_Settei_Disp.SendTemp.sData = Trim(CStr(cmbSendTemp.SelectedIndex))
		gtSystem_Settei_Disp.ConfTemp1.sData = Trim(txtConfTemp1.Text)
		gtSystem_Settei_Disp.ReturnTemp.sData = Trim(CStr(cmbReturnTemp.SelectedIndex))
		gtSystem_Settei_Disp.ConfTemp2.sData = Trim(txtConfTemp2.Text)
		
		' Only the output currently selected by the radio button gets the txtAdjust value. For
		' example, with Rdo4mA checked and 1200 entered, D_Output_Kosei4 gets "1200" in both sData
		' and sUnit, and both D_Output_Kosei20 fields are set to "".
		If Rdo4mA.Checked = True Then
			gtSystem_Settei_Disp.D_Output_Kosei4.sData = Trim(CStr(txtAdjust.Text))
			gtSystem_Settei_Disp.D_Output_Kosei4.sUnit = Trim(CStr(txtAdjust.Text))
			gtSystem_Settei_Disp.D_Output_Kosei20.sData = ""
			gtSystem_Settei_Disp.D_Output_Kosei20.sUnit = ""
		Else
			gtSystem_Settei_Disp.D_Output_Kosei4.sData = ""
			gtSystem_Settei_Disp.D_Output_Kosei4.sUnit = ""
			gtSystem_Settei_Disp.D_Output_Kosei20.sData = Trim(CStr(txtAdjust.Text))
			gtSystem_Settei_Disp.D_Output_Kosei20.sUnit = Trim(CStr(txtAdjust.Text))
		End If
	End Sub
	
	'UNIT_SYSTEM(+Comboにての切替時データの表示
	Private Sub UNIT_SYSTEMCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UNIT_SYSTEMCombo.SelectedIndexChanged
		' Index 0 sets UNIT_FLAG to 0 and allows 3 characters in both temperature boxes. It also
		' resets gintSekisanUnit from 8 to 0. Index 1 sets UNIT_FLAG to 1 and allows 5 characters.
		' Any other index, including -1, changes nothing.
		If UNIT_SYSTEMCombo.SelectedIndex = 0 Then
			UNIT_FLAG = 0
            If gintSekisanUnit = 8 Then
                gintSekisanUnit = 0
            End If
            txtConfTemp1.MaxLength = 3
            txtConfTemp2.MaxLength = 3
        ElseIf UNIT_SYSTEMCombo.SelectedIndex = 1 Then
            UNIT_FLAG = 1
            txtConfTemp1.MaxLength = 5
            txtConfTemp2.MaxLength = 5
        End If
        
    End Sub
	
	Private Sub cmbSendTemp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbSendTemp.SelectedIndexChanged
		' Index 0 clears and disables the first temperature check box and its text box; index 1
		' checks and enables them. Other indices leave the current state as it is.
		If cmbSendTemp.SelectedIndex = 0 Then
			chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkConfTemp1.Enabled = False 
			txtConfTemp1.Enabled = False 
		ElseIf cmbSendTemp.SelectedIndex = 1 Then 
			chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Checked
			chkConfTemp1.Enabled = True 
			txtConfTemp1.Enabled = True 
		End If
	End Sub
	
	Private Sub cmbOperate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOperate.SelectedIndexChanged
		' Indices 0 and 1 clear and disable the NetsuKeisuu check box and text box; only index 2
		' enables them.
		If cmbOperate.SelectedIndex = 0 Or cmbOperate.SelectedIndex = 1 Then
			chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Unchecked
			chkNetsuKeisuu.Enabled = False
			txtNetsuKeisuu.Enabled = False
		ElseIf cmbOperate.SelectedIndex = 2 Then
			chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Checked
			chkNetsuKeisuu.Enabled = True
			txtNetsuKeisuu.Enabled = True
		End If
	End Sub
	
	Private Sub cmbReturnTemp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbReturnTemp.SelectedIndexChanged
		' Same rule as cmbSendTemp, applied to the second temperature check box and text box.
		If cmbReturnTemp.SelectedIndex = 0 Then
			chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkConfTemp2.Enabled = False
            txtConfTemp2.Enabled = False
		ElseIf cmbReturnTemp.SelectedIndex = 1 Then
			chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Checked
            chkConfTemp2.Enabled = True
            txtConfTemp2.Enabled = True
		End If
	End Sub
	
	
	Private Sub txtOffLight_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOffLight.Leave
		' chkNumeric returns a negative value for input it rejects. rinf is a shared field, so
		' each Leave handler overwrites the result of the one before it.
		rinf = chkNumeric(txtOffLight.Text, Len(txtOffLight.Text))
		If rinf < 0 Then
			' The whole text is selected before the message so the user can type over it once
			' focus comes back.
			txtOffLight.SelectionStart = 0
			txtOffLight.SelectionLength = Len(txtOffLight.Text)
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OKOnly)
			Call txtOffLight.Focus()
			Exit Sub
		Else

		End If
    End Sub
	
	Private Sub txtNetsuKeisuu_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNetsuKeisuu.Leave
		' Same check as txtOffLight: on rejection select all, show message 3920, and put focus
		' back.
		rinf = chkNumeric(txtNetsuKeisuu.Text, Len(txtNetsuKeisuu.Text))
		If rinf < 0 Then
			txtNetsuKeisuu.SelectionStart = 0
			txtNetsuKeisuu.SelectionLength = Len(txtNetsuKeisuu.Text)
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OKOnly)
			Call txtNetsuKeisuu.Focus()
			Exit Sub
		Else

		End If
	End Sub
	
	Private Sub txtConfTemp1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtConfTemp1.Leave
		' Same numeric check and refocus as the other Leave handlers.
		rinf = chkNumeric(txtConfTemp1.Text, Len(txtConfTemp1.Text))
		If rinf < 0 Then
			txtConfTemp1.SelectionStart = 0
			txtConfTemp1.SelectionLength = Len(txtConfTemp1.Text)
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OKOnly)
			Call txtConfTemp1.Focus()
			Exit Sub
		Else

		End If
	End Sub
	
	Private Sub txtConfTemp2_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtConfTemp2.Leave
		' Same numeric check and refocus as the other Leave handlers.
		rinf = chkNumeric(txtConfTemp2.Text, Len(txtConfTemp2.Text))
		If rinf < 0 Then
			txtConfTemp2.SelectionStart = 0
			txtConfTemp2.SelectionLength = Len(txtConfTemp2.Text)
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OKOnly)
			Call txtConfTemp2.Focus()
			Exit Sub
		Else

		End If
	End Sub
	
	''' <summary>
	''' Returns True when the write reply passes checkWriteWordCount for WordSize, or when the user
	''' presses OK at the retry prompt. Returns False only when the user presses Cancel; in that
	''' case it has already restored the form through Control_Switch(True, 4007) and closed the
	''' device. The caller should stop on False and must not close the device again.
	''' </summary>
	Private Function Check_Ret(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer) As Boolean

		Dim wstr As String
		Dim rtn As Integer

        Dim returnVal As Boolean = True

		If blnRtn = True Then
			' The prompt is shown only when the reply fails checkWriteWordCount; a reply that
			' passes skips straight to returning True.
			If Not (checkWriteWordCount(bytResponseMsg, WordSize)) Then
				wstr = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbNewLine '書き込みリトライ
				wstr = wstr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170)) '書き込みを中止して、処理を中断しますか？
				rtn = MsgBox(wstr, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE)
				If rtn = MsgBoxResult.Cancel Then
					Call Control_Switch(True, 4007) 'モジュール通信エラー (リトライした。")
					Check_Ret = False
					Call Device_Close()
					Exit Function
				Else
					'Do Nothing
				End If
			End If
		Else
			' When blnRtn is False the exchange itself failed, so the same retry prompt is shown
			' without checking the reply.
			wstr = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbNewLine '書き込みリトライ
			wstr = wstr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170)) '書き込みを中止して、処理を中断しますか？
			rtn = MsgBox(wstr, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE)
			If rtn = MsgBoxResult.Cancel Then
				Call Control_Switch(True, 4007) 'モジュール通信エラー (リトライした。")
				Check_Ret = False
				Call Device_Close()
				Exit Function
			Else
				'Do Nothing
			End If
		End If

		Check_Ret = returnVal

    End Function
	
	''' <summary>
	''' Works like Check_Ret, but checks the reply with checkWriteWord, passing UintFlg and WordSize
	''' converted to Short. On Cancel it restores the form, closes the device and returns False;
	''' otherwise it returns True.
	''' </summary>
	Private Function Check_Ret6(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer, ByRef UintFlg As Long) As Boolean
		Dim wstr As String
		Dim rtn As Object
        Dim returnVal As Boolean = True
		If blnRtn = True Then
			' WordSize goes through CShort here, so a value above 32767 raises an overflow instead
			' of returning False.
			If Not (checkWriteWord(bytResponseMsg, UintFlg, CShort(WordSize))) Then
				wstr = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbNewLine '書き込みリトライ
				wstr = wstr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170)) '書き込みを中止して、処理を中断しますか？
				rtn = MsgBox(wstr, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE)
				If rtn = MsgBoxResult.Cancel Then
					Call Control_Switch(True, 4007) 'モジュール通信エラー (リトライした。")
					Check_Ret6 = False
					Call Device_Close()
					Exit Function
				Else
					'Do Nothing
				End If
			End If
		Else
			wstr = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbNewLine '書き込みリトライ
			wstr = wstr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170)) '書き込みを中止して、処理を中断しますか？
			rtn = MsgBox(wstr, MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE)
			' On Cancel, the device is closed before the return value is set. Only the order
			' differs from the first branch; the result is the same False.
			If rtn = MsgBoxResult.Cancel Then
				Call Control_Switch(True, 4007) 'モジュール通信エラー (リトライした。")
				Call Device_Close()
				Check_Ret6 = False
				Exit Function
			Else
				'Do Nothing
			End If
		End If

		Check_Ret6 = returnVal

    End Function


	''' <summary>
	''' With Switcher False the form is locked, the wait cursor shown and message BASE + MesNum put
	''' on the status bar. With True the frames are re-enabled, buttons restored, the cursor reset,
	''' and the message shown followed by gstrModbusErr. The return value is always an empty string.
	''' </summary>
	Private Function Control_Switch(ByRef Switcher As Boolean, ByRef MesNum As Short) As Object
		Dim Ret As Object
		Ret = ""
		
		If Switcher = False Then
			Call modifyStateButtonCtrl(Me, 0)
			
			' The message number is BASE + MesNum. For example, Check_Ret passes 4007, which
			' selects resource "str" followed by BASE + 4007.
			StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(CShort(BASE + MesNum))) '発振処理中
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		Else
			grpTime.Enabled = True
			Frame4.Enabled = True
			Frame5.Enabled = True
			Frame6.Enabled = True
            Call modifyStateButtonCtrl(Me, 1)
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & CStr(CShort(BASE + MesNum))) & " " & gstrModbusErr  '発振処理中に通信が失敗しました。
		End If
		Control_Switch = Ret
	End Function
	
	'Formの終了イベント
	Private Sub frmSystem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

		' Saves the current screen values into gtSystem_Settei_Disp each time the form closes,
		' whether or not they were saved to the device.
		Call Taihi_Form6()
	End Sub
	
	
	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		' Each tick copies gstrTime into status panel 4, so the clock shows whatever gstrTime
		' holds at that moment.
		StatusBar2.Items(4).Text = gstrTime
	End Sub
	
	Private Sub Rdo4_20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rdo4mA.CheckedChanged
		' The two ranges meet at 28592: the 4 mA setting allows 1 to 28592 and the 20 mA setting
		' allows 28592 to 65534.
		If Rdo4mA.Checked = True Then
			txtAdjust.Minimum = 1
			txtAdjust.Maximum = 28592
			' When no 4 mA value has been stored yet, the box starts at the lower limit, 1.
			' Otherwise it shows the value txtAdjust_Leave last stored.
			txtAdjust.Text = IIf(gtSystem_Settei_Disp.g_sAnalog.s04mA = "", 1, gtSystem_Settei_Disp.g_sAnalog.s04mA)
		Else
			txtAdjust.Minimum = 28592
			txtAdjust.Maximum = 65534
			' When no 20 mA value has been stored yet, the box starts at the lower limit, 28592.
			txtAdjust.Text = IIf(gtSystem_Settei_Disp.g_sAnalog.s20mA = "", 28592, gtSystem_Settei_Disp.g_sAnalog.s20mA)
		End If
	End Sub
	
	Private Sub txtAdjust_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdjust.Leave
        ' The control's Value is checked. If it is rejected, focus returns to the control without
        ' a message, and no value is stored.
        rinf = chkNumeric(txtAdjust.Value, Len(CStr(txtAdjust.Value)))
        If rinf < 0 Then
            txtAdjust.Focus()
            Exit Sub
        Else

            ' The accepted text goes into whichever of s04mA or s20mA the radio button selects, so
            ' each setting keeps its own value when the user switches back and forth.
            If Rdo4mA.Checked Then
                gtSystem_Settei_Disp.g_sAnalog.s04mA = txtAdjust.Text
            Else
                gtSystem_Settei_Disp.g_sAnalog.s20mA = txtAdjust.Text
            End If

        End If

	End Sub
	
	Private Sub CmdTestMode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdTestMode.Click
		Dim msgRtn As Object
		
		Dim tx_SendMsg_Len As Short
		Dim tx_SendMsg() As Byte
		Dim tx_ResMsg_Len As Short
		Dim tx_ResMsg() As Byte
		Dim rtn_Rcv_Data As Integer
		Dim Rtn As Boolean
		
		' Cancel leaves before the form is locked or the device opened, so nothing needs to be
		' undone.
		msgRtn = MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7559)), MsgBoxStyle.OKCancel + MsgBoxStyle.Question, MSG_TITLE) 'テストモードに移行しますか？
		'従来命令を変更(7559:備考 12/14)
		If msgRtn = MsgBoxResult.Cancel Then
			Exit Sub
		End If
		
		Call modifyStateButtonCtrl(Me, 0)
		' The receive-stop flag is cleared before the device is opened and any frame is sent.
		g_iRcv_Stop_F = 0
		
		Rtn = Device_Open()
		If Rtn = False Then
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical) '装置ファイルアクセスエラー
			grpTime.Enabled = True
			Frame4.Enabled = True
			Frame5.Enabled = True
			Frame6.Enabled = True
			Call modifyStateButtonCtrl(Me, 1)
			Exit Sub
		End If
		
		' First step: read frame with byte 1 set to &H3, aimed at the same bytes 2 to 3 as the
		' later write. Byte 5 is 1, and the response buffer has 7 bytes.
		tx_SendMsg_Len = 7
		ReDim tx_SendMsg(tx_SendMsg_Len)
		tx_SendMsg(0) = CByte(CShort(gstrCommStaitionNo))
		tx_SendMsg(1) = &H3
		tx_SendMsg(2) = &H3
		tx_SendMsg(3) = &HDA
		tx_SendMsg(4) = 0
		tx_SendMsg(5) = &H1
		
		tx_ResMsg_Len = 6
		ReDim tx_ResMsg(tx_ResMsg_Len)
		Rtn = execProcess(tx_SendMsg, tx_SendMsg_Len, tx_ResMsg, tx_ResMsg_Len, 0)

		If Rtn = True Then
			' Response bytes 3 and 4 are combined into one value. A nonzero value goes on to the
			' write step; zero shows message 7560 and sends nothing more.
			rtn_Rcv_Data = ByteToInt16(tx_ResMsg(3), tx_ResMsg(4))

			If rtn_Rcv_Data <> 0 Then
				' 1M 1 TIMES
				tx_SendMsg_Len = 7
				ReDim tx_SendMsg(tx_SendMsg_Len)
				tx_SendMsg(0) = CByte(CShort(gstrCommStaitionNo))
				' Second step: the same bytes 2 to 3 with byte 1 set to &H6 and byte 5 set to 0,
				' into an 8-byte response buffer.
				tx_SendMsg(1) = &H6
				tx_SendMsg(2) = &H3
				tx_SendMsg(3) = &HDA
				tx_SendMsg(4) = 0
				tx_SendMsg(5) = 0 '&H0

				tx_ResMsg_Len = 7
				ReDim tx_ResMsg(tx_ResMsg_Len)
				Rtn = execProcess(tx_SendMsg, tx_SendMsg_Len, tx_ResMsg, tx_ResMsg_Len, 0)

				If Rtn = True Then
					' Third step: the same read as the first, to confirm what the write did.
					tx_SendMsg_Len = 7
					ReDim tx_SendMsg(tx_SendMsg_Len)
					tx_SendMsg(0) = CByte(CShort(gstrCommStaitionNo))
					tx_SendMsg(1) = &H3
					tx_SendMsg(2) = &H3
					tx_SendMsg(3) = &HDA
					tx_SendMsg(4) = 0
					tx_SendMsg(5) = &H1

					tx_ResMsg_Len = 6
					ReDim tx_ResMsg(tx_ResMsg_Len)
					Rtn = execProcess(tx_SendMsg, tx_SendMsg_Len, tx_ResMsg, tx_ResMsg_Len, 0)
					If Rtn = True Then
						rtn_Rcv_Data = ByteToInt16(tx_ResMsg(3), tx_ResMsg(4))

						' If the value read back is still nonzero, an error is shown. If it is
						' zero, the handler ends without any message.
						If rtn_Rcv_Data <> 0 Then
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4160)), MsgBoxStyle.Critical, MSG_TITLE) 'ﾀｲﾂｳｱﾘ
						Else

						End If

					Else
						System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
						Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE) 'デバイスコマンドエラー
					End If
				Else
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE) 'デバイスコマンドエラー
					' A failed write shows two messages in a row: the device command error, then
					' the edit-interrupted notice with the retry text.
					Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)), MsgBoxStyle.OKOnly, MSG_TITLE) '編集を中断しました。／書き込みリトライ
				End If
			Else
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7560)), MsgBoxStyle.Critical, MSG_TITLE) 'テストモードに移行できません。
			End If
		Else
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE) 'デバイスコマンドエラー
		End If

		' Every path that reached Device_Open successfully ends here and unlocks the form. The
		' device stays open, because this handler never calls Device_Close.
		grpTime.Enabled = True
			Frame4.Enabled = True
			Frame5.Enabled = True
			Frame6.Enabled = True
			Call modifyStateButtonCtrl(Me, 1)
	End Sub
End Class

' Handles the settings side of the form. It puts the controls back into their editable state once
' measurement ends, and turns a 32-character RAS status bit string into one message. It copies
' every setting on the screen into the global gtDop_Syosai_Disp structure, checks numeric text
' boxes as focus leaves them, and enables dependent controls from checkboxes. It also sends a
' fixed stop command through execProcess. Its methods share globals such as gtDop_Syosai_Disp,
' rinf, gblnMeasProcessFlag and the gintIsReadD flags, so Taihi_Form10 reads whatever the Leave
' handlers let stand in the boxes.
Option Strict Off
Option Explicit On

Imports C1.Win.C1Chart
Imports VB = Microsoft.VisualBasic

Partial Friend Class form10
	Inherits System.Windows.Forms.Form

	'センサーモードの状態によりコントロールの状態を制御する
	Private Sub changeStateControls()
		' Both branches call the demo checkbox handler directly with a new EventArgs, so the
		' controls that depend on that checkbox are set again from its current state. The button
		' values set inside the branch are replaced a few lines below.
		If chkDemo_Sel.CheckState = System.Windows.Forms.CheckState.Checked Then
			VProfileStopButton.Enabled = False
			VProfileStartButton.Enabled = True
			chkDemo_Sel_CheckStateChanged(chkDemo_Sel, New System.EventArgs())
		Else
			VProfileStopButton.Enabled = False
			VProfileStartButton.Enabled = False
			chkDemo_Sel_CheckStateChanged(chkDemo_Sel, New System.EventArgs())
		End If

		' These three lines decide the final button state whatever the demo checkbox is: Start and
		' Save are enabled and Stop is disabled.
		VProfileStartButton.Enabled = True
		VProfileSaveButton.Enabled = True
		VProfileStopButton.Enabled = False

		' Every listed frame is enabled without conditions, so the whole parameter area becomes
		' editable again in a single call.
		Frame1.Enabled = True
		Frame2.Enabled = True
		Frame3.Enabled = True
		Frame4.Enabled = True
		Frame5.Enabled = True
		Frame6.Enabled = True
		Frame7.Enabled = True
		_Frame8_10.Enabled = True
		Frame9.Enabled = True
		Frame10.Enabled = True
		Frame11.Enabled = True
		Frame12.Enabled = True
		Frame13.Enabled = True
		Frame14.Enabled = True
		Frame15.Enabled = True
		Frame19.Enabled = True
		Frame20.Enabled = True

		' The buttons that set, read and save parameters and the information buttons are enabled
		' again together with the frames.
		SetParameter.Enabled = True
		ReadParameter.Enabled = True
		SaveParameter.Enabled = True
		ReadInfButton.Enabled = True
		SaveInfButton.Enabled = True

		'参考機能追加に伴う追加 ---
		fraSyunji.Enabled = True
		fraDemo.Enabled = True
		chkDemo_Sel.Enabled = True
		chkOffset.Enabled = True
		'---------------------------------------------

		gintIsReadD1 = 0
		' This clears both read flags, the one on the line above and this one, so each new session
		' starts with nothing marked as read.
		gintIsReadD2 = 0

		_Frame8_0.Enabled = True
		Frame21.Enabled = True
		Frame16.Enabled = True
		chkCheck.Enabled = True

		' The measuring flag is cleared last, after all controls are enabled again.
		gblnMeasProcessFlag = False
	End Sub

	'RAS情報の先頭から状態を調べ「1」となっているRASメッセージコードをRAS情報から抽出する
	Private Function binary2RASMsg(ByVal strRASInfo As String) As String
		' Scans the string from position 1 to 32 and stops at the first "1" it finds. That
		' character's zero-based index is passed to getRASMsg. For example, with "0010…" the loop
		' stops at i = 3 and calls getRASMsg(2). Only the first set bit is reported. If no "1"
		' appears in the first 32 characters, strErrMsg stays empty. Mid returns an empty string
		' past the end, so a shorter string does not throw.
		Dim strErrMsg As String
		Dim i As Integer 'RAS情報の設定位置用の変数
		'エラーメッセージの初期化
		strErrMsg = ""
		'RAS情報が正常かどうか？
		If strRASInfo <> "00000000000000000000000000000000" Then 'そうでないなら
			'検索開始位置の初期化
			i = 1
			'RAS情報をチェックする begin
			Do
				'ビット単位で処理をする begin
				If Mid(strRASInfo, i, 1) = "1" Then
					'ビットがオンならばメッセージを検索する
					strErrMsg = getRASMsg(i - 1)
					'検索処理終了
					Exit Do
				End If
				'ビットが見つからなければ、検索位置を一つ次のビットに設定する
				i = i + 1
			Loop Until (i > 32)
			'ビット単位で処理をする end
		Else
			' In VB, + binds tighter than &, so the key is "str" followed by the sum BASE + 4880.
			' This message is used only when the string is exactly 32 "0" characters.
			strErrMsg = My.Resources.Resources.ResourceManager.GetString("str" & BASE + 4880)
		End If
		'変換されたエラーメッセージを返す
		binary2RASMsg = strErrMsg
		'RAS情報をチェックする end
	End Function

	'条件設定画面の内容を構造体へ取り込み
	Public Sub Taihi_Form10()

		'ワイジ幅切り出し位置 ---------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			' Each block below follows one pattern: "1" if the manual option is checked and "0"
			' otherwise, the trimmed text of the input, and the text of a Label1 element as the
			' unit.
			If WedgeVelCtlManualOption.Checked = True Then
				.Kusabi.sAuto_Manual = "1"								'自動マニュアル・・・マニュアル選択
			Else
				.Kusabi.sAuto_Manual = "0"								'自動マニュアル・・・自動選択
			End If
			.Kusabi.sData = VB.Trim(WedgeVelInput.Text)					'データ
			' The Label1 indices do not follow the order of the blocks (0, 3, 2, 4, 5, 7, 8, 9).
			' Check the designer before you add or reorder a block.
			.Kusabi.sUnit = Label1(0).Text								'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'ライニング音速 ---------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If LiningVelCtlManualOption.Checked = True Then
				.Lining_Onsoku.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Lining_Onsoku.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Lining_Onsoku.sData = VB.Trim(LiningVelInput.Text)			'データ
			.Lining_Onsoku.sUnit = Label1(3).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'配管音速 ---------------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If PipeVelCtlManualOption.Checked = True Then
				.Haikan_Onsoku.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Haikan_Onsoku.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Haikan_Onsoku.sData = VB.Trim(PipeVelInput.Text)			'データ
			.Haikan_Onsoku.sUnit = Label1(2).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'流体音速 ---------------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If FldVelCtlManualOption.Checked = True Then
				.Ryutai_Onsoku.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Ryutai_Onsoku.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Ryutai_Onsoku.sData = VB.Trim(FldVelInput.Text)			'データ
			.Ryutai_Onsoku.sUnit = Label1(4).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'センサー励起周波数 ------------------------------------------------------------------------ START
		With gtDop_Syosai_Disp
			If SensorSendFCtlManualOption.Checked = True Then
				.Send_Syuhasu.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Send_Syuhasu.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Send_Syuhasu.sData = VB.Trim(SensorSendFInput.Text)		'データ
			.Send_Syuhasu.sUnit = Label1(5).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'センサー励起パルス数 ----------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			' Combo settings store the selected index as text, not the item text. If nothing is
			' selected, the value stored is "-1".
			.Send_Palse.sData = CStr(SensorCyclePulseCombo.SelectedIndex)
		End With
		'------------------------------------------------------------------------------------------- END
		'正弦波データサンプリング周波数 ------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If SampleFCtlManualOption.Checked = True Then
				.Samp_Syuhasu.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Samp_Syuhasu.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Samp_Syuhasu.sData = VB.Trim(SampleFInput.Text)			'データ
			.Samp_Syuhasu.sUnit = Label1(7).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'計測範囲 ----------------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			' The measurement range is stored as an index with no manual flag and no unit, like
			' the pulse count and the phase shift.
			.Keisoku_Hani.sData = CStr(IntegralCombo.SelectedIndex)
		End With
		'------------------------------------------------------------------------------------------- END
		'データ受信時間 ----------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If SdCtlManualOption.Checked = True Then
				.Rcv_WaitTime.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Rcv_WaitTime.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Rcv_WaitTime.sData = VB.Trim(SdInput.Text)					'データ
			.Rcv_WaitTime.sUnit = Label1(8).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'I/Q位相シフト ------------------------------------------------------------------------------ START
		With gtDop_Syosai_Disp
            ' This field is filled the same way as the measurement range. Code that reads it must
            ' map the index back to the combo's item list.
            .Isokaku_Shift.sData = CStr(PhaseCombo.SelectedIndex)
        End With
        '------------------------------------------------------------------------------------------- END
        'クリ返し周波数 ----------------------------------------------------------------------------- START
        With gtDop_Syosai_Disp
			If PrfCtlManualOption.Checked = True Then
				.Kuri_Syuhasu.sAuto_Manual = "1"						'自動マニュアル・・・マニュアル選択
			Else
				.Kuri_Syuhasu.sAuto_Manual = "0"						'自動マニュアル・・・自動選択
			End If
			.Kuri_Syuhasu.sData = VB.Trim(PrfInput.Text)				'データ
			.Kuri_Syuhasu.sUnit = Label1(9).Text						'単位
		End With
		'------------------------------------------------------------------------------------------- END
		'チャネル数 --------------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If ChannelCtlManualOption.Checked = True Then
				.Channel_Su.sAuto_Manual = "1"							'自動マニュアル・・・マニュアル選択
			Else
				.Channel_Su.sAuto_Manual = "0"							'自動マニュアル・・・自動選択
			End If
			' The channel count keeps a manual flag but stores the combo index and no unit text.
			.Channel_Su.sData = CStr(ChannelCombo.SelectedIndex)
		End With
		'------------------------------------------------------------------------------------------- END

		'GAIN --------------------------------------------------------------------------------------- START
		With gtDop_Syosai_Disp
			If GainCtlManualOption.Checked = True Then
				.Gain.sAuto_Manual = "1"								'自動マニュアル・・・マニュアル選択
			Else
				.Gain.sAuto_Manual = "0"								'自動マニュアル・・・自動選択
			End If
			' GAIN is a range. It fills sStart and sEnd and does not set sData or sUnit.
			.Gain.sStart = VB.Trim(SgainInput.Text)						'データ（開始）
			.Gain.sEnd = VB.Trim(EgainInput.Text)						'データ（終了）
		End With
		'------------------------------------------------------------------------------------------- END
		'受信データの繰返し回数
		With gtDop_Syosai_Disp

			' The repeat count is only the trimmed text. No manual flag or unit is recorded.
			.Torikomi_Kaisu.sData = VB.Trim(RepeatPRFInput.Text)
		End With
		'------------------------------------------------------------------------------------------- END
		' SensorMode 追加に伴う追加
		gtDop_Syosai_Disp.SensorMode.sData = CStr(cmbSensorMode.SelectedIndex)

		' SokusenSelect is "1" only when D is checked. It is "0" both for U and when neither
		' option is checked. The If chain below writes the three threshold texts into the record
		' that matches this value.
		If optMeasureD.Checked Then
			' Downが選択されている場合
			gtDop_Syosai_Disp.SokusenSelect.sData = "1"
		Else
			' Upが選択されている場合
			gtDop_Syosai_Disp.SokusenSelect.sData = "0"
		End If

		' -----------------  ' 測線
		If optMeasureU.Checked Then

			' Uが選択されている
			gtDop_Syosai_Disp.Sokusen_U.Seiko.sData = VB.Trim(SuccessRateInput.Text)		'成功率
			' Only the U record is written in this branch. Any values already in Sokusen_D stay as
			' they were.
			gtDop_Syosai_Disp.Sokusen_U.Pawer.sData = VB.Trim(PowerInput.Text)		'パワー
			gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData = VB.Trim(StandardDivInput.Text)		'標準偏差

		ElseIf optMeasureD.Checked Then

			' Dが選択されている
			gtDop_Syosai_Disp.Sokusen_D.Seiko.sData = VB.Trim(SuccessRateInput.Text)		'成功率
			' Only the D record is written in this branch. Any values already in Sokusen_U stay as
			' they were.
			gtDop_Syosai_Disp.Sokusen_D.Pawer.sData = VB.Trim(PowerInput.Text)		'パワー
			gtDop_Syosai_Disp.Sokusen_D.Hyojun.sData = VB.Trim(StandardDivInput.Text)		'標準偏差

		Else
			'Manual設定時。値をUにまとめます。
			gtDop_Syosai_Disp.Sokusen_U.Seiko.sData = VB.Trim(SuccessRateInput.Text)		'成功率
			' When neither option is checked, the values go into U, which matches SokusenSelect =
			' "0" above.
			gtDop_Syosai_Disp.Sokusen_U.Pawer.sData = VB.Trim(PowerInput.Text)		'パワー
			gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData = VB.Trim(StandardDivInput.Text)		'標準偏差
		End If

		' The fluid temperature text is stored even when chkFluidTemp has disabled the box.
		gtDop_Syosai_Disp.Ryutai_Temp.sData = VB.Trim(txtFluidTemp.Text)
		' Sensor_Connect takes the same cmbSensorMode index as SensorMode.sData, so the two fields
		' always hold the same value.
		gtDop_Syosai_Disp.Sensor_Connect.sData = CStr(cmbSensorMode.SelectedIndex)
		' The sensor kind index is stored even when chkSensorKind has disabled the combo.
		gtDop_Syosai_Disp.Sensor_Spec.sData = CStr(CmbSensorKind.SelectedIndex)

	End Sub

	'ワイジ幅フォーカス設定
	Private Sub WedgeVelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WedgeVelInput.Leave
		' chkNumeric gets the text and its length. A negative result means the text was rejected.
		' The handler then selects all the text, shows the resource message, and puts focus back
		' so the user can correct the value. rinf is a shared variable, and each Leave handler
		' overwrites it.
		rinf = chkNumeric(WedgeVelInput.Text, Len(WedgeVelInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			WedgeVelInput.SelectionStart = 0
			WedgeVelInput.SelectionLength = Len(WedgeVelInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			WedgeVelInput.Focus()
			Exit Sub
		End If
	End Sub

	'ライニング音速フォーカス設定
	Private Sub LiningVelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LiningVelInput.Leave
		' This handler checks the field the same way as the other velocity fields, with the same
		' error message.
		rinf = chkNumeric(LiningVelInput.Text, Len(LiningVelInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			LiningVelInput.SelectionStart = 0
			LiningVelInput.SelectionLength = Len(LiningVelInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			LiningVelInput.Focus()
			Exit Sub
		End If
	End Sub

	'配管音速フォーカス設定
	Private Sub PipeVelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PipeVelInput.Leave
		' This is the same check as above, applied to the pipe velocity box.
		rinf = chkNumeric(PipeVelInput.Text, Len(PipeVelInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			PipeVelInput.SelectionStart = 0
			PipeVelInput.SelectionLength = Len(PipeVelInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			PipeVelInput.Focus()
			Exit Sub
		End If
	End Sub

	'流体音速フォーカス設定
	Private Sub FldVelInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FldVelInput.Leave
		' This is the same check as above, applied to the fluid velocity box.
		rinf = chkNumeric(FldVelInput.Text, Len(FldVelInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			FldVelInput.SelectionStart = 0
			FldVelInput.SelectionLength = Len(FldVelInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			FldVelInput.Focus()
			Exit Sub
		End If
	End Sub

	'センサー励起周波数フォーカス設定
	Private Sub SensorSendFInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorSendFInput.Leave
		' This is the same check as above, applied to the excitation frequency box.
		rinf = chkNumeric(SensorSendFInput.Text, Len(SensorSendFInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			SensorSendFInput.SelectionStart = 0
			SensorSendFInput.SelectionLength = Len(SensorSendFInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			SensorSendFInput.Focus()
			Exit Sub
		End If
	End Sub

	'正弦波データサンプリング周波数フォーカス設定
	Private Sub SampleFInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SampleFInput.Leave
		' This is the same check as above, applied to the sampling frequency box.
		rinf = chkNumeric(SampleFInput.Text, Len(SampleFInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			SampleFInput.SelectionStart = 0
			SampleFInput.SelectionLength = Len(SampleFInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			SampleFInput.Focus()
			Exit Sub
		End If
	End Sub

	'データ受信時間フォーカス設定
	Private Sub SdInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SdInput.Leave
		' This is the same check as above, applied to the receive time box.
		rinf = chkNumeric(SdInput.Text, Len(SdInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			SdInput.SelectionStart = 0
			SdInput.SelectionLength = Len(SdInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			SdInput.Focus()
			Exit Sub
		End If
	End Sub

	'パルス繰り返し周波数フォーカス設定
	Private Sub PrfInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrfInput.Leave
		' This is the same check as above, applied to the repetition frequency box.
		rinf = chkNumeric(PrfInput.Text, Len(PrfInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			PrfInput.SelectionStart = 0
			PrfInput.SelectionLength = Len(PrfInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			PrfInput.Focus()
			Exit Sub
		End If
	End Sub

	'GAIN 開始値フォーカス設定
	Private Sub SgainInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SgainInput.Leave
		' Unlike the velocity fields, the GAIN start box does not select its text before the
		' message. Only focus is put back.
		rinf = chkNumeric(SgainInput.Text, Len(SgainInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			SgainInput.Focus()
			Exit Sub
		End If
	End Sub

	'GAIN 終了値フォーカス設定
	Private Sub EgainInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EgainInput.Leave
		' The GAIN end box behaves like the start box: it shows the message and puts focus back,
		' with no text selection.
		rinf = chkNumeric(EgainInput.Text, Len(EgainInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			EgainInput.Focus()
			Exit Sub
		End If
	End Sub

	'受信データ保留回数フォーカス設定
	Private Sub RepeatPRFInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RepeatPRFInput.Leave

		' The repeat-count box follows the same pattern as the GAIN boxes.
		rinf = chkNumeric(RepeatPRFInput.Text, Len(RepeatPRFInput.Text))
		If rinf < 0 Then	'戻り値がマイナスならば処理を抜ける
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			RepeatPRFInput.Focus()
			Exit Sub
		End If
	End Sub

	' 成功率フォーカス設定
	Private Sub SuccessRateInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SuccessRateInput.Leave
		' This handler has no Exit Sub, but the If is the last statement, so it behaves like the
		' handlers above.
		rinf = chkNumeric(SuccessRateInput.Text, Len(SuccessRateInput.Text))
		If rinf < 0 Then
			SuccessRateInput.SelectionStart = 0
			SuccessRateInput.SelectionLength = Len(SuccessRateInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			SuccessRateInput.Focus()
		End If
	End Sub

	' パワーフォーカス設定
	Private Sub PowerInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PowerInput.Leave
		' The power box uses the same check as the success-rate box.
		rinf = chkNumeric(PowerInput.Text, Len(PowerInput.Text))
		If rinf < 0 Then
			PowerInput.SelectionStart = 0
			PowerInput.SelectionLength = Len(PowerInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			PowerInput.Focus()
		End If
	End Sub

	' 標準偏差
	Private Sub StandardDivInput_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandardDivInput.Leave
		' The standard-deviation box uses the same check as the success-rate box.
		rinf = chkNumeric(StandardDivInput.Text, Len(StandardDivInput.Text))
		If rinf < 0 Then
			StandardDivInput.SelectionStart = 0
			StandardDivInput.SelectionLength = Len(StandardDivInput.Text)
			MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & BASE + 3920))
			StandardDivInput.Focus()
		End If
	End Sub

	'タイマー ステータスバーに時刻を表示
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' Each tick copies the global gstrTime into status bar item 4. The timer does not work out
		' the time itself, so the text shown is only as current as gstrTime.
		StatusBar2.Items(4).Text = gstrTime
	End Sub

	Private Sub C1Chart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart1.MouseClick
		' A right mouse click opens the chart's own property dialog. Other buttons do nothing
		' here.
		If e.Button = System.Windows.Forms.MouseButtons.Right Then C1Chart1.ShowProperties()
    End Sub

#Region "2012.08.16"
    '温度
	Private Sub chkFluidTemp_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFluidTemp.CheckStateChanged
		' The temperature box is enabled only for Checked, so an Indeterminate state disables it.
		If chkFluidTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
			txtFluidTemp.Enabled = True
		Else
			txtFluidTemp.Enabled = False
		End If
	End Sub

    'センサー種別
#End Region
    Private Sub chkSensorKind_CheckStateChanged(sender As System.Object, e As System.EventArgs) Handles chkSensorKind.CheckStateChanged
        ' The sensor kind combo is enabled only for Checked. Any other state disables it.
        If chkSensorKind.CheckState = System.Windows.Forms.CheckState.Checked Then
            CmbSensorKind.Enabled = True
        Else
            CmbSensorKind.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends one fixed command frame and returns True only when the exchange succeeds and
    ''' checkWriteWord accepts the reply.
    ''' </summary>
    Private Function execCollectionStop() As Boolean
		'送信データ長を格納する
		Const SEND_BUF_LEN As Short = 7
		Dim pSend() As Byte	'送信データを格納する
		Dim pRecive() As Byte	'受信データを格納する
		Dim iRet As Boolean	'関数の戻り値を格納する

		' ReDim with upper bound 7 makes 8 bytes, indices 0 to 7. Only indices 0 to 5 are set
		' here, so 6 and 7 stay 0.
		ReDim pSend(SEND_BUF_LEN)
		'送信データの設定をする
		pSend(0) = CByte(CInt(gstrCommStaitionNo))
		pSend(1) = &H6
		pSend(2) = &H3
		pSend(3) = &HDC
		pSend(4) = &H0
		pSend(5) = &H0
		' The receive buffer has the same size as the send buffer, and SEND_BUF_LEN is passed as
		' both the send length and the receive length.
		ReDim pRecive(SEND_BUF_LEN)
		'送受信処理
		iRet = execProcess(pSend, SEND_BUF_LEN, pRecive, SEND_BUF_LEN, 0)
		'送受信結果判断
		If iRet = True Then
			'書き込み確認
			If checkWriteWord(pRecive, 0, 0) = False Then
				' The result is False either when the reply fails checkWriteWord or, below, when
				' execProcess itself fails.
				execCollectionStop = False
				Exit Function
			End If
		Else
			execCollectionStop = False
			Exit Function
		End If
		' This line is reached only when both the exchange and the write check succeed.
		execCollectionStop = True
	End Function
End Class

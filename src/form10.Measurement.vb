' Starts and drives measurement on this form. The start button either arms a demo replay timer, or
' opens the device, reads pipe dimensions, sensor mode and units from the instrument, and hands
' off to ButtonClick. CycleTimer_Tick then runs each refresh. It chooses between demo playback, a
' graph update through dispGraph1, or stopping collection, based on lstartFlag,
' mblnCollectionFlag, g_DemoFlag and g_RCV_RUN_F, which the rest of the form shares. Each request
' is a byte frame of station number, function code, two-byte start register and two-byte count,
' passed to execProcess, and each reply is decoded by byte offset with getDouble, getFloat and
' ByteToInt16. SetteiHannei copies stored detail settings into the controls, and
' preparedDataCollection writes one register and then polls it.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Management
Imports C1.Win.C1Chart

Partial Friend Class form10
	Inherits System.Windows.Forms.Form
#Region "*** 自動取込み開始  ***"
	''' <summary>
	''' The settings frames and buttons are disabled first so nothing can be edited while running.
	''' Every early exit below calls modifyStateButtonCtrl(Me, 1) and changeStateControls before
	''' returning. With the demo box checked, only CycleTimer is armed; otherwise instrument
	''' configuration is read over the device and the handler ends by calling ButtonClick.
	''' </summary>
	Private Sub VProfileStartButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VProfileStartButton.Click

		Dim Status As Boolean
		Dim cData() As Byte
		Dim cRcvData() As Byte
		Dim m_dblWK As Double

		Dim shtCh As Integer

		Dim strWK As String
		Dim lngRtn As Integer

		Dim lngWK As Long
		Dim lngLoop As Long

		Dim shtWK As Short

		Dim CycleCount As Integer

		Dim strUnit_Data As String = ""

		' フラグの初期化
		mblnCollectionFlag = False
		gblnMeasProcessFlag = True
		Call modifyStateButtonCtrl(Me, 0) '停止中←実行中 ######## 05.11.21 00062
		Call setOpenFormCtrl(False) 'ADD 05.11.21 00062

		'''2010.06.24 連続表示処理(後)
		VProfileStartButton.Enabled = False
		VProfileSaveButton.Enabled = False

		Frame1.Enabled = False
		Frame2.Enabled = False
		Frame3.Enabled = False
		Frame4.Enabled = False
		Frame5.Enabled = False
		Frame6.Enabled = False
		Frame7.Enabled = False
		_Frame8_10.Enabled = False
		Frame9.Enabled = False
		Frame10.Enabled = False
		Frame11.Enabled = False
		Frame12.Enabled = False
		Frame13.Enabled = False
		Frame14.Enabled = False
		Frame15.Enabled = False
		Frame18.Enabled = False
		Frame19.Enabled = False
		Frame20.Enabled = False
		SetParameter.Enabled = False
		ReadParameter.Enabled = False
		SaveParameter.Enabled = False
		ReadInfButton.Enabled = False
		SaveInfButton.Enabled = False

		chkOffset.Enabled = False

		fraDemo.Enabled = False
		fraSyunji.Enabled = False
		chkDemo_Sel.Enabled = False
		chkDemo.Enabled = False
		_Frame8_0.Enabled = False
		Frame21.Enabled = False
		Frame16.Enabled = False
		chkCheck.Enabled = False

		' タイマーインターバル設定中断フラグの初期化
		g_iRcv_Stop_F = 0

		''2010.03.20 追加(F)
		g_RCV_RUN_F = 0


		'接続設定画面で設定した内容を再取得
		shtCh = frmFlowSetting.Get_Connect()
		' The source index from the connection setting screen is adopted only when blnFlowSetting
		' is False; otherwise mintSourceIndex keeps its current value.
		If blnFlowSetting = False Then
			mintSourceIndex = shtCh
		End If

		'オフセット補正利用 (1:利用 0:利用しない)
		If chkOffset.CheckState = CheckState.Checked Then
			g_OffsetT_F = 1
		Else
			g_OffsetT_F = 0
		End If

		'受信応答監視時間の取得
		g_RTime = RecvTimedOut

		'デモフラグの判定
		g_DemoFlag = 0

		'デモリピートフラグの判定
		g_DemoRep = 0

		' In demo mode no device is opened; playback happens in CycleTimer_Tick, which calls
		' Demo_CycleDisp while g_DemoFlag is 1.
		If chkDemo_Sel.CheckState = CheckState.Checked Then

			'自動更新の場合
			If g_DemoInit_F <> 1 Then
				' Demo data must already be loaded, which is signalled by g_DemoInit_F being 1;
				' any other value refuses the run and restores the controls.
				MsgBox("File " & My.Resources.ResourceManager.GetString("str" & BASE + 3130), MsgBoxStyle.Critical, MSG_TITLE)
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				Exit Sub
			End If

			'自動更新間隔が1未満もしくは60sec以上の場合
			If Not IsNumeric(Me.DispCycleText.Text) OrElse CInt(Me.DispCycleText.Text) < 1 OrElse CInt(Me.DispCycleText.Text) > 60 Then
				strWK = My.Resources.ResourceManager.GetString("str" & BASE + 4480) & vbCrLf
				strWK = strWK & "(1sec - 60sec)"
				MsgBox(strWK, MsgBoxStyle.Critical, MSG_TITLE)
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				Exit Sub
			End If

			'リピートフラグがONの場合はリピートフラグを立てる
			If chkDemo.CheckState = CheckState.Checked Then
				g_DemoRep = 1
			End If

			'グローバルデータの初期化
			Call Demo_IniFlag_Set()

			'グラフ用データの初期化
			For lngWK = 0 To 1000
				For lngLoop = 0 To 256
					gdblDataTrace(lngWK, lngLoop) = 0
				Next
			Next

			'和データのクリア
			For lngLoop = 0 To 256
				gdblDataSum(lngLoop) = 0
			Next

			' The cycle in seconds becomes the timer interval in milliseconds, so 5 gives 5000.
			' The current display mode is captured for the demo at the same time.
			CycleCount = CInt(Me.DispCycleText.Text)
			gintDispMode_Demo = CShort(mintDispMode)


			' *** タイマー処理の設定 ***
			CycleTimer.Interval = CycleCount * 1000

			' 新しい設定でタイマーを再設定
			CycleTimer.Enabled = True


			VProfileStartButton.Enabled = False
			VProfileStopButton.Enabled = True

			' Leaves with the timer running; all later demo work happens in CycleTimer_Tick.
			Exit Sub
		Else
			''2010.07.09連続掃引時追加(F)
			If Device_Open() = False Then
				' A failed open is reported both in a message box and in the MDI form's status
				' bar.
				MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Cursor.Current = System.Windows.Forms.Cursors.Default
				Call changeStateControls()
				MDIForm1.StatusBar1.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
				Exit Sub
			End If


			'-------------------------------------------------------------------------------
			'   パイプ径([m])、パイプ肉厚([m])、ライニング厚[m]取得
			'-------------------------------------------------------------------------------
			shtWK = 7
			' Read request with function code 3, start register 0x02A4 and count 0x0014, which is
			' 20 registers. Only bytes 0 to 5 are filled, and execProcess receives 7 as the last
			' index of this 8-byte frame.
			ReDim cData(shtWK)
			cData(0) = CByte(CShort(gstrCommStaitionNo))
			cData(1) = &H3
			cData(2) = &H2
			cData(3) = &HA4
			cData(4) = &H0
			cData(5) = &H14

			shtWK = 44
			' The reply needs 45 bytes (index 0 to 44): 3 header bytes, 40 data bytes for 20
			' registers, and 2 trailing bytes. The outer diameter is a double at offset 3, the
			' wall thickness at 23, the lining flag word at 31-32, and the lining thickness at 35.
			ReDim cRcvData(shtWK)

			Status = execProcess(cData, 7, cRcvData, 44, 0)

			If Status = True Then
				'----------------------
				'   パイプ径([m])取得
				'----------------------
				Call getDouble(cRcvData, 3, 8, m_dblWK)
				' FncRoundDown keeps 2 digits when UNIT_FLAG is 0 and 4 otherwise; the wall and
				' lining values below follow the same rule.
				If UNIT_FLAG = 0 Then
					m_dblWK = FncRoundDown(m_dblWK, 2)
				Else
					m_dblWK = FncRoundDown(m_dblWK, 4)
				End If
				gdblOuterDiameter = m_dblWK


				'----------------------
				'   パイプ肉厚([m])取得
				'----------------------
				Call getDouble(cRcvData, 23, 8, m_dblWK)
				If UNIT_FLAG = 0 Then
					m_dblWK = FncRoundDown(m_dblWK, 2)
				Else
					m_dblWK = FncRoundDown(m_dblWK, 4)
				End If
				gdblWallThickness = m_dblWK


				'----------------------
				'   ライニング材取得
				'----------------------

				'厚[m]
				If CInt(ByteToInt16(cRcvData(31), cRcvData(32))) <> 0 Then
					Call getDouble(cRcvData, 35, 8, m_dblWK)
					If UNIT_FLAG = 0 Then
						m_dblWK = FncRoundDown(m_dblWK, 2)
					Else
						m_dblWK = FncRoundDown(m_dblWK, 4)
					End If
				Else
					m_dblWK = 0
				End If
				gdblLiningThickness = m_dblWK

			Else
				Cursor.Current = System.Windows.Forms.Cursors.Default
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & gstrModbusErr
				Exit Sub
			End If

			'-------------------------------------------------------------------------------
			'   センサー接続状態(単or対)取得
			'-------------------------------------------------------------------------------
			shtWK = 7
			' Reads one register at 0x01A6. The 7-byte reply (index 0 to 6) carries the value in
			' bytes 3-4, which becomes the sensor mode.
			ReDim cData(shtWK)
			cData(0) = CByte(CShort(gstrCommStaitionNo))
			cData(1) = &H3
			cData(2) = &H1
			cData(3) = &HA6
			cData(4) = &H0
			cData(5) = &H1

			shtWK = 6
			ReDim cRcvData(shtWK)

			Status = execProcess(cData, 7, cRcvData, 6, 0)

			If Status = True Then
				'-------------------------
				'   センサー接続状態(単or対)
				'-------------------------
				mlngSensorMode = ByteToInt16(cRcvData(3), cRcvData(4))
			Else
				Cursor.Current = System.Windows.Forms.Cursors.Default
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & gstrModbusErr
				Exit Sub
			End If


			'-------------------------------------------------------------------------------
			'   X軸データ表示
			'-------------------------------------------------------------------------------
			If Graph_InitD() = False Then

				Cursor.Current = System.Windows.Forms.Cursors.Default
				' A False result from Graph_InitD aborts with a message before any unit is read.
				MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4490), MsgBoxStyle.Critical, MSG_TITLE) 'メッセージ
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				Exit Sub
			End If


			'--------------------------------------------------------------------------
			'  流速/流量判定    ''1:流速 2:流量
			'--------------------------------------------------------------------------
			If optSyunji(0).Checked Then
				' Option 0 gives flag 1 and any other selection gives flag 2. Flag 1 takes its
				' unit from getRyuryoUnit through g_Unt_M_Tab, and flag 2 takes it from
				' getRyusokuUnit.
				g_Ryuryo_F = 1
			Else
				g_Ryuryo_F = 2
			End If

			'-------------------------------------------------------------------------------
			'   伝播速度単位取得
			'   他のメソッドで伝播速度単位を計算しているため
			'   前もって伝播速度単位を取得しておく
			'-------------------------------------------------------------------------------
			If getSystemUnit() = -1 Then
				' A result of -1 from getSystemUnit or getRyuryoUnit is treated as a communication
				' failure, and gstrModbusErr is appended to the status text.
				Cursor.Current = System.Windows.Forms.Cursors.Default
				Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
				Call changeStateControls() ''2010.06.28
				StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & gstrModbusErr
				Exit Sub
			Else
				If g_Ryuryo_F = 1 Then

					'流量単位の取得
					lngRtn = getRyuryoUnit()

					'エラーチェック
					If lngRtn = -1 Then
						Cursor.Current = System.Windows.Forms.Cursors.Default
						Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
						Call changeStateControls() ''2010.06.28
						StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & gstrModbusErr
						Exit Sub
					Else

						' 単位選択の設定をセット
						'2010.04.06 追加
						SubGetUnit(UNIT_FLAG)
						strUnit_Data = "[" & g_Unt_M_Tab(gintRyuryoUnit) & "]"
						mstrFlowUnit = strUnit_Data
					End If
				ElseIf g_Ryuryo_F = 2 Then
					strUnit_Data = "[" & getRyusokuUnit() & "]"
					mstrFlowUnit = strUnit_Data
				End If
			End If

			' g_Ryuryo_F is always 1 or 2 at this point, so the label always receives a bracketed
			' unit.
			lblUnit_Data.Text = strUnit_Data

			mlngXUnit_Demo = UNIT_FLAG

			'自動取込み（サーボモード）
			ButtonClick()
			' The stop button is enabled only after ButtonClick returns.
			VProfileStopButton.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Runs every CycleTimer interval. While lstartFlag is 1 or collection is active, the demo case
	''' clears gstrModbusErr and calls Demo_CycleDisp. With g_RCV_RUN_F at 0 and no collection, it
	''' draws through dispGraph1 and holds g_RCV_RUN_F at 1 during the call. With g_RCV_RUN_F at 1
	''' and collection active, it does nothing. Any other combination calls execCollectionStop and
	''' resets both flags. Otherwise the timer is disabled and the controls return to the stopped
	''' state.
	''' </summary>
	Private Sub CycleTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CycleTimer.Tick
		' タイマー処理メイン

		' 自動更新
		If lstartFlag = 1 OrElse mblnCollectionFlag Then
			' グラフの自動更新中の場合

			If g_DemoFlag = 1 Then

				' エラーメッセージクリア
				gstrModbusErr = ""

				' データ収集の開始
				Call Demo_CycleDisp()

				''2010.03.20 追加(F)
			ElseIf g_RCV_RUN_F = 0 AndAlso mblnCollectionFlag = False Then

				' データ送信中フラグ後デバイスクローズ
				g_RCV_RUN_F = 1

				' X軸データ表示
				Call dispGraph1()

				'データ送信中フラグのクリア
				g_RCV_RUN_F = 0
			ElseIf g_RCV_RUN_F = 1 AndAlso mblnCollectionFlag = True Then

			Else

				' 測定データの収集を停止
				Call execCollectionStop()

				' Resetting both flags lets a later tick reach dispGraph1 again.
				mblnCollectionFlag = False

				'データ送信中フラグのクリア
				g_RCV_RUN_F = 0

				''2010.03.20 *** 追加(F)
			End If
		Else

			' 自動更新でない場合は自動更新タイマーを無効化
			CycleTimer.Enabled = False

			' 実行開始←[停止中]//[実行中]
			Call modifyStateButtonCtrl(Me, 1)

			' ADD 05.11.21 00062
			Call changeStateControls()

			StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4690) & gstrModbusErr
			' When the MDI form is no longer open, End terminates the whole application from
			' inside this tick.
			If gblnMDIFormOpen = False Then
				End
			End If
		End If
	End Sub
	''' <summary>
	''' Returns results through its ByRef arguments after one read of 16 registers from 0x019C. It
	''' returns -1 only when the device fails to open, and 0 otherwise. On a failed read the
	''' arguments keep the values the caller passed in.
	''' </summary>
	Private Function getDimension(ByRef dStartDistance As Double, _
	ByRef dChDistance As Double, _
	ByRef lChannelNo As Integer, _
	ByRef lStartChannel As Integer, _
	ByRef lEndChannel As Integer) As Object

		' 概要：寸法情報を収集する(測定中に一度のみ必要.複数回必要なら修正が必要)
		' 備考：時間がかかるので,測定の実行中に測定は停止していること
		' 作成：97/05/22

		Dim Status As Boolean
		Dim cData() As Byte
		Dim cRcvData() As Byte
		Dim dWK As Double
		Dim shtWK As Short


		' Function code 4 with count 0x10. The reply holds 3 + 32 + 2 = 37 bytes (index 0 to 36),
		' so shtWK = 36 serves as both buffer bound and expected length.
		shtWK = 7
		ReDim cData(shtWK)
		cData(0) = CByte(CShort(gstrCommStaitionNo))
		cData(1) = &H4
		cData(2) = &H1
		cData(3) = &H9C
		cData(4) = &H0
		cData(5) = &H10

		shtWK = 36
		ReDim cRcvData(shtWK)


		'-------------------------------------------------------------------------------
		'   測定データ収集の開始
		'-------------------------------------------------------------------------------
		'ModbusにてCOMポートオープン
		If Device_Open() = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Call modifyStateButtonCtrl(Me, 1) '実行開始←[停止中]//[実行中] ######## 05.11.21 00062
			Cursor.Current = System.Windows.Forms.Cursors.Default
			StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
			Return -1
		End If

		Status = execProcess(cData, 7, cRcvData, shtWK, 0)

		' Reply layout: channel number in bytes 3-4, and the integral setting in 5-6, stored as
		' decimal text in gsIntegral. The start distance is a double at 15 and the per-channel
		' length a double at 23. The first and last channel words are at 31-32 and 33-34.
		If Status = True Then

			' チャンネル番号の取得
			lChannelNo = ByteToInt16(cRcvData(3), cRcvData(4))

			'   IntegralDataの扱いを決める
			gsIntegral = CStr(CInt(ByteToInt16(cRcvData(5), cRcvData(6))))


			'------------------------------------------------------
			'   t0スタートチャンネル通算距離[m]の取得
			'------------------------------------------------------
			Call getDouble(cRcvData, 15, 8, dWK)

			' Distances keep 3 digits for UNIT_FLAG 0 and 4 otherwise, unlike the 2 digits used
			' for pipe dimensions in the start handler.
			If UNIT_FLAG = 0 Then
				dStartDistance = FncRoundDown(dWK, 3)
			Else
				dStartDistance = FncRoundDown(dWK, 4)
			End If


			'------------------------------------------------------
			'   パス長[m]/chの取得
			'------------------------------------------------------
			Call getDouble(cRcvData, 23, 8, dWK)

			If UNIT_FLAG = 0 Then
				dChDistance = FncRoundDown(dWK, 3)
			Else
				dChDistance = FncRoundDown(dWK, 4)
			End If

			'------------------------------------------------------
			'   X CSから最初にとるch番地
			'------------------------------------------------------
			lStartChannel = ByteToInt16(cRcvData(31), cRcvData(32))  '入力ch番号

			'------------------------------------------------------
			'   X CSから最後にとるch番地
			'------------------------------------------------------
			lEndChannel = ByteToInt16(cRcvData(33), cRcvData(34))  '出力ch番号

			Return 0
		Else
			Return 0
		End If
	End Function

	''' <summary>
	''' Has no body; calling it has no effect.
	''' </summary>
	Private Sub dispGraph()
	End Sub

	''' <summary>
	''' Returns 0 and leaves dWedgeTemp unchanged.
	''' </summary>
	Private Function getWedgeTemp(ByRef dWedgeTemp As Double) As Object
		Return 0
	End Function

	''' <summary>
	''' Reads eight blocks of 0x40 = 64 registers. Each block is 128 bytes, which is 32 Single
	''' values, so dblData(1) through dblData(256) are filled (8 × 32 = 256), and the caller's array
	''' needs an upper bound of at least 256. It returns -1 as soon as a block read fails, leaving
	''' earlier slots filled, and returns 0 after all eight blocks.
	''' </summary>
	Private Function getData(ByRef dblData() As Double) As Object

		' 概要：H645から0.5[m]/ChのCS分データを収集する
		' 作成：97/06/24
		' ##2010/03/23
		Dim Status As Boolean
		Dim cData() As Byte
		Dim cRcvData() As Byte

		' 読み込みデータ取得用バッファー
		Dim sBuff(1) As Byte
		Dim shtCh As Short
		Dim shtPos As Short
		Dim shtID As Short
		Dim shtWK As Short
		Dim i_I As Integer '' 2010.03.19

		' 取りあえず戻り値が32Bitなので一度floatに変換
		Dim fData As Single

		'---------------
		' コマンド生成
		'---------------

		shtCh = 1
		' The first start register is 4864, and it advances by 32 × 4 = 128 after each block. The
		' eighth block therefore starts at 4864 + 7 × 128 = 5760.
		shtID = 4864

		'データセットの数でループ
		For i_I = 0 To 7

			'ID格納
			System.Windows.Forms.Application.DoEvents()
			' Int16ToByte splits shtID into the two start-register bytes placed at cData(2) and
			' cData(3).
			Int16ToByte(shtID, sBuff)

			ReDim cData(7)
			cData(0) = CByte(CShort(gstrCommStaitionNo))
			cData(1) = &H4
			cData(2) = sBuff(0)
			cData(3) = sBuff(1)
			cData(4) = &H0
			cData(5) = &H40
			' Index 0 to 132 gives 133 bytes: 3 header bytes, 128 data bytes and 2 trailing bytes.
			' The first float is at offset 3 and the last at 3 + 31 × 4 = 127.
			ReDim cRcvData(132)

			Status = execProcess(cData, 7, cRcvData, 132, 2)

			If Status = True Then

				shtWK = 0

				shtPos = 3
				'CSのバイト単位でループ(1CS = 4 + (32*4) = 132バイト)
				For shtWK = 0 To 31
					' DoEvents keeps the window responsive, but it also lets timer ticks and
					' button clicks run in the middle of a block read.
					System.Windows.Forms.Application.DoEvents()
					'データ0.5[m]分シーケンシャルに取得
					getFloat(cRcvData, shtPos, fData)

					'単位がft/secのときは,m -> ft/secの変換を行う
					If UNIT_FLAG = 1 Then
						' The factor 3.2808399 converts metres to feet, so 2.0 becomes 6.5616798.
						dblData(shtCh) = fData * 3.2808399
					Else
						dblData(shtCh) = fData
					End If

					shtPos = shtPos + 4
					shtCh = shtCh + 1 '' 2010.03.17
				Next
			Else
				Return -1
			End If 'Modbus

			shtID = shtID + CShort((32 * 4)) '' 2010.03.17

		Next

		Return 0

	End Function
	''
	''2010.06.18 追加
	'''''
	''センサ設定表示***開始>
	''
	Sub SetteiHannei()
		' An sAuto_Manual value of "1" selects the manual option, and any other value, including
		' "", selects auto. An empty data string clears a combo to -1, and a non-empty one is
		' converted to the index, so it must be numeric and within the combo's range.
		' SokusenSelect "0" shows the up results and "1" the down results; any other value leaves
		' those options and boxes unchanged.
		With Me
			If gtDop_Syosai_Disp.Kusabi.sAuto_Manual = "1" Then
				.WedgeVelCtlManualOption.Checked = True
			Else
				.WedgeVelCtlAutoOption.Checked = True
			End If
			.WedgeVelInput.Text = gtDop_Syosai_Disp.Kusabi.sData
			.Label1(0).Text = gtDop_Syosai_Disp.Kusabi.sUnit


			If gtDop_Syosai_Disp.Haikan_Onsoku.sAuto_Manual = "1" Then
				.PipeVelCtlManualOption.Checked = True
			Else
				.PipeVelCtlAutoOption.Checked = True
			End If
			.PipeVelInput.Text = gtDop_Syosai_Disp.Haikan_Onsoku.sData
			.Label1(2).Text = gtDop_Syosai_Disp.Haikan_Onsoku.sUnit

			If gtDop_Syosai_Disp.Send_Syuhasu.sAuto_Manual = "1" Then
				.SensorSendFCtlManualOption.Checked = True
			Else
				.SensorSendFCtlAutoOption.Checked = True

			End If
			.SensorSendFInput.Text = gtDop_Syosai_Disp.Send_Syuhasu.sData
			.Label1(5).Text = gtDop_Syosai_Disp.Send_Syuhasu.sUnit

			If gtDop_Syosai_Disp.Samp_Syuhasu.sAuto_Manual = "1" Then
				.SampleFCtlManualOption.Checked = True
			Else
				.SampleFCtlAutoOption.Checked = True
			End If
			.SampleFInput.Text = gtDop_Syosai_Disp.Samp_Syuhasu.sData
			.Label1(7).Text = gtDop_Syosai_Disp.Samp_Syuhasu.sUnit

			If gtDop_Syosai_Disp.Rcv_WaitTime.sAuto_Manual = "1" Then
				.SdCtlManualOption.Checked = True
			Else
				.SdCtlAutoOption.Checked = True
			End If
			.SdInput.Text = gtDop_Syosai_Disp.Rcv_WaitTime.sData
			.Label1(8).Text = gtDop_Syosai_Disp.Rcv_WaitTime.sUnit

			If gtDop_Syosai_Disp.Kuri_Syuhasu.sAuto_Manual = "1" Then
				.PrfCtlManualOption.Checked = True
			Else
				.PrfCtlAutoOption.Checked = True
			End If
			.PrfInput.Text = gtDop_Syosai_Disp.Kuri_Syuhasu.sData
			.Label1(9).Text = gtDop_Syosai_Disp.Kuri_Syuhasu.sUnit

			If gtDop_Syosai_Disp.Channel_Su.sAuto_Manual = "1" Then
				.ChannelCtlManualOption.Checked = True
			Else
				.ChannelCtlAutoOption.Checked = True
			End If
			If Trim(gtDop_Syosai_Disp.Channel_Su.sData) = "" Then
				.ChannelCombo.SelectedIndex = -1
			Else
				.ChannelCombo.SelectedIndex = CShort(gtDop_Syosai_Disp.Channel_Su.sData)
			End If


			.RepeatPRFInput.Text = gtDop_Syosai_Disp.Torikomi_Kaisu.sData

			If gtDop_Syosai_Disp.Lining_Onsoku.sAuto_Manual = "1" Then
				.LiningVelCtlManualOption.Checked = True
			Else
				.LiningVelCtlAutoOption.Checked = True
			End If
			.LiningVelInput.Text = gtDop_Syosai_Disp.Lining_Onsoku.sData
			.Label1(3).Text = gtDop_Syosai_Disp.Lining_Onsoku.sUnit

			If gtDop_Syosai_Disp.Ryutai_Onsoku.sAuto_Manual = "1" Then
				.FldVelCtlManualOption.Checked = True
			Else
				.FldVelCtlAutoOption.Checked = True
			End If
			.FldVelInput.Text = gtDop_Syosai_Disp.Ryutai_Onsoku.sData
			.Label1(4).Text = gtDop_Syosai_Disp.Ryutai_Onsoku.sUnit

			If Trim(gtDop_Syosai_Disp.Send_Palse.sData) = "" Then
				.SensorCyclePulseCombo.SelectedIndex = -1
			Else
				.SensorCyclePulseCombo.SelectedIndex = CShort(gtDop_Syosai_Disp.Send_Palse.sData)
			End If
			.Label1(6).Text = gtDop_Syosai_Disp.Send_Palse.sUnit


			' IIf yields either -1 or the stored text, and the text is converted to Integer when
			' assigned to SelectedIndex, so non-empty values must be numeric strings.
			.IntegralCombo.SelectedIndex = IIf(gtDop_Syosai_Disp.Keisoku_Hani.sData = "", -1, gtDop_Syosai_Disp.Keisoku_Hani.sData)
			.PhaseCombo.SelectedIndex = IIf(gtDop_Syosai_Disp.Isokaku_Shift.sData = "", -1, gtDop_Syosai_Disp.Isokaku_Shift.sData)
			If gtDop_Syosai_Disp.Gain.sAuto_Manual = "1" Then
				.GainCtlManualOption.Checked = True
			Else
				.GainCtlAutoOption.Checked = True
			End If
			.SgainInput.Text = gtDop_Syosai_Disp.Gain.sStart
			.EgainInput.Text = gtDop_Syosai_Disp.Gain.sEnd
			If gtDop_Syosai_Disp.SokusenSelect.sData = "0" Then
				.optMeasureU.Checked = True
			ElseIf gtDop_Syosai_Disp.SokusenSelect.sData = "1" Then
				.optMeasureD.Checked = True
			End If
			If gtDop_Syosai_Disp.SokusenSelect.sData = "0" Then
				''UP計測
				.SuccessRateInput.Text = gtDop_Syosai_Disp.Sokusen_U.Seiko.sData
				.PowerInput.Text = gtDop_Syosai_Disp.Sokusen_U.Pawer.sData
				.StandardDivInput.Text = gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData

			ElseIf gtDop_Syosai_Disp.SokusenSelect.sData = "1" Then
				''DOWN計測
				.SuccessRateInput.Text = gtDop_Syosai_Disp.Sokusen_D.Seiko.sData
				.PowerInput.Text = gtDop_Syosai_Disp.Sokusen_D.Pawer.sData
				.StandardDivInput.Text = gtDop_Syosai_Disp.Sokusen_D.Hyojun.sData
			End If
			.cmbSensorMode.SelectedIndex = IIf(gtDop_Syosai_Disp.Sensor_Connect.sData = "", -1, gtDop_Syosai_Disp.Sensor_Connect.sData) '' 2010.02.02
			.txtFluidTemp.Text = gtDop_Syosai_Disp.Ryutai_Temp.sData

			.CmbSensorKind.SelectedIndex = IIf(gtDop_Syosai_Disp.Sensor_Spec.sData = "", -1, gtDop_Syosai_Disp.Sensor_Spec.sData) '' 2010.01.19
		End With
	End Sub
	''' <summary>
	''' Writes register 0x03DC with function code 6, using high byte 0x80 and a low byte from
	''' gsDispData, and checks the echo with checkWriteWord. It then polls the same register with
	''' function code 3 until the register reads 20 or 400 polls have passed. It returns -1 only
	''' when the echo check fails; every other path returns 0.
	''' </summary>
	Private Function preparedDataCollection() As Short
		' 測定データ収集の開始
		Dim i_Rtn As Integer
		Dim Status As Boolean
		Dim cData() As Byte
		Dim cRcvData() As Byte
		Dim shtWK As Short
		Dim iCount As Short
		Dim iTrigger() As Integer

		ReDim iTrigger(&H3FF)

		mblnCollectionFlag = False
		preparedDataCollection = 0

		shtWK = 7
		ReDim cData(shtWK)
		cData(0) = CByte(CShort(gstrCommStaitionNo))
		cData(1) = &H6
		cData(2) = &H3
		cData(3) = &HDC
		cData(4) = &H80
		cData(5) = CByte(CShort(gsDispData))

		shtWK = 7
		ReDim cRcvData(shtWK)

		Status = execProcess(cData, 7, cRcvData, 7, 0)
		iCount = 0

		If Status = True Then


			' エラーチェック
			Dim i_ByteH As Byte
			Dim i_ByteL As Byte
			i_ByteH = &H80
			i_ByteL = CByte(CInt(gsDispData))
			If checkWriteWord(cRcvData, ByteToInt16(i_ByteH, i_ByteL), 0) = False Then '' 2010.01.20


				' i_Rtn has not been assigned yet, so it holds its default 0 and this branch runs
				' the stop handler and sets the error text.
				If i_Rtn = 0 Then '' 2010.01.20
					mblnCollectionFlag = False

					' データ収集を停止する
					Call VProfileStopButton_Click(VProfileStopButton, New System.EventArgs())

					' データ取得エラーフラグの設定
					preparedDataCollection = -1

					' Modbus エラー情報の設定
					gstrModbusErr = "[NO RESPONSE ERROR]"
				Else
					' データ取得エラーフラグの設定
					preparedDataCollection = -1
				End If 'Retry回数
			Else
				' Collection is marked active before polling and stays True unless a poll reads 0.
				mblnCollectionFlag = True

				' 測定データの取込確認(送信結果確認)
				Do
					System.Windows.Forms.Application.DoEvents()
					' With 400 polls at 50 ms each, the sleeps alone add up to about 20 seconds
					' before the loop gives up.
					Call Sleep(50)

					shtWK = 7
					ReDim cData(shtWK)
					cData(0) = CByte(CShort(gstrCommStaitionNo))
					cData(1) = &H3
					cData(2) = &H3
					cData(3) = &HDC
					cData(4) = &H0
					cData(5) = &H1

					shtWK = 6
					ReDim cRcvData(shtWK)

					Status = execProcess(cData, 7, cRcvData, 6, 0)

					If Status = True Then
						i_Rtn = ByteToInt16(cRcvData(3), cRcvData(4))


						' A polled value of 0 ends the wait at once, clears the collection flag
						' and records "[NO RESPONSE ERROR]", while the result stays 0.
						If i_Rtn = 0 Then
							mblnCollectionFlag = False

							' Modbus エラー情報の設定
							gstrModbusErr = "[NO RESPONSE ERROR]"

							' 取得エラーフラグの設定
							preparedDataCollection = 0
							Exit Function
						End If
					Else
						' 取得エラーフラグの設定
						preparedDataCollection = 0

						Exit Function
					End If

					iCount = iCount + 1

				Loop Until (i_Rtn = 20 Or iCount = 400) 'エラー判定20

				' Whether the loop ended on a value of 20 or on the 400th poll, the result stays 0
				' and mblnCollectionFlag stays True.
				If i_Rtn <> 20 Then
					' 取得エラーフラグの設定
					preparedDataCollection = 0
				Else
				End If
			End If 'データ書き込み関数
		Else
			' 取得エラーフラグの設定
			preparedDataCollection = 0
		End If
	End Function
#End Region

End Class

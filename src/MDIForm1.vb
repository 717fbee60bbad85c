' Main window that acts as a menu: each button opens one working form, and only one button is
' highlighted at a time. A button's state is read from its BackColor: the value &H80C0FF means its
' form is active, and bf_btn_color holds that button's color from before it was highlighted.
' excMDIform un-highlights the current button, and hides its form where it has one, before another
' form opens. The Logger, Site Setup, Range and System buttons toggle their forms on a second
' click. The class also runs a one-shot timeout timer through mblnTimeUp, shows the clock in the
' status bar, and writes settings to the INI file on exit.
Option Strict Off
Option Explicit On

Friend Class MDIForm1
	Inherits System.Windows.Forms.Form
	'設置条件のユニットカウント
	Dim mUnitForm3() As String
	
	Dim mdi_myFileName As String
	Dim INI_REC_COUNT As Integer
	''' <summary>
	''' Clone gives each field its own Font object, so later changes do not touch the shared default
	''' font.
	''' </summary>
	Dim Fnt As System.Drawing.Font = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
	Dim Fnt2 As System.Drawing.Font = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
	Dim vmyFlg As Boolean
	
	''' <summary>
	''' Fills four unit labels (speed, length, temperature, angle). iFlag chooses metric or
	''' imperial, and lFlag chooses symbols or plain text. Any pair that does not match the first
	''' three branches falls to Else, for example (1,1) or (2,0), giving the imperial text set. The
	''' array passed in must have at least four elements.
	''' </summary>
	Public Sub SubGetUnitForm10(ByRef iFlag As Short, ByRef lFlag As Short, ByRef mUnitForm10() As String)
		If iFlag = 0 And lFlag = 0 Then
			mUnitForm10(0) = "m/s"
			mUnitForm10(1) = "mm"
			mUnitForm10(2) = "℃"
			mUnitForm10(3) = "°"
		ElseIf iFlag = 0 And lFlag = 1 Then 
			mUnitForm10(0) = "m/s"
			mUnitForm10(1) = "mm"
			mUnitForm10(2) = "degC"
			mUnitForm10(3) = "deg"
		ElseIf iFlag = 1 And lFlag = 0 Then 
			mUnitForm10(0) = "ft/s"
			mUnitForm10(1) = "inch"
			mUnitForm10(2) = "°F"
			mUnitForm10(3) = "°"
		Else
			mUnitForm10(0) = "ft/s"
			mUnitForm10(1) = "inch"
			mUnitForm10(2) = "degF"
			mUnitForm10(3) = "deg"
		End If
	End Sub
	
	'********************************************************************************
	'   機能：センサー間隔計算ボタン押下時処理
	' 関数名：calcSensorSpacing_Click
	Public Sub calcSensorSpacing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles calcSensorSpacing.Click
		' Opens the form modeless; Activate brings it to the front if it is already open.
		With frmCalc
			'単位重量計算フォームをモードレスで開く
			.Show()
			.Activate()
		End With
	End Sub
	
	'********************************************************************************
	'   機能：バージョン情報ボタン押下時処理
	' 関数名：versionInfo_Click
	Public Sub versionInfo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles versionInfo.Click
		' Hides the progress bar and status label so the splash form serves as an about box, then
		' shows it modally with this form as owner.
		With frmSplashScreen
			.ProgressBar1.Visible = False
			.lblStatusMsg.Visible = False
			.ShowDialog(Me)
		End With
	End Sub
	
	Private Sub MDIForm1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
	End Sub
	
	Private Sub MDIForm_Initialize_Renamed()
		gblnMDIFormOpen = True
		' Reset here; this is the only assignment in this class.
		INI_REC_COUNT = 0
		
		' Leaves the timeout timer stopped with its flag cleared, so any wait starts from a known
		' state.
		tmrTimer.Enabled = False
		mblnTimeUp = False
	End Sub
	
	'********************************************************************************
	'   機能：「設置条件」の単位を取得する。
	' 関数名：SubGetUnitForm3
	'   引数：argUnitFlag - (IN)  単位フラグ
	'　戻り値：なし
	Public Sub SubGetUnitForm3(ByVal argUnitFlag As Short)
		' The call fills g_SekisanUnt_Tab for the flag before it is copied. Flag 0 copies indices
		' 0 to 7 (ReDim 7 gives 8 elements), and any other value copies 0 to 8. ReDim without
		' Preserve drops the previous contents.
		ModUnitProc.SubGetSekisanUnit(argUnitFlag)
		If argUnitFlag = 0 Then
			ReDim mUnitForm3(7)
			mUnitForm3(0) = g_SekisanUnt_Tab(0)
			mUnitForm3(1) = g_SekisanUnt_Tab(1)
			mUnitForm3(2) = g_SekisanUnt_Tab(2)
			mUnitForm3(3) = g_SekisanUnt_Tab(3)
			mUnitForm3(4) = g_SekisanUnt_Tab(4)
			mUnitForm3(5) = g_SekisanUnt_Tab(5)
			mUnitForm3(6) = g_SekisanUnt_Tab(6)
			mUnitForm3(7) = g_SekisanUnt_Tab(7)
		Else
			ReDim mUnitForm3(8)
			mUnitForm3(0) = g_SekisanUnt_Tab(0)
			mUnitForm3(1) = g_SekisanUnt_Tab(1)
			mUnitForm3(2) = g_SekisanUnt_Tab(2)
			mUnitForm3(3) = g_SekisanUnt_Tab(3)
			mUnitForm3(4) = g_SekisanUnt_Tab(4)
			mUnitForm3(5) = g_SekisanUnt_Tab(5)
			mUnitForm3(6) = g_SekisanUnt_Tab(6)
			mUnitForm3(7) = g_SekisanUnt_Tab(7)
			mUnitForm3(8) = g_SekisanUnt_Tab(8)
		End If
	End Sub
	
	'********************************************************************************
	'   機能：測定開始ボタン押下時処理
	' 関数名：CmdMeasure_Click
	Private Sub CmdMeasure_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMeasure.Click
		CmdMeasure.FlatAppearance.BorderSize = 0
		' Must run before bf_btn_color is overwritten, because excMDIform restores the previously
		' highlighted button from it. In the other order, that button would get this button's
		' color.
		Call excMDIform(1)

		'初期値以外ならＢＦの色を保存
		bf_btn_color = CmdMeasure.BackColor
		' Marks this button as active; excMDIform and the toggle handlers test for this exact
		' value.
		CmdMeasure.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		With Form9
			.Show()
			.Activate()
		End With
	End Sub
	
	'********************************************************************************
	'   機能：ロガー関連ボタン押下時処理
	' 関数名：CmdLogger_Click
	Private Sub CmdLogger_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdLogger.Click
		CmdLogger.FlatAppearance.BorderSize = 0
		' A second click on a highlighted button closes its form and restores the saved color
		' instead of reopening the form.
		If System.Drawing.ColorTranslator.ToOle(CmdLogger.BackColor) = &H80C0FF Then
			frmLogger.Close()
			CmdLogger.BackColor = bf_btn_color
		Else
			'開いているフォームがあればテキストボックスの更新処理などを行う
			Call active_form_check()
			'初期値以外ならＢＦの色を保存
			bf_btn_color = CmdLogger.BackColor
			CmdLogger.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
			
			With frmLogger
				'ロガーデータアップロード画面をモードレスで開く
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
				.Show()
				.Activate()
			End With
		End If
	End Sub
	
	'********************************************************************************
	'   機能：サイト設定ボタン押下時処理
	' 関数名：CmdSiteSetUp_Click
	Private Sub CmdSiteSetUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSiteSetUp.Click
		CmdSiteSetUp.FlatAppearance.BorderSize = 0
		If System.Drawing.ColorTranslator.ToOle(CmdSiteSetUp.BackColor) = &H80C0FF Then
			frmSiteSetting.Close()
			CmdSiteSetUp.BackColor = bf_btn_color
		Else
			'開いているフォームがあればテキストボックスの更新処理などを行う
			active_form_check()

			'初期値以外ならＢＦの色を保存
			bf_btn_color = CmdSiteSetUp.BackColor
			CmdSiteSetUp.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
			With frmSiteSetting
				' Title text is looked up by the key "str" followed by BASE + 7500.
				.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7500))
				'サイトセッティングフォームをモードレスで開く
				.MdiParent = Me
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
				.Show()
				.Activate()
			End With
		End If
	End Sub
	
	'********************************************************************************
	'   機能：レンジ設定ボタン押下時処理
	' 関数名：CmdRange_Click
	Private Sub CmdRange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdRange.Click
		CmdRange.FlatAppearance.BorderSize = 0
		If System.Drawing.ColorTranslator.ToOle(CmdRange.BackColor) = &H80C0FF Then
			' Color is restored before the form closes, the reverse of the other toggles, which
			' has the same end result.
			CmdRange.BackColor = bf_btn_color
			Form2.Close()
		Else
			'開いているフォームがあればテキストボックスの更新処理などを行う
			Call active_form_check()

			'初期値以外ならＢＦの色を保存
			bf_btn_color = CmdRange.BackColor
			CmdRange.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
			
			'レンジ設定フォームをモードレスで開く
			With Form2
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
				.Show()
				.Activate()
			End With
		End If
	End Sub
	
	'********************************************************************************
	'   機能：流速分布ボタン押下時処理
	' 関数名：CmdFlowVelocity_Click
	Private Sub CmdFlowVelocity_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdFlowVelocity.Click
		' Forces a full garbage collection before the velocity form opens.
		System.GC.Collect(System.GC.MaxGeneration)
		
		' This button, like Measure and Maintenance, does not toggle. A second click restores its
		' own color through excMDIform, then saves and highlights it again.
		Call excMDIform(1)
		CmdFlowVelocity.FlatAppearance.BorderSize = 0
		'初期値以外ならＢＦの色を保存
		bf_btn_color = CmdFlowVelocity.BackColor
		CmdFlowVelocity.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		
		'流速フォームオープン
		With form10
			.Show()
			.Activate()
		End With
	End Sub
	
	'********************************************************************************
	'   機能：システム設定ボタン押下時処理
	' 関数名：CmdSystemSet_Click
	Private Sub CmdSystemSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSystemSet.Click
		CmdSystemSet.FlatAppearance.BorderSize = 0
		If System.Drawing.ColorTranslator.ToOle(CmdSystemSet.BackColor) = &H80C0FF Then
			frmSystem.Close()
			CmdSystemSet.BackColor = bf_btn_color
		Else
			'開いているフォームがあればテキストボックスの更新処理などを行う
			Call active_form_check()

			'初期値以外ならＢＦの色を保存
			bf_btn_color = CmdSystemSet.BackColor
			CmdSystemSet.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
			With frmSystem
				' Title key is "str" followed by BASE + 650.
				.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 650))
				'システム設定フォームをモードレスで開く
				.MdiParent = Me
				.WindowState = System.Windows.Forms.FormWindowState.Maximized
				.Show()
				.Activate()
			End With
		End If
	End Sub
	
	'********************************************************************************
	'   機能：メンテナンスボタン押下時処理
	' 関数名：CmdMaintenance_Click
	Private Sub CmdMaintenance_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdMaintenance.Click
		Call excMDIform(1)
		CmdMaintenance.FlatAppearance.BorderSize = 0
		'初期値以外ならＢＦの色を保存
		bf_btn_color = CmdMaintenance.BackColor
		CmdMaintenance.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
		
		With frmMaintenance
			.Show()
			.Activate()
		End With
	End Sub
	
	'********************************************************************************
	'   機能：終了ボタン押下時処理
	' 関数名：CmdEnd_Click
	Private Sub CmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEnd.Click
		'機能　：終了ボタン押下処理
		If MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7611)), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
			' On Cancel, only the border is reset; nothing is saved and the window stays open.
			CmdEnd.FlatAppearance.BorderSize = 0
			Exit Sub
		End If
		'終了ボタン押したー＞現在の設定をＩＮＩファイルに書き込む
		Call PutUpData(INI_FILENAME)
		'単位データをiniファイルに書き込む
		Call PutUpUnit(INI_FILENAME)
		' Settings are already written at this point, but FormClosing can still cancel the close
		' while gblnUnderComm is set.
		Me.Close()
	End Sub
	
	''' <summary>
	''' Index is not read. The buttons are checked in a fixed order, and because of ElseIf only the
	''' first highlighted one is reset. The Flow Velocity, Maintenance and Measure branches only
	''' restore the color; they do not hide a form.
	''' </summary>
	Public Sub excMDIform(ByRef Index As Short)
		If System.Drawing.ColorTranslator.ToOle(CmdLogger.BackColor) = &H80C0FF Then
			'ロガーデータアップロード画面を隠す
			frmLogger.Hide()
			CmdLogger.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdSiteSetUp.BackColor) = &H80C0FF Then 
			'サイト設定画面を隠す
			frmSiteSetting.Hide()
			CmdSiteSetUp.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			CmdSiteSetUp.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdRange.BackColor) = &H80C0FF Then 
			'レンジ設定画面を隠す
			Form2.Hide()
			CmdRange.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdFlowVelocity.BackColor) = &H80C0FF Then 
			CmdFlowVelocity.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			CmdFlowVelocity.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdSystemSet.BackColor) = &H80C0FF Then 
			'システム設定画面を隠す
			frmSystem.Hide()
			CmdSystemSet.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			CmdSystemSet.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdMaintenance.BackColor) = &H80C0FF Then 
			CmdMaintenance.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			CmdMaintenance.BackColor = bf_btn_color
		ElseIf System.Drawing.ColorTranslator.ToOle(CmdMeasure.BackColor) = &H80C0FF Then 
			CmdMeasure.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
			CmdMeasure.BackColor = bf_btn_color
		End If
	End Sub
	
	''' <summary>
	''' Its body is empty, so calls made before opening the toggled forms have no effect.
	''' </summary>
	Public Sub active_form_check()
	End Sub
	
	''機能：ポートをオープンする。
	''第１引数：ポート番号
	''第２引数：速度、パリティビット数など
	''ポートのオープンに成功 = TRUE
	Public Function OpenPort(ByVal intCommPort As Short, ByRef strSettings As String) As Boolean
		' Returns True for any input; neither parameter is read.
		Dim iErr As String

		iErr = ""
		On Error Resume Next
		
		Err.Clear()
		
		OpenPort = True
	End Function
	
	''機能  :バッファをクリア
	''戻り値:成功=True 失敗=False
	Public Function ClearInBuff() As Boolean
		' Returns True unless an error reaches ErrorTrap, which sets False and resumes after the
		' failing line.
		On Error GoTo ErrorTrap
		
		ClearInBuff = True
		
		Exit Function
ErrorTrap: 
		ClearInBuff = False
		Resume Next
	End Function
	
	' もし、tmrTimer.Intervalが指定する時間に達したら呼ばれる関数
	Public Sub tmrTimer_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles tmrTimer.Tick
		' Disabling on the first tick makes the timer one-shot, so mblnTimeUp is raised once per
		' StartTimer.
		tmrTimer.Enabled = False ' タイマーをオフにする
		mblnTimeUp = True  ' タイマーが予定時間になったことを知らせる
	End Sub
	
	'機能    :タイマー設定
	'第一引数:タイムアウト時間
	'戻り値  :なし
	Private Sub StartTimer(ByRef Interval As Integer)
		' Stopping before the Interval change makes a restart count from zero. For example,
		' StartTimer(5000) sets mblnTimeUp about 5 seconds later unless StopTimer runs first.
		' Windows Forms rejects an Interval below 1.
		tmrTimer.Enabled = False ' タイマーをオフにする
		tmrTimer.Interval = Interval
		mblnTimeUp = False
		tmrTimer.Enabled = True ' タイマーをオンにする
	End Sub
	
	' タイマーを停止する(おもに内部処理用)
	Public Sub StopTimer()
		' Leaves mblnTimeUp unchanged, so a timeout that already fired stays visible to the
		' caller.
		tmrTimer.Enabled = False
	End Sub
	
	Public Function ClosePort() As Boolean
		On Error Resume Next
		
		Err.Clear()
		
		' Stops any pending timeout.
		StopTimer()
	End Function
	
	'//////////////////////////////////////////////////////////////////////////
	'// Function name    : enableMenubar
	'// Description      : メニューバーの使用可
	'// Argument         : None
	'//////////////////////////////////////////////////////////////////////////
	Public Sub enableMenubar()
		
		' Only the version menu item is switched.
		versionInfo.Enabled = True
	End Sub
	
	'//////////////////////////////////////////////////////////////////////////
	'// Function name    : disableMenubar
	'// Description      : メニューバーの使用不可
	'// Argument         : None
	'//////////////////////////////////////////////////////////////////////////
	Public Sub disableMenubar()
		
		versionInfo.Enabled = False
		
	End Sub
	
	Private Sub MDIForm1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		' With Resume Next, an error inside sAllEnd is skipped and the close goes on.
		On Error Resume Next
		
		'メッセージを表示するのでフォームが消えると困る。
		'画面全体にまたがるエラーを出さないため
		If gblnUnderComm Then
			e.Cancel = True 'フォームのクローズ処理をキャンセル （フォームは閉じない
			Exit Sub
		End If
		
		'終了時処理
		Call sAllEnd()
		
		' Cleared only after the shutdown work in sAllEnd.
		gblnMDIFormOpen = False
		
		Exit Sub
		
Err_F_Unload: 
		Select Case Err.Number
			Case 2
				End
			Case Else
		End Select
	End Sub
	
	Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' The "H:mm" format gives a 24-hour time with no leading zero on the hour, for example
		' 9:05 or 14:30. Status bar item 3 must exist.
		gstrTime = Date.Now.ToString("H:mm")
		StatusBar1.Items(3).Text = gstrTime
	End Sub
	
	Private Sub MDIForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Runs on load, before any button can open the site settings form.
		With gtSiteSetting
			.Initialize()
		End With
	End Sub
	
	Private Sub MDIForm1_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		' Resets every button border each time this window is activated.
		CmdMeasure.FlatAppearance.BorderSize = 0
		CmdLogger.FlatAppearance.BorderSize = 0
		CmdSiteSetUp.FlatAppearance.BorderSize = 0
		CmdFlowVelocity.FlatAppearance.BorderSize = 0
		CmdMaintenance.FlatAppearance.BorderSize = 0
		CmdRange.FlatAppearance.BorderSize = 0
		CmdSystemSet.FlatAppearance.BorderSize = 0
		CmdEnd.FlatAppearance.BorderSize = 0
	End Sub
End Class

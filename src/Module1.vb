' Shared module that holds the program's global settings, communication parameters and measurement
' values as public fields, plus the helpers that load and store them and that lock the screens
' during communication. SetUpData and SetUpUnit read an INI file through GetIniString, which trims
' the Win32 buffer with SetString and CutStringTail; PutUpData and PutUpUnit write the same
' sections and keys back. modifyStateButtonCtrl walks each form's control tree through
' changeStateControls and removes or restores the window Close item through disableMenuItem and
' enableMenuItem, so calls with 0 and with another value must come in pairs. Font_Init builds the
' shared fonts and needs glCommFontNmae set first.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module Module1

	''' <summary>
	''' argResult is the character count returned by GetPrivateProfileString, so any positive count
	''' means the buffer holds text to keep.
	''' </summary>
	Public Function SetString(ByVal argString1 As String, ByVal argString2 As String, ByVal argResult As Integer) As String
		If argResult > 0 Then
			' A count of 5 on a buffer "COM12" & Chr(0) & ... returns "COM12"; a count of 0, for
			' example a key set to an empty value, returns argString2 instead.
			SetString = CutStringTail(argString1)
		Else
			SetString = argString2
		End If
	End Function

	'-----------------------------------------------------------------------------------------------------
	Public Function CutStringTail(ByVal strString As String) As String

		' iCounter ends on the 1-based position of the first Chr(0), so the kept text is
		' everything before it.
		Dim iCounter As Integer

		iCounter = 1
		' The scan stops only at a Chr(0), so the input must contain one; GetIniString's buffer is
		' filled with Chr(0) and the API writes fewer than 255 characters, which leaves at least
		' one.
		Do While (Asc(Mid(strString, iCounter, 1)) <> 0)
			iCounter = iCounter + 1
		Loop
		' For "AB" & Chr(0) the loop stops at 3 and Left keeps 2 characters ("AB"); a buffer that
		' starts with Chr(0) leaves iCounter at 1 and gives "".
		If (iCounter > 1) Then
			CutStringTail = Left(strString, iCounter - 1)
		Else
			CutStringTail = ""
		End If

	End Function

	'-----------------------------------------------------------------------------------------------------

	Public Const D_CIRCUIT_DELAY As Double = 8.6

	'-----------------------------------------------------------------------------------------------------

	' フォーム情報
	Public Var_X As Integer           ' フォームの起動位置Ｘ座標
	Public Var_Y As Integer           ' フォームの起動位置Ｙ座標
	Public Var_Width As Integer       ' フォームの幅
	Public Var_Hight As Integer       ' フォームの高さ

	' 未処理RAS情報
	Public Structure TP_RAS_JOHO
		Dim Error_No As String
		Dim Joho As String
		Dim Kesoku_No As String
		Dim Syosai_komoku As String
		''' <summary>
		''' VBFixedArray(18) gives bounds 0 to 18, 19 elements, but a new structure holds no array
		''' until Initialize runs, so call it before touching Syosai.
		''' </summary>
		<VBFixedArray(18)> Dim Syosai() As String
		Public Sub Initialize()
			ReDim Syosai(18)
		End Sub
	End Structure

	' 構成RAS情報
	Public Structure TP_RAS_KOSEI
		Dim RAS_Kosu As String
		Dim RAS_KAISHI_No As String
	End Structure

	' センサー諸元
	Public Structure TP_SENSOR_SEND
		Dim Sokusen As String
		Dim Houko As String
		Dim Syuhasu As String
		Dim DenAtsu As String
	End Structure

	''' <summary>
	''' Field order and 16-bit sizes follow the Win32 SYSTEMTIME layout: eight Short fields, day of
	''' week third.
	''' </summary>
	Public Structure SYSTEMTIME
		Dim wYear As Short
		Dim wMonth As Short
		Dim wDayOfWeek As Short
		Dim wDay As Short
		Dim wHour As Short
		Dim wMinute As Short
		Dim wSecond As Short
		Dim wMilliseconds As Short
	End Structure


	Public gfStartTime As SYSTEMTIME '   共ＭＥＭ                () As Long

	Public Const DATA_BACK_MAX As Integer = 65532 '    BAS              '   共ＭＥＭ
	Public glBackCount As Integer '   共ＭＥＭ                () As Long
	Public gintDataTraceCount As Integer '   共ＭＥＭ                () As Long
	Public Const DATA_TRACE_MAX As Short = 1000 '    BAS              '   共ＭＥＭ

	'Logger用
	Public gintDispMode As Short '   共ＭＥＭ
	Public gintDispCount As Integer '   共ＭＥＭ

	Public fm9_gStrDataFile As String

	Public fm9_PatCsv As String

	Public gStrDataFile As String
	Public iStrDataFile As String

	''' <summary>
	''' These are late-bound Object fields, so member calls on them are resolved at run time and the
	''' compiler checks none of them.
	''' </summary>
	Public fs As Object '"ファイルシステムオブジェクト"   共ＭＥＭ
	Public f As Object '"ファイルオブジェクト"   共ＭＥＭ
	Public fl As Object '"ログファイルオブジェクト"   共ＭＥＭ

	Public cnt As Short '   共ＭＥＭ

	'通信設定パラメータ
	Public gintCommPort As String
	Public gstrCommSettings As String
	Public gintCommSpeed As String
	Public gstrCommParity As String
	Public gstrCommStopBit As String

	'タイムアウト処理
	Public RecvTimedOut As Integer
	Public SendTimedOut As Integer

	'通信方式
	Public gstrCommTransMethod As String

	'時間監視フラグ
	Public mblnTimeUp As Boolean

	'アドレス
	Public gstrCommStaitionNo As String

	Public gintRetryNo As Short
	Public ErrMsg As String
	Public glCommStatus As Integer
	Public gblnPortOpen As Boolean

	Public gintInBufLen As Short
	Public gintOutBufLen As Short

	'リセット関連
	Public gsFcodeCommand As String

	' Common font name for the system.
	Public glCommFontNmae As String

	Public MSG_TITLE As String
	' 表示モード
	Public BASE As Short ' 0=SI単位、1=工業単位
	Public UNIT_FLAG As Short ' ユニットフラグ( 1=医療モード、0=一般モード )
	Public LANG_FLAG As Short ' 表示言語フラグ( 0=日本語?1=英語 )
	Public INI_LANG_FLAG As Short ' INIファイル用言語フラグ( 0=日本語?1=英語 )
	Public MEASURE_FLAG As Short ' 運転状態フラグ( ※別途参照 )                                    '　0=流量監視中  1=計測中
	'  2=診断中        3=初期画面
	Public SYSTEM_NAME As String ' システム名
	Public VER_CONTROL As String ' 制御部
	Public VER_MEASURE As String ' 計測部
	Public INI_FILENAME As String ' INIファイル名
	Public LNG_FILENAME As String ' 語句ファイル名
	Public USER_INFO As String ' 計測対象領域(ユーザー設定)
	' ファイル操作用
	Public FileNumber As Short ' ファイル番号( FreeFile()で取得 ) 
	Public outFileFlg As Boolean ' データ出力フラグ

	Public g_iRcv_Stop_F As Short
	Public g_SekisanUnt_Tab() As String
	Public gintRyuryoUnit As Short

	'流量単位かに使用
	Public gintSekisanUnit As Short

	'積算単位
	Public gintOpeMode As Short

	'動作モード

	Public g_Unt_M_Tab(17) As String

	Public gblnMeasProcessFlag As Boolean

	Public gblnMDIFormOpen As Boolean
	Public gintRangeKind As Short

	Public gintSekisanKind As Short

	Public gintNRyuryoUnit As Short

	'2006.12.13 Start
	Public gintNSekisanUnit As Short

	Public gintEnergyUnit As Short

	Public gintTempUnit As Short
	'2006.12.13 End

	' 数部Form用パラメータ
	' システムパラメータ
	Public bf_btn_color As System.Drawing.Color

	Public gstrTime As String
	Public gdblOuterDiameter As Double
	Public gdblWallThickness As Double
	Public gdblLiningThickness As Double
	Public gsWedgeVelCtl As String
	Public gsWedgeVel As String
	Public gsPipeVelCtl As String
	Public gsPipeVel As String
	Public gsLiningVelCtl As String
	Public gsLiningVel As String
	Public gsFldVelCtl As String
	Public gsFldVel As String
	Public gsSendFreqCtl As String
	Public gsSendFreq As String
	Public gsSampleFreqCtl As String
	Public gsSampleFreq As String
	Public gsSdCtl As String
	Public gsSd As String
	Public gsPrfCtl As String
	Public gsPrf As String
	Public gsChannelNoCtl As String
	Public gsChannelNo As String

	Public gsRepeatPRF As String
	Public gsSensorCyclePulse As String
	Public gsPhase As String

	' 計測データ
	Public gsMeasure1F As String
	Public gsMeasure1R As String
	Public gsMeasure2F As String
	Public gsMeasure2R As String
	Public gsGainCtl As String
	Public gsStartGain As String
	Public gsEndGain As String
	Public gsIntegral As String
	Public gsPower1F As String
	Public gsPower1R As String
	Public gsPower2F As String
	Public gsPower2R As String
	Public gsStandardDiv1F As String
	Public gsStandardDiv1R As String
	Public gsStandardDiv2F As String
	Public gsStandardDiv2R As String
	Public gsSuccessRate1F As String
	Public gsSuccessRate1R As String
	Public gsSuccessRate2F As String
	Public gsSuccessRate2R As String
	Public gsWedgeAngle As String
	Public gsPipeAngle As String
	Public gsLiningAngle As String
	Public gsFldAngle As String
	Public gsStartDistance As String
	Public gsChDistance As String
	Public gsStartChannel As String
	Public gsEndChannel As String
	Public gsFlowCorrelaiton As String

	' コマンドモジュール内共有変数
	Public gdStartDistance As Double
	Public gdChDistance As Double
	Public glChannelNo, glStartChannel, glEndChannel As Integer

	'ｻﾝﾌﾟｰﾘﾝｸﾞ
	Public Const STR_RAS_ZERO_FILL As String = "0000000000000000"
	Public Const STR_RAS_ZERO_FILL_32 As String = "00000000000000000000000000000000"

	'u-basic変数追加　2003.05.16
	Public gsWedgeTemp As String
	Public gintDopplerSensorCalib As Short
	Public gsSendPattern1 As String
	Public gsSendCount1 As String
	Public gsTriggerLevelCtl1 As String
	Public gsTriggerLevel1 As String
	Public gsMeasureMethod1 As String
	Public gsSaturateLevel1 As String
	Public gsReceivePeak1 As String
	Public gsReceiveBalance1 As String
	Public gsWindowCtl1 As String
	Public gsOpenTimeR1 As String
	Public gsOpenTimeF1 As String
	Public gsAgcCtl1 As String
	Public gsAgcForward1 As String
	Public gsAgcReverse1 As String
	Public gsSendPattern2 As String
	Public gsSendCount2 As String
	Public gsTriggerLevelCtl2 As String
	Public gsTriggerLevel2 As String
	Public gsMeasureMethod2 As String
	Public gsSaturateLevel2 As String
	Public gsReceivePeak2 As String
	Public gsReceiveBalance2 As String
	Public gsWindowCtl2 As String
	Public gsOpenTimeR2 As String
	Public gsOpenTimeF2 As String
	Public gsAgcCtl2 As String
	Public gsAgcForward2 As String
	Public gsAgcReverse2 As String

	Public Const T_DELTA_GATHER_COUNT_MAX As Short = 1024 '    BAS

	'管理柔対応（Module1.bas　Main()からグローバルへ移設）
	Public gsSystemMode As String

	Public gsMeasureLine As String

	Public gintIsReadD1 As Short
	Public gintIsReadD2 As Short
	Public gintIsReadT1 As Short
	Public gintIsReadT2 As Short

	Public ShowDeviceERR As Boolean = False
	Public Splash_Flag As Integer = 0


	''' <summary>
	''' Win32 system-menu command IDs; the S suffix makes each a Short literal.
	''' </summary>
	Private Const SC_CLOSE As Short = &HF060S
	Private Const SC_SIZE As Short = &HF000S
	Private Const SC_MAXIMIZE As Short = &HF030S
	Private Const SC_RESTORE As Short = &HF120S
	Private Const SC_MINIMIZE As Short = &HF020S
	Private Const SC_MOVE As Short = &HF010S
	Private Const MF_ENABLED As Integer = &H0
	Private Const MF_GRAYED As Integer = &H1
	Private Const MF_DISABLED As Integer = &H2

	''' <summary>
	''' MF_BYCOMMAND makes the menu calls treat their item argument as a command ID, not a menu
	''' position.
	''' </summary>
	Private Const MF_BYCOMMAND As Integer = &H0


	'2006.12.13 Start
	'流量単位
	Public Const Forward As Short = 1
	Public Const Reverse As Short = 2
	'2006.12.13 End

	Public Sub short_to_long(ByRef strLongPathName As Object)
		' The result goes to LNG_FILENAME; strLongPathName itself is left unchanged.
		Dim strName As String
		Dim strShortPath As New VB6.FixedLengthString(516)
		Dim iSuccess As Integer
		strName = strLongPathName
		' GetShortPathName writes the short (8.3) form of the path into the 516-character fixed
		' buffer.
		iSuccess = (GetShortPathName(strName, strShortPath.Value, Len(strShortPath.Value)))
		' Only the text before the first Chr(0) in the buffer is kept as the path.
		LNG_FILENAME = Left(strShortPath.Value, InStr(strShortPath.Value, Chr(0)) - 1)
	End Sub
	'//  VB版 OK ■■■■■■■■■■■■■

	' 設定ファイル(DORVALIN.ini)の読み込みと書き込み
	Private Function GetIniString(ByVal strSection As String, ByVal strKey As String, ByVal strDefault As String, ByVal strFileName As String) As String
		' A 255-character Chr(0) buffer; Len(strBuf) tells the API how much room it may write
		' into.
		Dim strBuf As String = New String(Chr(0), 255)
		Dim lngRet As Integer = GetPrivateProfileString(strSection, strKey, strDefault, strBuf, Len(strBuf), strFileName)
		' When the key is missing the API copies strDefault into the buffer and returns its
		' length, so a non-empty default comes back through CutStringTail and an empty one through
		' the argString2 branch.
		Return SetString(strBuf, strDefault, lngRet)
	End Function

	''' <summary>
	''' Loads the settings, the communication values and the measure screen's chart scale from strFileName.
	''' INI_FILENAME names the file used from then on (strFileName itself when the key is missing).
	''' </summary>
	Public Sub SetUpData(ByVal strFileName As String, ByVal intMode As Short)
		' Every read below still uses strFileName, so a different INI_FILENAME only affects
		' callers that use it later.
		INI_FILENAME = GetIniString("SYSTEM", "INI_FILENAME", strFileName, strFileName)
		' Integer keys use GetPrivateProfileInt directly, with fallbacks LANG 1, RETRY 2 and
		' TIMEOUT 1000 when the key is missing.
		INI_LANG_FLAG = GetPrivateProfileInt("SYSTEM", "LANG", 1, strFileName)
		USER_INFO = GetIniString("SYSTEM", "USER", "", strFileName)
		gstrCommStaitionNo = GetIniString("COMM", "STATION", "1", strFileName)
		gintRetryNo = GetPrivateProfileInt("COMM", "RETRY", 2, strFileName)
		RecvTimedOut = GetPrivateProfileInt("COMM", "TIMEOUT", 1000, strFileName)
		' Speed, parity and stop bit stay as text, with fallbacks "19200", "N" and "1".
		gintCommSpeed = GetIniString("COMM", "SPEED", "19200", strFileName)
		gstrCommParity = GetIniString("COMM", "PARITY", "N", strFileName)
		gstrCommStopBit = GetIniString("COMM", "STOPBIT", "1", strFileName)
		' Chart scale values are kept as strings in the sData members and are not range-checked
		' here; fallbacks are YMAX 100, YMIN 0, CYCLE 1 and POINT 100.
		gtKeisoku_Disp.YScaleMax.sData = GetIniString("KEISOKU", "YMAX", "100", strFileName)
		gtKeisoku_Disp.YScaleMin.sData = GetIniString("KEISOKU", "YMIN", "0", strFileName)
		gtKeisoku_Disp.XScaleCycle.sData = GetIniString("KEISOKU", "CYCLE", "1", strFileName)
		gtKeisoku_Disp.XScalePoint.sData = GetIniString("KEISOKU", "POINT", "100", strFileName)
	End Sub

	Public Sub SetUpUnit(ByVal strFileName As String)
		' UNIT_FLAG falls back to 0 when the UNIT key is missing.
		UNIT_FLAG = GetPrivateProfileInt("UNIT", "UNIT", 0, strFileName)
	End Sub

	''' <summary>
	''' Writes back what SetUpData loads, with the values now in force.
	''' </summary>
	Public Sub PutUpData(ByVal strFileName As String)
		' Numeric globals are written through CStr; a later SetUpData on the same file reads them
		' back with GetPrivateProfileInt.
		WritePrivateProfileString("SYSTEM", "INI_FILENAME", INI_FILENAME, strFileName)
		WritePrivateProfileString("SYSTEM", "LANG", CStr(INI_LANG_FLAG), strFileName)
		WritePrivateProfileString("SYSTEM", "USER", USER_INFO, strFileName)
		WritePrivateProfileString("COMM", "STATION", gstrCommStaitionNo, strFileName)
		WritePrivateProfileString("COMM", "RETRY", CStr(gintRetryNo), strFileName)
		WritePrivateProfileString("COMM", "TIMEOUT", CStr(RecvTimedOut), strFileName)
		WritePrivateProfileString("COMM", "SPEED", gintCommSpeed, strFileName)
		WritePrivateProfileString("COMM", "PARITY", gstrCommParity, strFileName)
		WritePrivateProfileString("COMM", "STOPBIT", gstrCommStopBit, strFileName)
		WritePrivateProfileString("KEISOKU", "YMAX", gtKeisoku_Disp.YScaleMax.sData, strFileName)
		WritePrivateProfileString("KEISOKU", "YMIN", gtKeisoku_Disp.YScaleMin.sData, strFileName)
		WritePrivateProfileString("KEISOKU", "CYCLE", gtKeisoku_Disp.XScaleCycle.sData, strFileName)
		WritePrivateProfileString("KEISOKU", "POINT", gtKeisoku_Disp.XScalePoint.sData, strFileName)
	End Sub

	Public Sub PutUpUnit(ByVal strFileName As String)
		' Stored in its own UNIT section, apart from the keys PutUpData writes, and read back only
		' by SetUpUnit.
		WritePrivateProfileString("UNIT", "UNIT", CStr(UNIT_FLAG), strFileName)
	End Sub

	' 計器情報CSVの既定フォルダと名前
	Public gstrDataDir1 As String
	''' <summary>
	''' Fixed file-name part beside gstrDataDir1, the folder for the instrument CSV.
	''' </summary>
	Public Const CASE_FILE_NAME_RTU As String = "RTU"

	'//WIN32API ＯＫ 20030221 ■■■■■■■■■■■■■■■■■■■■■■■■■■■
	' modifyStateButtonCtrl's intFlag: 0 greys the controls for a device exchange, 1 gives them back.
	Public Enum CtrlStatus As Short
		CtrlsEnable = 0
		CtrlsEdit = 1
	End Enum
	Public Enum ButtonStat As Short
		''' <summary>
		''' Values 0 and 1, in the same order as the intFlag values of modifyStateButtonCtrl.
		''' </summary>
		BUTTON_DISABLE = 0
		BUTTON_ENABLE = 1
	End Enum

	'//////////////////////////////////////////////////////////////////////
	' 各フォームのコントロール状態遷移
	'/////////////////////////////////////////////////////////////////////
	Public Sub modifyStateButtonCtrl(ByRef frmObj As Form, ByVal intFlag As Short)
		' intFlag 0 starts communication. It greys the controls on frmObj and the other MDI
		' children, removes the close item, disables CmdEnd and sets gblnUnderComm. Any other
		' value reverses each of these steps and then calls Device_Close, so the two calls are
		' meant to come in pairs.
		Dim subFrmObj As Form
		Dim String_work As String

		'------------------------------------------------------------------
		'Form系のボタン制御
		'------------------------------------------------------------------
		String_work = frmObj.Name
		changeStateControls(String_work, frmObj.Controls, intFlag)
		frmObj.Name = String_work

		' 有効
		If intFlag = 0 Then
			'MDIForm 制御
			MDIForm1.disableMenubar()
			' Deletes the Close command from the main window's system menu until enableMenuItem
			' resets that menu.
			disableMenuItem(MDIForm1.Handle.ToInt32(), CStr(SC_CLOSE))

			' 表示中のフォームの中にフォームを表示しない
			If Not frmObj.Name = "MDIForm1" Then
				' Every other MDI child is locked as well, with the same per-form exceptions; the
				' form passed in is skipped by name because it was handled above.
				For Each subFrmObj In MDIForm1.MdiChildren
					If Not subFrmObj.Name = "MDIForm1" And Not subFrmObj.Name = frmObj.Name Then
						String_work = subFrmObj.Name
						changeStateControls(String_work, subFrmObj.Controls, intFlag)
						subFrmObj.Name = String_work
					End If
				Next
				' A form without an MDI parent is a top-level window with its own system menu, so
				' its Close item is removed too.
				If frmObj.MdiParent Is Nothing Then
					disableMenuItem(frmObj.Handle.ToInt32(), CStr(SC_CLOSE))
				End If
			End If
			MDIForm1.CmdEnd.Enabled = False

			' Set last, after the controls and menus are locked.
			gblnUnderComm = True
			'無効
		Else
			'MDIForm 制御
			MDIForm1.enableMenubar()
			' Restores the Close item that disableMenuItem deleted.
			enableMenuItem(MDIForm1.Handle.ToInt32(), CStr(SC_CLOSE))

			' 表示中のフォームの中にフォームを表示しない
			If Not frmObj.Name = "MDIForm1" Then
				For Each subFrmObj In MDIForm1.MdiChildren
					If Not subFrmObj.Name = "MDIForm1" And Not subFrmObj.Name = frmObj.Name Then
						String_work = subFrmObj.Name
						changeStateControls(String_work, subFrmObj.Controls, intFlag)
						subFrmObj.Name = String_work
					End If
				Next
				If frmObj.MdiParent Is Nothing Then
					enableMenuItem(frmObj.Handle.ToInt32(), CStr(SC_CLOSE))
				End If
			End If
			MDIForm1.CmdEnd.Enabled = True
			gblnUnderComm = False
			' The device is closed only on this unlocking branch, after the controls, menus and
			' flag are restored.
			Call Device_Close()
		End If
	End Sub


	''' <summary>
	''' Enables or disables controls by rule instead of by a list, and recurses into containers;
	''' Fname is passed down unchanged, so nested controls are judged by their form's name.
	''' </summary>
	Private Sub changeStateControls(ByRef Fname As String, ByRef frmObj As System.Windows.Forms.Control.ControlCollection, ByVal intFlag As Short)

		Dim objControl As System.Windows.Forms.Control
		For Each objControl In frmObj
			' TypeName gives the run-time class name, so only the exact classes listed here are
			' matched; text boxes, combo boxes and any other type fall to Case Else and are not
			' changed.
			Select Case TypeName(objControl)
				' And binds tighter than Or: every button is toggled except on Form11, Form9,
				' Form12, form10, frmMaintenance and frmSystem, where the named stop button (or
				' frmSystem's four listed buttons) keeps its state. Example: Form9's "Stop"
				' matches no term and stays usable. The name comparisons are case-sensitive, so
				' "form10" must match exactly.
				Case "Button"
					' 飲状態のボタンは、押せない
					If Not Fname = "Form11" And Not Fname = "frmSystem" And Not Fname = "Form9" And Not Fname = "Form12" And Not Fname = "form10" And Not Fname = "frmMaintenance" Or ((Fname = "Form11") And (Not objControl.Name = "ProfileStopButton")) Or ((Fname = "Form9") And (Not objControl.Name = "Stop")) Or ((Fname = "Form12") And (Not objControl.Name = "cmdStop")) Or ((Fname = "form10") And (Not objControl.Name = "VProfileStopButton")) Or ((Fname = "frmMaintenance") And (Not objControl.Name = "ProfileStopButton")) Or (Fname = "frmSystem" And Not objControl.Name = "CmdTimeSet" And Not objControl.Name = "CmdCH14mA20" And Not objControl.Name = "CmdCH11V5" And Not objControl.Name = "CmdCH24mA20") Then
						objControl = CType(objControl, System.Windows.Forms.Button)
						If intFlag = 0 Then
							objControl.Enabled = False
						Else
							objControl.Enabled = True
						End If
					End If
				Case "CheckBox"
					' Check boxes are toggled only by these six names, on whatever form they
					' appear.
					If objControl.Name = "chkSystemONOFF2" Or objControl.Name = "chkSystemONOFF" Or objControl.Name = "chkSystemONOFF3" Or objControl.Name = "chkCheck" Or objControl.Name = "chkCheck2" Or objControl.Name = "chkCheck3" Then
						objControl = CType(objControl, System.Windows.Forms.CheckBox)
						If intFlag = 0 Then
							objControl.Enabled = False
						Else
							objControl.Enabled = True
						End If
					End If
				Case "GroupBox"
					' These three group boxes are toggled as a whole, which greys their children
					' without visiting them; every other group box is searched instead.
					If (Fname = "frmMaintenance" And (objControl.Name = "Frame6" Or objControl.Name = "Frame19")) Or (Fname = "form10" And objControl.Name = "fraDemo") Then
						If intFlag = 0 Then
							objControl.Enabled = False
						Else
							objControl.Enabled = True
						End If
					Else
						changeStateControls(Fname, objControl.Controls, intFlag)
					End If
				' Containers are not toggled themselves; only the matching controls inside them
				' change.
				Case "Panel"
					changeStateControls(Fname, objControl.Controls, intFlag)
				Case "TabControl"
					changeStateControls(Fname, objControl.Controls, intFlag)
				Case "TabPage"
					changeStateControls(Fname, objControl.Controls, intFlag)
				Case Else

			End Select
		Next

	End Sub

	''' <summary>Logger、SitSetting、Form2のボタン制御</summary>
	Public Sub setOpenFormCtrl(ByVal isEnabled As Boolean)

		' Exit For in every branch means only the first matching form in Application.OpenForms
		' order changes, even when several of these forms are open.
		Dim openForm As Form
		For Each openForm In Application.OpenForms

			Select Case openForm.Name
				Case "frmLogger"
					'Loggerの場合
					Dim logform As frmLogger = CType(openForm, frmLogger)
					With logform
						.ReadParameter.Enabled = isEnabled
						.cmdLoggerList.Enabled = isEnabled
						.cmdSaveFile.Enabled = isEnabled
						.CmdSDSave.Enabled = isEnabled
						.CmdSDReadGo.Enabled = isEnabled
					End With
					Exit For

				Case "frmSiteSetting"
					'Site Settingの場合
					Dim sitform As frmSiteSetting = CType(openForm, frmSiteSetting)
					With sitform
						.SetParameter.Enabled = isEnabled
						.SetParameter2.Enabled = isEnabled
						.SetParameter3.Enabled = isEnabled

						.ReadParameter.Enabled = isEnabled
						.ReadParameter2.Enabled = isEnabled
						.ReadParameter3.Enabled = isEnabled

						.SaveParameter.Enabled = isEnabled
						.SaveParameter2.Enabled = isEnabled
						.SaveParameter3.Enabled = isEnabled

						.CmdSiteChange.Enabled = isEnabled

						.CmdAdd.Enabled = isEnabled
						.CmdDel.Enabled = isEnabled
						.CmdBtnClear.Enabled = isEnabled
						.CmdBtnAdjust.Enabled = isEnabled

						.chkCheck2.Enabled = isEnabled
						.chkCheck3.Enabled = isEnabled
					End With
					Exit For

				Case "Form2"
					'Form2の場合
					Dim f2form As Form2 = CType(openForm, Form2)
					With f2form
						.SetParameter.Enabled = isEnabled
						.ReadParameter.Enabled = isEnabled
						.SaveParameter.Enabled = isEnabled

						.chkCheck.Enabled = isEnabled

					End With
					Exit For

				' frmSystem is handled as well, including its time group and Frame4 to Frame6.
				Case "frmSystem"
					Dim sysfrom As frmSystem = CType(openForm, frmSystem)
					With sysfrom
						.CmdSystemSet.Enabled = isEnabled
						.CmdSystemRead.Enabled = isEnabled
						.CmdSystemSave.Enabled = isEnabled
						.chkSystemONOFF.Enabled = isEnabled

						.CmdSystemSet2.Enabled = isEnabled
						.CmdSystemRead2.Enabled = isEnabled
						.CmdSystemSave2.Enabled = isEnabled
						.chkSystemONOFF2.Enabled = isEnabled

						.CmdSystemSet3.Enabled = isEnabled
						.CmdSystemRead3.Enabled = isEnabled
						.CmdSystemSave3.Enabled = isEnabled
						.chkSystemONOFF3.Enabled = isEnabled


						.CmdMemClear.Enabled = isEnabled
						.CmdTestMode.Enabled = isEnabled
						.grpTime.Enabled = isEnabled
						.Frame4.Enabled = isEnabled
						.Frame5.Enabled = isEnabled
						.Frame6.Enabled = isEnabled
					End With
					Exit For
			End Select

		Next

	End Sub

	'//////////////////////////////////////////////////////////////////////
	' ボタン制御
	'/////////////////////////////////////////////////////////////////////
	Public Sub enableMenuItem(ByRef lngHandle As Integer, ByRef strFlag As String)
		Dim lngMenuHandle As Integer
		Dim lngRet As Integer
		Dim lngSize As Integer
		Dim strTmpString As String
		Dim iRet As Integer
		' A 250-character buffer that GetMenuString fills with the current item text.
		strTmpString = New String(Chr(0), 250)
		lngSize = Len(strTmpString)
		' A second argument of 1 asks GetSystemMenu to reset the window menu to its default, which
		' brings back a Close item deleted by disableMenuItem.
		lngMenuHandle = GetSystemMenu(lngHandle, 1)
		lngRet = GetMenuString(lngMenuHandle, strFlag, strTmpString, lngSize, MF_BYCOMMAND)
		' Marks the item MF_ENABLED again, reusing the text read into strTmpString.
		iRet = ModifyMenu(lngMenuHandle, strFlag, MF_ENABLED, 0, strTmpString)
		' The window frame is redrawn so the menu change appears at once.
		lngRet = DrawMenuBar(lngHandle)
	End Sub

	Public Sub disableMenuItem(ByRef lngHandle As Integer, ByRef strFlag As String)
		Dim lngMenuHandle As Integer
		Dim lngRet As Integer

		' A second argument of 0 returns the current window menu so it can be edited in place.
		lngMenuHandle = GetSystemMenu(lngHandle, 0)
		' The item is removed, not greyed, so it stays gone until enableMenuItem resets the menu.
		lngRet = DeleteMenu(lngMenuHandle, strFlag, MF_BYCOMMAND)
		lngRet = DrawMenuBar(lngHandle)
	End Sub


	'********************************************
	' フォントの設定
	'********************************************
	Public Sub Font_Init()

		' Each font starts from the one already in Font_Set_Disp, and each VB6 FontChange call
		' returns a new Font, so every result must be assigned back. The name must already be in
		' glCommFontNmae.
		Font_Set_Disp.Fnt_CommandButton = VB6.FontChangeName(Font_Set_Disp.Fnt_CommandButton, glCommFontNmae)
		Font_Set_Disp.Fnt_CommandButton = VB6.FontChangeBold(Font_Set_Disp.Fnt_CommandButton, True)
		Font_Set_Disp.Fnt_CommandButton = VB6.FontChangeSize(Font_Set_Disp.Fnt_CommandButton, 12)

		Font_Set_Disp.Fnt_Frame = VB6.FontChangeName(Font_Set_Disp.Fnt_Frame, glCommFontNmae)
		Font_Set_Disp.Fnt_Frame = VB6.FontChangeSize(Font_Set_Disp.Fnt_Frame, 12)
		Font_Set_Disp.Fnt_Frame = VB6.FontChangeBold(Font_Set_Disp.Fnt_Frame, True)

		Font_Set_Disp.Fnt_CheckBox = VB6.FontChangeName(Font_Set_Disp.Fnt_CheckBox, glCommFontNmae)
		Font_Set_Disp.Fnt_CheckBox = VB6.FontChangeSize(Font_Set_Disp.Fnt_CheckBox, 12)
		Font_Set_Disp.Fnt_CheckBox = VB6.FontChangeBold(Font_Set_Disp.Fnt_CheckBox, True)

		Font_Set_Disp.Fnt_Label = VB6.FontChangeName(Font_Set_Disp.Fnt_Label, glCommFontNmae)
		Font_Set_Disp.Fnt_Label = VB6.FontChangeSize(Font_Set_Disp.Fnt_Label, 12)
		Font_Set_Disp.Fnt_Label = VB6.FontChangeBold(Font_Set_Disp.Fnt_Label, True)

		Font_Set_Disp.Fnt_Label_l = VB6.FontChangeName(Font_Set_Disp.Fnt_Label_l, glCommFontNmae)
		Font_Set_Disp.Fnt_Label_l = VB6.FontChangeSize(Font_Set_Disp.Fnt_Label_l, 10)
		Font_Set_Disp.Fnt_Label_l = VB6.FontChangeBold(Font_Set_Disp.Fnt_Label_l, False)

		Font_Set_Disp.Fnt_OptionButton = VB6.FontChangeName(Font_Set_Disp.Fnt_OptionButton, glCommFontNmae)
		Font_Set_Disp.Fnt_OptionButton = VB6.FontChangeSize(Font_Set_Disp.Fnt_OptionButton, 12)
		Font_Set_Disp.Fnt_OptionButton = VB6.FontChangeBold(Font_Set_Disp.Fnt_OptionButton, True)

		Font_Set_Disp.Fnt_SSTab = VB6.FontChangeName(Font_Set_Disp.Fnt_SSTab, glCommFontNmae)
		Font_Set_Disp.Fnt_SSTab = VB6.FontChangeSize(Font_Set_Disp.Fnt_SSTab, 12)
		Font_Set_Disp.Fnt_SSTab = VB6.FontChangeBold(Font_Set_Disp.Fnt_SSTab, True)

		Font_Set_Disp.Fnt_TextBox = VB6.FontChangeName(Font_Set_Disp.Fnt_TextBox, glCommFontNmae)
		Font_Set_Disp.Fnt_TextBox = VB6.FontChangeBold(Font_Set_Disp.Fnt_TextBox, False)
		Font_Set_Disp.Fnt_TextBox = VB6.FontChangeSize(Font_Set_Disp.Fnt_TextBox, 12)

		Font_Set_Disp.Fnt_ComboBox = VB6.FontChangeName(Font_Set_Disp.Fnt_ComboBox, glCommFontNmae)
		Font_Set_Disp.Fnt_ComboBox = VB6.FontChangeSize(Font_Set_Disp.Fnt_ComboBox, 12)
		Font_Set_Disp.Fnt_ComboBox = VB6.FontChangeBold(Font_Set_Disp.Fnt_ComboBox, False)

		Font_Set_Disp.Fnt_ListBox = VB6.FontChangeName(Font_Set_Disp.Fnt_ListBox, glCommFontNmae)
		' The list box uses 9 points, the only 9-point font. Most fonts are 12; the small label,
		' grid, menu, status and second check box fonts are 10.
		Font_Set_Disp.Fnt_ListBox = VB6.FontChangeSize(Font_Set_Disp.Fnt_ListBox, 9)
		Font_Set_Disp.Fnt_ListBox = VB6.FontChangeBold(Font_Set_Disp.Fnt_ListBox, False)

		Font_Set_Disp.Fnt_MSFlexGrid = VB6.FontChangeName(Font_Set_Disp.Fnt_MSFlexGrid, glCommFontNmae)
		Font_Set_Disp.Fnt_MSFlexGrid = VB6.FontChangeSize(Font_Set_Disp.Fnt_MSFlexGrid, 10)
		Font_Set_Disp.Fnt_MSFlexGrid = VB6.FontChangeBold(Font_Set_Disp.Fnt_MSFlexGrid, False)

		Font_Set_Disp.Fnt_Menu = VB6.FontChangeName(Font_Set_Disp.Fnt_Menu, glCommFontNmae)
		Font_Set_Disp.Fnt_Menu = VB6.FontChangeSize(Font_Set_Disp.Fnt_Menu, 10)
		Font_Set_Disp.Fnt_Menu = VB6.FontChangeBold(Font_Set_Disp.Fnt_Menu, False)

		Font_Set_Disp.Fnt_Status = VB6.FontChangeName(Font_Set_Disp.Fnt_Status, glCommFontNmae)
		Font_Set_Disp.Fnt_Status = VB6.FontChangeSize(Font_Set_Disp.Fnt_Status, 10)
		Font_Set_Disp.Fnt_Status = VB6.FontChangeBold(Font_Set_Disp.Fnt_Status, True)

		Font_Set_Disp.Fnt_Label_l2 = VB6.FontChangeName(Font_Set_Disp.Fnt_Label_l2, glCommFontNmae)
		' The second small label font is the smallest one, at 8 points and not bold.
		Font_Set_Disp.Fnt_Label_l2 = VB6.FontChangeSize(Font_Set_Disp.Fnt_Label_l2, 8)
		Font_Set_Disp.Fnt_Label_l2 = VB6.FontChangeBold(Font_Set_Disp.Fnt_Label_l2, False)


		' A 10-point bold version of the check box font, besides the 12-point Fnt_CheckBox.
		Font_Set_Disp.Fnt_CheckBox2 = VB6.FontChangeName(Font_Set_Disp.Fnt_CheckBox2, glCommFontNmae)
		Font_Set_Disp.Fnt_CheckBox2 = VB6.FontChangeSize(Font_Set_Disp.Fnt_CheckBox2, 10)
		Font_Set_Disp.Fnt_CheckBox2 = VB6.FontChangeBold(Font_Set_Disp.Fnt_CheckBox2, True)

	End Sub

End Module

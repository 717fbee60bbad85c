' Fills in the maintenance form's captions from localized resource strings and trims its tab
' control to match USER_INFO. Each key is "str" followed by BASE plus a fixed offset, so BASE must
' already hold the language offset when C07_MENTE_FrmInit runs. Only a USER_INFO of "Service"
' keeps all four tabs; any other value leaves one page. TYPE_HOSHIKI is a small value type with
' two string fields.
Option Strict Off
Option Explicit On

Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form

	''''画面初期表示処理（機能名称：C07_MENTE_FrmInit）
	''''　　第１引数（I)　：　なし
	''''　　戻り　　値　　：　なし
	''''   機能説明      ：　C07_MENTE_FrmInitの機能：フォーム_Initializeイベント
	''''
	''''
	Private Sub C07_MENTE_FrmInit()
		With Me
			' VB evaluates BASE + 1070 before the & join, so with BASE 0 the key is "str1070" and
			' with BASE 15000 it is "str16070". A key missing from the resources makes GetString
			' return Nothing, which leaves the caption empty rather than raising an error.
			.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1070)
			' Tab captions are set by position before any tab is removed below, so all four pages
			' get captions even when only one will stay.
			.SSTab1.TabPages.Item(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3390)
			.SSTab1.TabPages.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3530)
			.SSTab1.TabPages.Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3540)
			.SSTab1.TabPages.Item(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7543)

			' Only an exact match on "Service" keeps every tab. Every other value, including an
			' empty one, falls through to the removal below, after which the single remaining page
			' sits at index 0.
			Select Case USER_INFO
				Case "Service"
				Case Else
					' Tabs are removed from the highest index down, so the lower indices still
					' point at the intended pages. Removing index 0 first would shift the others
					' and take out the wrong tabs, or fail at index 3. The page that stays is selected first:
					' Mono leaves a page blank when the selected page is removed from under it.
					.SSTab1.SelectedIndex = 1
					.SSTab1.TabPages.RemoveAt(3)
					.SSTab1.TabPages.RemoveAt(2)
					.SSTab1.TabPages.RemoveAt(0)
			End Select

			' The trailing comments give the intended wording, but the text shown comes only from
			' the resource key, so editing a comment changes nothing on screen.
			.SetParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650) '  "ﾊﾟﾗﾒｰﾀの 設定"
			.ReadParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030) '   "ﾊﾟﾗﾒｰﾀの読込"
			.SaveParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140) '   "ﾊﾟﾗﾒｰﾀの 保存"
			.ProfileStartButton.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1230) '   "プロファイル 開始"
			.ProfileStopButton.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1970) '   "プロファイル 終了"
			.ProfileSaveButton.Text = My.Resources.ResourceManager.GetString("str" & BASE + 180) '   "保存"
			' Offset 2030 is shared with ReadParameter, ReadParameter2 and CmdReadGo, and offset
			' 180 with ProfileSaveButton, so changing one resource string renames all of these
			' controls at once.
			.ReadInfButton.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030) '   "読込"
			.SaveInfButton.Text = My.Resources.ResourceManager.GetString("str" & BASE + 180) '   "保存"
			.SetParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650) '  "ﾊﾟﾗﾒｰﾀの 設定"
			.ReadParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030) '   "ﾊﾟﾗﾒｰﾀの読込"
			.SaveParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140) '   "ﾊﾟﾗﾒｰﾀの 保存"
			' Two resource strings are joined with a single space. CmdSaveFileSet on the next line
			' joins its two with + and no separator, which with String operands is also plain
			' concatenation.
			.CmdReadGo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3922)
			.CmdSaveFileSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1000) + My.Resources.ResourceManager.GetString("str" & BASE + 1650)
			.Frame19.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1440) '  "送信"
			.SendPatternCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1730) ' 1,  "送信パターン"
			.MeasureMethodCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1890) ' 2,  "測定方式"
			.SaturateLevelCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2170) ' 3,  "飽和レベル"
			.ReceiveBalanceCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3430) ' 4,  "受信平衡度"
			.ReceivePeakCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1410) '  "受信ピーク"
			.TriggerLevelCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 871) '「制御方式」 のチェックボックス
			.Label3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 870) '「トリガレベル　制御方式」 のラベル
			.TriggerLevelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 550) '  "AUTO" のオプションボタン
			.TriggerLevelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1050) '  "MANUAL" のオプションボタン
			.WindowTimeCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 530) '「制御方式」 のチェックボックス
			.WindowTimeCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 550) '  "AUTO" のオプションボタン
			.WindowTimeCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1050) '  "MANUAL" のオプションボタン
			.Label5.Text = My.Resources.ResourceManager.GetString("str" & BASE + 560) '「ウィンドウ 時間　制御方式」 のラベル
			' Label2, Label1 and lblGain are indexed by position, so each index used here must
			' match an element that exists on the form.
			.Label2(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 570) '「補正値」 のラベル
			.AgcCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 170) '「制御方式」 のチェックボックス
			.AgcCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1050) '  "MANUAL" のオプションボタン
			.AgcCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 550) '  "AUTO" のオプションボタン
			.Label7.Text = My.Resources.ResourceManager.GetString("str" & BASE + 171) '「自動利得　　制御方式」 のラベル
			.Label6.Text = My.Resources.ResourceManager.GetString("str" & BASE + 172) '「補正値」 のラベル
			.chkTRWaitTim.Text = My.Resources.ResourceManager.GetString("str" & BASE + 4904)

			.grpAnalogIn.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7544)
			.chkIInCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7541) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7546)

			.RdoCH1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7547)

			.RdoCH2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7548)

			.chkDInCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7542) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7546)

			.lbCH1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7547)

			.chkVersion.Text = My.Resources.ResourceManager.GetString("str" & BASE + 900)

			.grpAnalogOut.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7545)
			.chkIOutCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 490) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7546)
			.lbAdjust.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1250)

			.chkTestMode.Text = My.Resources.ResourceManager.GetString("str" & BASE + 850)
			.lbTestData.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2040)
			.lbTrac.Text = My.Resources.ResourceManager.GetString("str" & BASE + 860)

			.chkAllRead.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1700)
			.lbAllReadFile.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7518)

			.ForwardReceiveOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1580) '  " <-FWD Receive ->" のオプションボタン
			.ForwardFilterOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1570)
			.CorrelationCalOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1710) '  "相関算出 の オプションボタン
			.ReverseReceiveOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1290) '  " <-REV Receive ->" のオプションボタン
			.ReverseFilterOption.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1280)

			.lbRAS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6800)
			.Label1(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 110)

			.Label1(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 110)

			' Offset 10 is reused for lblGain(0), lblGain(1), Label1(4), Label1(0), lbIOutCheck
			' and lblInputUnit, so all six show the same text.
			.lblGain(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.lblGain(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.lblTRWaitTim.Text = My.Resources.ResourceManager.GetString("str" & BASE + 70)

			.Label1(4).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.Label1(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.CmdReleaseTestMode.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1210)
			.chkFlowOpt.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3810) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7552)

			' Brackets are added around the looked-up text. With BASE 0 the key is "str7004" and
			' the label reads "[" + that string + "]"; a missing key gives just "[]".
			.lbIInCheck.Text = "[" + My.Resources.ResourceManager.GetString("str" & BASE + 7004) + "]"

			.lbDInCheck.Text = "[" + My.Resources.ResourceManager.GetString("str" & BASE + 7005) + "]"

			.lbIOutCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.lblInputUnit.Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
			.lblTrucUnit.Text = My.Resources.ResourceManager.GetString("str" & BASE + 100)
			.ChkSpecification.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7625)
		End With
	End Sub

	''' <summary>
	''' Holds two string values, one per field. Because it is a Structure, assigning it copies both
	''' fields rather than sharing them.
	''' </summary>
	Private Structure TYPE_HOSHIKI
		Dim Sokusen1_Hoshiki As String
		Dim Sokusen2_Hoshiki As String
	End Structure
End Class

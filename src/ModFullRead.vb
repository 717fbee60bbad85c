' Reads a full set of instrument settings over the device link, one section at a time, into shared
' global records (gtLangage, gtHyoji_Settei_Disp, gtSiteSettingFull, gtRenge_Settei_Disp,
' gtSystem_Settei_Disp, gtDen_Syosai_Disp, gtMaintenance_Disp, grPrinter, gtThickness_Disp,
' gtDop_Syosai_Disp), then writes them out as a comma-separated text file. Read_Start is the entry
' point: it runs the Read_* section readers in a fixed order, calls Device_Close and stops at the
' first one that returns False, and calls ALL_FileSave and posts a status message only when all of
' them succeed. Each reader opens the device, then sends one request per setting through Read_One
' or Read_One4 and converts the response bytes, starting at index 3, into a value and sometimes a
' unit label. A failed request blanks that field and marks the section as failed, but the rest of
' that section's requests still run. ALL_FileSave only formats what the readers stored, so it has
' to run after them.
Imports Microsoft.VisualBasic.Compatibility

Module ModFullRead


	''' <summary>
	''' Read_Site sets this flag to True just before each frmSiteSetting.Select_SiteNum call and
	''' back to False straight after it; those are the only writes to it in this module. Being
	''' Public, it is visible to the form code that runs during those calls.
	''' </summary>
	Public Other_Off As Boolean

	''' <summary>
	''' Read_Start runs on frmMaintenance's BackgroundWorker thread, where VB's default form instances
	''' are that thread's own new, unseen forms. These name the forms the user sees instead; the
	''' Maintenance screen sets them before it starts the worker.
	''' </summary>
	Friend frmMaintenance As Global.DORVALIN.frmMaintenance, frmSiteSetting As Global.DORVALIN.frmSiteSetting, form10 As Global.DORVALIN.form10

	''' <summary>Shows text in the user's Maintenance status bar, on the thread that owns it.</summary>
	Private Sub ShowStatus(ByVal text As String)
		' BeginInvoke queues the lambda on the thread that owns frmMaintenance and returns at
		' once, so the worker does not wait for the label to change. The text is captured by the
		' lambda, so later calls cannot alter a message that is already queued. Only the first
		' status-strip item, Items(0), is ever written.
		frmMaintenance.BeginInvoke(New System.Windows.Forms.MethodInvoker(Sub() frmMaintenance.StatusBar2.Items(0).Text = text))
	End Sub

	''' <summary>
	''' Returns True only when every section reader returned True. strFileName is passed unchanged
	''' to ALL_FileSave, and the file is written only at the very end, so a failure in any section
	''' leaves no file behind. The reader order is fixed: language, display, sites, logger, range,
	''' system, maintenance, print, thickness, flow. Each reader calls Device_Open itself, and
	''' Device_Close is called here only on a failure path.
	''' </summary>
	Function Read_Start(ByVal strFileName As String) As Boolean
		Dim sts_ As Boolean

		' Starts as True and is set to False only in the failure branches below. This way each
		' branch needs to do nothing more than exit.
		Read_Start = True
		'言語
		sts_ = Read_Lang()
		' Every section uses this same pattern: close the device, report False, and skip both the
		' remaining sections and the file save. A reader shows its own message box and status text
		' only when Device_Open fails. When just one field request inside it fails, that reader
		' returns False without any message, and nothing is shown here either.
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'表示
		sts_ = Read_Hyoji()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'サイト設定
		sts_ = Read_Site()
		' Read_Site switches the instrument through each named site via frmSiteSetting and
		' switches it back to the original site at the end. A failure here can therefore happen
		' after the site selection has been changed.
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'レンジ（ロガー＆入力レンジ）
		sts_ = Read_Logger()
		' Read_Logger only opens the device and stores nothing. It returns False only when
		' Device_Open fails.
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'レンジ設定（レンジ）
		sts_ = Read_Renge()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'システム設定
		sts_ = Read_System()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'メンテナンス詳細
		sts_ = Read_Mente()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'印刷設定
		sts_ = Read_Print()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'厚さ測定
		sts_ = Read_Thicness()
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'流速測定設定  FBM02-B1以外固定
		sts_ = Read_Flow()
		' Read_Flow also copies the state of form10.optMeasureD into
		' gtDop_Syosai_Disp.SokusenSelect, so the user's form must be set even though no device
		' read depends on it.
		If sts_ = False Then
			Call Device_Close()
			Read_Start = False
			Exit Function
		End If

		'全ての項目を読込後にFileに保存

		Call ALL_FileSave(strFileName)

		' This runs only after ALL_FileSave has returned without throwing. The message is the
		' current time followed by the resource text, and it is posted to the status bar through
		' ShowStatus.
		ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4026))

	End Function

	''' <summary>
	''' Writes every global setting record as text lines. A header line comes first. Each section
	''' starts with a line holding "[" + resource text + "]", and each setting is written as label,
	''' value and unit, each followed by a comma. Labels come from resources keyed "str" &amp; (BASE
	''' + n), so a different BASE gives a different set of label strings. Coded values go through
	''' the get*ComboData helpers to turn them into text, while numeric values are written as the
	''' readers stored them.
	''' </summary>
	Private Function ALL_FileSave(ByVal FileName As String) As Boolean
		Dim i As Integer

		' OpenMode.Output creates the file, or empties it if it already exists, so every save
		' starts from scratch. File number 1 is fixed, so no other code may hold file number 1
		' open while this runs, or FileOpen raises an error.
		FileOpen(1, FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
		' The header is the resource title, then ",DATE:" and the current local time in yyyy/MM/dd
		' HH:mm:ss form, then a trailing comma. The file is closed after this single line and
		' reopened in Append mode for the rest of the content.
		Dim strPrint_Line As String = My.Resources.ResourceManager.GetString("str" & BASE + 1700) & ",DATE:" & Format(DateTime.Now, "yyyy/MM/dd HH:mm:ss") & ","
		PrintLine(1, strPrint_Line)
		FileClose(1)
		'クローズ
		FileOpen(1, FileName, OpenMode.Append, OpenAccess.Default, OpenShare.Default)
		' The Finally block closes file number 1 even when building a line throws; for example,
		' CInt on a blank sData raises InvalidCastException. The exception still leaves this
		' function, and Read_Start, after the file is closed, and the header plus any lines
		' already written stay in the file.
		Try
		'[言語設定]
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 7584) & "]"
		PrintLine(1, strPrint_Line)
		' Shows the line shape used throughout: label, value, unit, each ending with a comma. A
		' language setting of 2 with an empty unit gives "label,2,,".
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2250) & ","
		strPrint_Line = strPrint_Line & gtLangage.sData & ","
		strPrint_Line = strPrint_Line & gtLangage.sUnit & ","
		PrintLine(1, strPrint_Line)
		'[表示設定]
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 7583) & "]"
		PrintLine(1, strPrint_Line)
		' gtHyoji_Settei_Spec is indexed with the numeric spec code that Read_Hyoji stored. The
		' code must be a valid index into that array, or the lookup throws.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5001) & "1" & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Spec(CInt(gtHyoji_Settei_Disp.Spec1.sData)) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Spec1.sUnit & ","
		PrintLine(1, strPrint_Line)
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5695) & "1" & ","
		' get6Unit is called only here, before the first unit line. Display slots 2 and 3 reuse
		' whatever state it left and do not call it again.
		Call get6Unit()
		' The unit column depends on two things: UNIT_FLAG picks the metric or the English branch,
		' and the slot's spec code picks the case within it. For example, with UNIT_FLAG = 0, spec
		' 1 and RyuRyo1 = 2, the text comes from getMetricRyuryoUnitData("2"). With UNIT_FLAG = 1
		' it comes from getEnglishRyuryoUnitData instead.
		If UNIT_FLAG = 0 Then
			If CInt(gtHyoji_Settei_Disp.Spec1.sData) = 0 Then
				' Inside this branch UNIT_FLAG is already 0, so the IIf always yields "[m/s]". In
				' the Else branch below, the same expression always yields "[ft/s]".
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 1 Then
				strPrint_Line = strPrint_Line & getMetricRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo1.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 4 Then
				' Integration units come from the same getComboData helper in both branches. The
				' list number is 33 in the metric branch and 34 in the English branch, and both
				' use gintSekisanUnit as the index.
				strPrint_Line = strPrint_Line & getComboData(33, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 9 Then
				' Temperature specs 7, 8 and 9 write "C" in the metric branch and "F" in the
				' English branch when gintTempUnit is 0. Any other gintTempUnit writes "k" in
				' both.
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "C", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 13 Then
				' Specs 12 and 13 take their text from getNetuRyoSekisan with gintNSekisanUnit,
				' the same call in both unit branches.
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		Else
			If CInt(gtHyoji_Settei_Disp.Spec1.sData) = 0 Then
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 1 Then
				strPrint_Line = strPrint_Line & getEnglishRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo1.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 4 Then
				strPrint_Line = strPrint_Line & getComboData(34, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 9 Then
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "F", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec1.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec1.sData) = 13 Then
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		End If
		' Spec codes 5 and 6, and any code above 13, match no branch above. The value field is
		' then never appended, so the line holds only the label and the unit: with spec 5 it is
		' label & "1," followed by RyuRyo1.sUnit & ",".
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.RyuRyo1.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2240) & "1" & ","
		' Keisiki1 holds a code, and getDecimalPointComboData turns it into the text written to
		' the file.
		strPrint_Line = strPrint_Line & getDecimalPointComboData(gtHyoji_Settei_Disp.Keisiki1.sData) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Keisiki1.sUnit & ","
		PrintLine(1, strPrint_Line)

		' Display slots 2 and 3 repeat the slot 1 layout exactly, using Spec2, RyuRyo2 and
		' Keisiki2, then Spec3, RyuRyo3 and Keisiki3. The slot number is appended to each label as
		' "2" or "3".
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5001) & "2" & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Spec(CInt(gtHyoji_Settei_Disp.Spec2.sData)) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Spec2.sUnit & ","
		PrintLine(1, strPrint_Line)
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5695) & "2" & ","
		If UNIT_FLAG = 0 Then
			If CInt(gtHyoji_Settei_Disp.Spec2.sData) = 0 Then
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 1 Then
				strPrint_Line = strPrint_Line & getMetricRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo2.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 4 Then
				strPrint_Line = strPrint_Line & getComboData(33, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 9 Then
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "C", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 13 Then
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		Else
			If CInt(gtHyoji_Settei_Disp.Spec2.sData) = 0 Then
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 1 Then
				strPrint_Line = strPrint_Line & getEnglishRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo2.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 4 Then
				strPrint_Line = strPrint_Line & getComboData(34, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 9 Then
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "F", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec2.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec2.sData) = 13 Then
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		End If
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.RyuRyo2.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2240) & "2" & ","
		strPrint_Line = strPrint_Line & getDecimalPointComboData(gtHyoji_Settei_Disp.Keisiki2.sData) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Keisiki2.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5001) & "3" & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Spec(CInt(gtHyoji_Settei_Disp.Spec3.sData)) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Spec3.sUnit & ","
		PrintLine(1, strPrint_Line)
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5695) & "3" & ","
		If UNIT_FLAG = 0 Then
			If CInt(gtHyoji_Settei_Disp.Spec3.sData) = 0 Then
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 1 Then
				strPrint_Line = strPrint_Line & getMetricRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo3.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 4 Then
				strPrint_Line = strPrint_Line & getComboData(33, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 9 Then
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "C", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 13 Then
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		Else
			If CInt(gtHyoji_Settei_Disp.Spec3.sData) = 0 Then
				strPrint_Line = strPrint_Line & IIf(UNIT_FLAG = 0, "[m/s]", "[ft/s]") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 1 Then
				strPrint_Line = strPrint_Line & getEnglishRyuryoUnitData(gtHyoji_Settei_Disp.RyuRyo3.sData) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 2 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 3 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 4 Then
				strPrint_Line = strPrint_Line & getComboData(34, gintSekisanUnit) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 7 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 8 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 9 Then
				strPrint_Line = strPrint_Line & IIf(gintTempUnit = 0, "F", "k") & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 10 Then
				strPrint_Line = strPrint_Line & getRangeKindUnit(2) & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 11 Then
				strPrint_Line = strPrint_Line & "%" & ","
			ElseIf CInt(gtHyoji_Settei_Disp.Spec3.sData) = 12 Or CInt(gtHyoji_Settei_Disp.Spec3.sData) = 13 Then
				strPrint_Line = strPrint_Line & getNetuRyoSekisan(gintNSekisanUnit) & ","
			End If
		End If
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.RyuRyo3.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2240) & "3" & ","
		strPrint_Line = strPrint_Line & getDecimalPointComboData(gtHyoji_Settei_Disp.Keisiki3.sData) & ","
		strPrint_Line = strPrint_Line & gtHyoji_Settei_Disp.Keisiki3.sUnit & ","
		PrintLine(1, strPrint_Line)
		'サイト設定
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 7500) & "]"
		PrintLine(1, strPrint_Line)
		' Walks all 32 entries in gtSiteSettingFull, 0 to 31, matching the 1 to 32 loop in
		' Read_Site. Entries with an empty Site_Name_Now are skipped in both places, so only sites
		' that Read_Site actually filled are written.
		For i = 0 To 31
			' The empty Then branch means nothing is written for an unnamed site, not even a
			' placeholder line. Site numbers in the file can therefore have gaps.
			If gtSiteSettingFull(i).Site_Name_Now.sData = "" Then
			Else
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7525) & ","
				' Site_Number holds the 1-based number that Read_Site stored (cnt), so entry 0 is
				' written as site 1.
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Site_Number.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Site_Number.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7521) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Site_Name_Now.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Site_Name_Now.sUnit & ","
				PrintLine(1, strPrint_Line)
				'排管仕様
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1240) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Gaikei_Sunpou.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Gaikei_Sunpou.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2060) & ","
				' Material, lining, fluid, sensor and unit fields hold codes read from the device.
				' Each goes through its own combo-data helper to become text, while speeds,
				' thicknesses and coefficients are written as the numbers Read_Site stored.
				strPrint_Line = strPrint_Line & getHaikanZaiComboData(gtSiteSettingFull(i).Haikan_Siyo.Haikan_Zaisitsu.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Haikan_Zaisitsu.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2050) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Haikan_Onsoku.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Haikan_Onsoku.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2880) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Haikan_Atsusa.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Haikan_Atsusa.sUnit & ","
				PrintLine(1, strPrint_Line)
				'ライニング仕様
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1120) & ","
				strPrint_Line = strPrint_Line & getLiningZaiComboData(gtSiteSettingFull(i).Haikan_Siyo.Raining_Zaisitsu.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Raining_Zaisitsu.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1100) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Raining_Onsoku.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Raining_Onsoku.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1110) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Raining_Atsusa.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Raining_Atsusa.sUnit & ","
				PrintLine(1, strPrint_Line)
				'流体
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2210) & ","
				strPrint_Line = strPrint_Line & getRyutaiShuComboData(gtSiteSettingFull(i).Haikan_Siyo.Ryutai_Syurui.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Ryutai_Syurui.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2200) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Ryutai_Onsoku.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Ryutai_Onsoku.sUnit & ","
				PrintLine(1, strPrint_Line)
				'同軸性
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2020) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Donensei_Keisu.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Haikan_Siyo.Donensei_Keisu.sUnit & ","
				PrintLine(1, strPrint_Line)
				'センサ設置
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 790) & ","
				strPrint_Line = strPrint_Line & getSensorToritsukeComboData(gtSiteSettingFull(i).Sensor_Toritsuke.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Sensor_Toritsuke.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 800) & ","
				strPrint_Line = strPrint_Line & getSensorShuComboData(gtSiteSettingFull(i).Sensor_Syurui.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Sensor_Syurui.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1770) & ","
				strPrint_Line = strPrint_Line & getSoushinDenatsuComboData(gtSiteSettingFull(i).Sosin_Denatsu.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Sosin_Denatsu.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 760) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).ZeroVal.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).ZeroVal.sUnit & ","
				PrintLine(1, strPrint_Line)
				'積算設定
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5668) & ","
				strPrint_Line = strPrint_Line & getRyuryoUnitComboData(gtSiteSettingFull(i).RyuUnit.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).RyuUnit.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5669) & ","
				strPrint_Line = strPrint_Line & getSekisanUnitComboData(gtSiteSettingFull(i).RyuSeki.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).RyuSeki.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5670) & ","
				strPrint_Line = strPrint_Line & getTempraComboData(gtSiteSettingFull(i).Temp.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Temp.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5671) & ","
				' SubNRyuuryo2 and SubNSekisannT2 turn the NetsuRyu and NetsuSeki codes into text,
				' the same way the combo-data helpers do for the other coded fields.
				strPrint_Line = strPrint_Line & SubNRyuuryo2(gtSiteSettingFull(i).NetsuRyu.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).NetsuRyu.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5672) & ","
				strPrint_Line = strPrint_Line & SubNSekisannT2(gtSiteSettingFull(i).NetsuSeki.sData) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).NetsuSeki.sUnit & ","
				PrintLine(1, strPrint_Line)
				'カット設定
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 830) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).DmpCut.Dumping.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).DmpCut.Dumping.sUnit & ","
				PrintLine(1, strPrint_Line)
				'補正
				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 750) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Hosei.ZERO.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Hosei.ZERO.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 740) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Hosei.SPAN.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).Hosei.SPAN.sUnit & ","
				PrintLine(1, strPrint_Line)

				strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1960) & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).DmpCut.Ryuryo_Cut.sData & ","
				strPrint_Line = strPrint_Line & gtSiteSettingFull(i).DmpCut.Ryuryo_Cut.sUnit & ","
				PrintLine(1, strPrint_Line)

			End If
		Next

		'積算情報
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7590) & ","
		' The integration block is written once, after the site loop, and always from entry 0.
		' Read_Site also stores these values only in entry 0. They are written even when entry 0
		' has no site name.
		strPrint_Line = strPrint_Line & getModeComboData(gtSiteSettingFull(0).Sekisan.Mode.sData) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.Mode.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7592) & ","
		strPrint_Line = strPrint_Line & getQuickComboData(gtSiteSettingFull(0).Sekisan.Quick_Time.sData) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.Quick_Time.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7593) & ","
		' Start_Time and End_Time are written with a leading apostrophe, which no other value has.
		' The twelve-digit string that Read_Site builds therefore does not appear in the file as a
		' bare number.
		strPrint_Line = strPrint_Line & "'" & gtSiteSettingFull(0).Sekisan.Start_Time.sData & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.Start_Time.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7594) & ","
		strPrint_Line = strPrint_Line & "'" & gtSiteSettingFull(0).Sekisan.End_Time.sData & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.End_Time.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7595) & ","
		strPrint_Line = strPrint_Line & getStopStartComboData(gtSiteSettingFull(0).Sekisan.Kaisi_Teisi.sData) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.Kaisi_Teisi.sUnit & ","
		PrintLine(1, strPrint_Line)

		' The preset labels are made by joining two resource strings directly, with no separator.
		' The same joining is used for the reverse preset below.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2220) & My.Resources.ResourceManager.GetString("str" & BASE + 390) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.F_Priset.sData & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.F_Priset.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7596) & My.Resources.ResourceManager.GetString("str" & BASE + 390) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.R_Priset.sData & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.R_Priset.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 910) & ","
		strPrint_Line = strPrint_Line & getBurnOutComboData(gtSiteSettingFull(0).Sekisan.Burnout.sData) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.Burnout.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 920) & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sData & ","
		strPrint_Line = strPrint_Line & gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sUnit & ","
		PrintLine(1, strPrint_Line)
		'レンジ設定
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 1170) & "]"
		PrintLine(1, strPrint_Line)

		' Input-range labels are built from a channel label, the channel number with a trailing
		' space, and a second resource string. For example, label 5002, then "1 ", then label 5406
		' makes the CH1 base-scale label.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH1_FullScale.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH1_FullScale.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH2_FullScale.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.InputRange.CH2_FullScale.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7600) & ","
		strPrint_Line = strPrint_Line & getRangeSpecComboData(gtRenge_Settei_Disp.Renji.Unit.sData) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Unit.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 820) & ","
		strPrint_Line = strPrint_Line & getRangeType2ComboData(gtRenge_Settei_Disp.Renji.Type.sData) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Type.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1020) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.FullScale1.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.FullScale1.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1470) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1480) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 910) & ","
		strPrint_Line = strPrint_Line & getRangeBurnOutComboData(gtRenge_Settei_Disp.Renji.Burnout.sData) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.Burnout.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 920) & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sData & ","
		strPrint_Line = strPrint_Line & gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sUnit & ","
		PrintLine(1, strPrint_Line)

		' The section header for system settings goes out before its first value line, following
		' the same "[...]" pattern as the other sections.
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 650) & "]"
		PrintLine(1, strPrint_Line)
		'システム設定
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7503) & ","
		strPrint_Line = strPrint_Line & getDaySetComboData(gtSystem_Settei_Disp.Time_Hyoji.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.Time_Hyoji.sUnit & ","
		PrintLine(1, strPrint_Line)

		' When BASE is 0 the two label parts are joined directly. For any other BASE a single
		' space is placed between them; this is the only label in the file whose spacing depends
		' on BASE.
		If BASE = 0 Then
			strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 630) & My.Resources.ResourceManager.GetString("str" & BASE + 4680) & ","
		Else
			strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 630) & (" ") & My.Resources.ResourceManager.GetString("str" & BASE + 4680) & ","
		End If
		strPrint_Line = strPrint_Line & getSystemUnit2ComboData(gtSystem_Settei_Disp.Unit.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.Unit.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7578) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.OffLight.sData & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.OffLight.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7507) & ","
		strPrint_Line = strPrint_Line & getPrintKeyComboData(gtSystem_Settei_Disp.PrintKey.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.PrintKey.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 811) & ","
		strPrint_Line = strPrint_Line & getMeasMeshodComboData(gtSystem_Settei_Disp.MeasMethod.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.MeasMethod.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7535) & ","
		strPrint_Line = strPrint_Line & getAnalogONOFFComboData(gtSystem_Settei_Disp.AIInOut.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.AIInOut.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5674) & ","
		strPrint_Line = strPrint_Line & getAnalogCH1ComboData(gtSystem_Settei_Disp.AI1.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.AI1.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5675) & ","
		strPrint_Line = strPrint_Line & getAnalogCH2ComboData(gtSystem_Settei_Disp.AI2.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.AI2.sUnit & ","
		PrintLine(1, strPrint_Line)

		' The system Mode line reuses label 7590, the same label as the integration Mode line
		' above, and formats its code with getAnalogONOFFComboData, the helper also used for
		' AIInOut.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7590) & ","
		strPrint_Line = strPrint_Line & getAnalogONOFFComboData(gtSystem_Settei_Disp.Mode.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.Mode.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5678) & ","
		strPrint_Line = strPrint_Line & getOpeComboData(gtSystem_Settei_Disp.Operate.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.Operate.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5679) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.NetsuKeisuu.sData & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.NetsuKeisuu.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5680) & ","
		strPrint_Line = strPrint_Line & getMeasureComboData(gtSystem_Settei_Disp.MeasRyuryo.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.MeasRyuryo.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5681) & ","
		strPrint_Line = strPrint_Line & getSendTempComboData(gtSystem_Settei_Disp.SendTemp.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.SendTemp.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5682) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.ConfTemp1.sData & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.ConfTemp1.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5683) & ","
		strPrint_Line = strPrint_Line & getSendTemp2ComboData(gtSystem_Settei_Disp.ReturnTemp.sData) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.ReturnTemp.sUnit & ","
		PrintLine(1, strPrint_Line)

		' Label 5682 is written for both ConfTemp1 and ConfTemp2, so the two lines share a label
		' and differ only by position: one follows SendTemp, the other follows ReturnTemp.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 5682) & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.ConfTemp2.sData & ","
		strPrint_Line = strPrint_Line & gtSystem_Settei_Disp.ConfTemp2.sUnit & ","
		PrintLine(1, strPrint_Line)
		'電測詳細
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 1070) & "]"
		PrintLine(1, strPrint_Line)

		' The trigger, window and AGC selections are coded values shown through
		' getAutoManComboData. Levels, times and gains are written as the numbers Read_Mente
		' stored.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 871) & ","
		strPrint_Line = strPrint_Line & getAutoManComboData(gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Cont.sData) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Cont.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 870) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 530) & ","
		strPrint_Line = strPrint_Line & getAutoManComboData(gtDen_Syosai_Disp.Den_Sokusen1.Win_Cont.sData) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Win_Cont.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 560) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 570) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2170) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 3430) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1730) & ","
		strPrint_Line = strPrint_Line & getSendPatternComboData(gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 170) & ","
		strPrint_Line = strPrint_Line & getAutoManComboData(gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain_Single.sData) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain_Single.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 171) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 172) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1410) & ","
		strPrint_Line = strPrint_Line & getSignalPeekComboData(gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 4904) & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sUnit & ","
		PrintLine(1, strPrint_Line)
		'パーゼン
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 900) & ","
		' Den_Plus.Version is the eight-character text that Read_Mente built from the Read_One4
		' reply.
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Plus.Version.sData & ","
		strPrint_Line = strPrint_Line & gtDen_Syosai_Disp.Den_Plus.Version.sUnit & ","
		PrintLine(1, strPrint_Line)
		'メンテナンス
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7604) & ","
		' When Flow_Option is 0, the value column gets resource 671. Any other number gets
		' resource 7604, the same text as the label. A blank Flow_Option makes CInt throw.
		If CInt(gtMaintenance_Disp.Flow_Option.sData) = 0 Then
			strPrint_Line = strPrint_Line & My.Resources.ResourceManager.GetString("str" & BASE + 671) & ","
		Else
			strPrint_Line = strPrint_Line & My.Resources.ResourceManager.GetString("str" & BASE + 7604) & ","
		End If
		strPrint_Line = strPrint_Line & gtMaintenance_Disp.Flow_Option.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7625) & ","
		strPrint_Line = strPrint_Line & getSpecification(gtMaintenance_Disp.Specification.sData) & ","
		strPrint_Line = strPrint_Line & gtMaintenance_Disp.Specification.sUnit & ","
		PrintLine(1, strPrint_Line)

		'印刷設定
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 7508) & "]"
		PrintLine(1, strPrint_Line)

		' The print section holds the single printer status value read by Read_Print, written as
		' stored.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7603) & ","
		strPrint_Line = strPrint_Line & grPrinter.Status.sData & ","
		strPrint_Line = strPrint_Line & grPrinter.Status.sUnit & ","
		PrintLine(1, strPrint_Line)
		'厚さ測定
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5213) & "]"
		PrintLine(1, strPrint_Line)

		' Label 760 is the same label used for each site's ZeroVal line. Here it carries
		' gtThickness_Disp.Zero_Ajust.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 760) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Zero_Ajust.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Zero_Ajust.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6801) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Sound.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Sound.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2060) & ","
		strPrint_Line = strPrint_Line & getHaikanZaiAtusaComboData(gtThickness_Disp.PIPE_MATERIAL.sData) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.PIPE_MATERIAL.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2050) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.TRANS_FREQUENCY.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.TRANS_FREQUENCY.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6803) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Signal.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Signal.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6806) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Noise.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Noise.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6807) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Detection.sData & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Detection.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1730) & ","
		strPrint_Line = strPrint_Line & getSendPatternComboData(gtThickness_Disp.Send_Pat.sData) & ","
		strPrint_Line = strPrint_Line & gtThickness_Disp.Send_Pat.sUnit & ","
		PrintLine(1, strPrint_Line)
		'DOP詳細
		strPrint_Line = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 3810) & "]"
		PrintLine(1, strPrint_Line)

		' The flow-detail section mirrors the order in which Read_Flow filled gtDop_Syosai_Disp.
		' Coded fields go through their combo helpers, and numeric ones are written as stored.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 800) & ","
		strPrint_Line = strPrint_Line & getSensorSpecComboData(gtDop_Syosai_Disp.Sensor_Spec.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sensor_Spec.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7589) & ","
		strPrint_Line = strPrint_Line & getSensorConnectComboData(gtDop_Syosai_Disp.Sensor_Connect.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sensor_Connect.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 7510) & ","
		strPrint_Line = strPrint_Line & getShowSelectComboData(gtDop_Syosai_Disp.Hyouji_Select.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Hyouji_Select.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 2190) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Ryutai_Temp.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Ryutai_Temp.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6619) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Pawer.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Pawer.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6620) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Hyojun.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6621) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Seiko.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_U.Seiko.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6622) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Pawer.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Pawer.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6623) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Hyojun.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Hyojun.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6624) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Seiko.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Sokusen_D.Seiko.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 4810) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Kusabi.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Kusabi.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 4830) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Haikan_Onsoku.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Haikan_Onsoku.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 4820) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Lining_Onsoku.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Lining_Onsoku.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 4850) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Ryutai_Onsoku.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Ryutai_Onsoku.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1760) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Send_Syuhasu.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Send_Syuhasu.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1740) & ","
		strPrint_Line = strPrint_Line & getSendPulseComboData(gtDop_Syosai_Disp.Send_Palse.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Send_Palse.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 620) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Samp_Syuhasu.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Samp_Syuhasu.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1400) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Rcv_WaitTime.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Rcv_WaitTime.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1300) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Kuri_Syuhasu.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Kuri_Syuhasu.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 3720) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Torikomi_Kaisu.sData & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Torikomi_Kaisu.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 840) & ","
		strPrint_Line = strPrint_Line & getCannelComboData(gtDop_Syosai_Disp.Channel_Su.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Channel_Su.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1330) & ","
		strPrint_Line = strPrint_Line & getMeasRangeComboData(gtDop_Syosai_Disp.Keisoku_Hani.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Keisoku_Hani.sUnit & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 1180) & ","
		strPrint_Line = strPrint_Line & getIsouSiftComboData(gtDop_Syosai_Disp.Isokaku_Shift.sData) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Isokaku_Shift.sUnit & ","
		PrintLine(1, strPrint_Line)

		' The three Gain fields are plain values with no sUnit, so an extra "," is appended in
		' place of a unit. This keeps the three-column layout that every other line has.
		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 610) & ","
		strPrint_Line = strPrint_Line & getAutoManComboData(gtDop_Syosai_Disp.Gain.sAuto_Manual) & ","
		strPrint_Line = strPrint_Line & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6617) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Gain.sStart & ","
		strPrint_Line = strPrint_Line & ","
		PrintLine(1, strPrint_Line)

		strPrint_Line = My.Resources.ResourceManager.GetString("str" & BASE + 6618) & ","
		strPrint_Line = strPrint_Line & gtDop_Syosai_Disp.Gain.sEnd & ","
		strPrint_Line = strPrint_Line & ","
		PrintLine(1, strPrint_Line)

		Finally
		' The only close of the append-mode handle. Because it sits in Finally, it runs on both
		' normal completion and exceptions.
		FileClose(1)
		End Try
		' Set only when no exception was thrown, so the function never returns False. Read_Start
		' does not look at the result anyway.
		ALL_FileSave = True
	End Function

	''' <summary>
	''' Reads the language setting into gtLangage.sData. It returns False when Device_Open fails,
	''' after showing a message box and status text, or when the single read fails, in which case
	''' sData is left as "".
	''' </summary>
	Private Function Read_Lang() As Boolean
		Dim sts_ As Boolean
		' dummy1 is never passed anywhere in this function. dummy2 is the buffer, and its declared
		' size does not matter because Read_One ReDims it.
		Dim dummy1(1) As Byte
		Dim dummy2(1) As Byte

		Read_Lang = True
		' Each section reader calls Device_Open on its own. Device_Open therefore runs once per
		' section during a single Read_Start, not once for the whole read.
		sts_ = Device_Open()
		If sts_ = False Then
			' The message box is raised from the worker thread that runs Read_Start, and it blocks
			' that thread until the user dismisses it. The same resource text 3950 is used by
			' every reader when Device_Open fails.
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Lang = False
			Exit Function
		Else
			'表示

			sts_ = Read_One(dummy2, 3, 80, 0, 1, 2)
			' The reply's data starts at index 3. Bytes 3 and 4 are passed to ByteToInt16, which
			' matches the two-byte reply size (Sizer = 2) requested.
			If sts_ = True Then
				gtLangage.sData = ByteToInt16(dummy2(3), dummy2(4))
			Else
				' A failed read stores "" instead of keeping the old value. ALL_FileSave never
				' sees this blank, because Read_Start stops before saving.
				gtLangage.sData = ""
				Read_Lang = False
			End If
		End If
		If Read_Lang = True Then
			Read_Lang = True
		End If
	End Function

	''' <summary>
	''' Reads the three display slots. Each slot has a spec code, a flow-unit code and a
	''' decimal-format code, all two-byte values, stored as sData only; these fields get no sUnit
	''' here. A failed read blanks that field and sets the result to False, and the remaining reads
	''' still run.
	''' </summary>
	Private Function Read_Hyoji() As Boolean
		Dim sts_ As Boolean
		' This size is a placeholder, because Read_One replaces the array through its ByRef
		' parameter on every call.
		Dim dummy1(1) As Byte

		Read_Hyoji = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Hyoji = False
			Exit Function
		Else
			' Slot offsets step by 36. The spec codes are at 4, 40 and 76, the flow-unit codes at
			' 6, 42 and 78, and the format codes at 10, 46 and 82, all with B1 = 0.
			sts_ = Read_One(dummy1, 0, 4, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Spec1.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Spec1.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 6, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.RyuRyo1.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.RyuRyo1.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 10, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Keisiki1.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Keisiki1.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 40, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Spec2.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Spec2.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 42, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.RyuRyo2.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.RyuRyo2.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 46, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Keisiki2.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Keisiki2.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 76, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Spec3.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Spec3.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 78, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.RyuRyo3.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.RyuRyo3.sData = ""
				Read_Hyoji = False
			End If

			sts_ = Read_One(dummy1, 0, 82, 0, 1, 2)
			If sts_ = True Then
				gtHyoji_Settei_Disp.Keisiki3.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtHyoji_Settei_Disp.Keisiki3.sData = ""
				Read_Hyoji = False
			End If

		End If

		If Read_Hyoji = True Then
			Read_Hyoji = True
		End If
	End Function

	''' <summary>
	''' Reads per-site settings for every named site, then the integration settings into entry 0.
	''' The instrument is switched to each site with frmSiteSetting.Select_SiteNum before that
	''' site's reads. The same offsets are read for every site, so the site selection is the only
	''' thing that makes one site's values differ from another's. The user's original site is
	''' selected again at the end.
	''' </summary>
	Private Function Read_Site() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte
		Dim siteno_ As Integer
		Dim dummy2 As Double
		Dim cnt As Integer
		' iS and iR are passed to getDouble and are swapped between calls. In every call the
		' values passed are 3 and then 8, in that order.
		Dim [iS], iR As Short

		Read_Site = True
		' Runs before any read. The unit labels taken below from ModUnitProc.gUnitForm1(0), (1)
		' and (2) are read after this call, and UNIT_FLAG is passed in.
		Call SubGetUnitForm1(UNIT_FLAG)
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Site = False
			Exit Function
		Else
			' Remembers the site selected before the loop, so the same site can be selected again
			' once every site has been read.
			siteno_ = frmSiteSetting.Get_SiteNUM()
			' Called before the loop, which then tests gtSiteSettingFull(...).Site_Name_Now.sData
			' to decide which sites to read.
			Call frmSiteSetting.Get_SiteNameList()
			' cnt runs from 1 to 32 and indexes gtSiteSettingFull(cnt - 1). An entry with an empty
			' name is skipped entirely: no selection, no reads, and its fields keep whatever they
			' held before.
			For cnt = 1 To 32
				If gtSiteSettingFull(cnt - 1).Site_Name_Now.sData = "" Then
				Else
					' Continue_Read and Other_Off are both raised before Select_SiteNum and both
					' lowered right after it. Code reached during the selection can therefore see
					' that the selection comes from this reader.
					frmSiteSetting.Continue_Read = True
					Other_Off = True
					Call frmSiteSetting.Select_SiteNum(cnt)
					frmSiteSetting.Continue_Read = False
					Other_Off = False
					' Stores the 1-based site number that was just selected. ALL_FileSave writes
					' it as the site's number.
					gtSiteSettingFull(cnt - 1).Site_Number.sData = cnt

					' A four-word read with an eight-byte reply (B4 = 4, Sizer = 8). getDouble is
					' then given start index 3 and count 8, which covers bytes 3 to 10 of the
					' reply.
					sts_ = Read_One(dummy1, 2, 164, 0, 4, 8)
					If sts_ = True Then
						[iS] = 3 : iR = 8
						Call getDouble(dummy1, [iS], iR, dummy2)
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Gaikei_Sunpou.sData = dummy2
						' Lengths such as the outside size and the thicknesses use gUnitForm1(0).
						' The speeds use gUnitForm1(1), and the coaxiality coefficient uses
						' gUnitForm1(2).
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Gaikei_Sunpou.sUnit = ModUnitProc.gUnitForm1(0)
					Else
						' On failure both value and unit are blanked and the result becomes False,
						' but the loop carries on with the next field and the next site.
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Gaikei_Sunpou.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Gaikei_Sunpou.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 180, 0, 1, 2)
					If sts_ = True Then
						' Code fields like this one set only sData. Their sUnit keeps whatever was
						' there before, and ALL_FileSave writes that as-is.
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Zaisitsu.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Zaisitsu.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 182, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Onsoku.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Onsoku.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 184, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Atsusa.sData = dummy2
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Atsusa.sUnit = ModUnitProc.gUnitForm1(0)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Atsusa.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Haikan_Atsusa.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 192, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Zaisitsu.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Zaisitsu.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 194, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Onsoku.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Onsoku.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 196, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Atsusa.sData = dummy2
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Atsusa.sUnit = ModUnitProc.gUnitForm1(0)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Atsusa.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Raining_Atsusa.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 204, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Syurui.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Syurui.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 206, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Onsoku.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Ryutai_Onsoku.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 208, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Donensei_Keisu.sData = dummy2
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Donensei_Keisu.sUnit = ModUnitProc.gUnitForm1(2)
					Else
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Donensei_Keisu.sData = ""
						gtSiteSettingFull(cnt - 1).Haikan_Siyo.Donensei_Keisu.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 216, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Sensor_Toritsuke.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Sensor_Toritsuke.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 218, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Sensor_Syurui.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Sensor_Syurui.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 220, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Sosin_Denatsu.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Sosin_Denatsu.sData = ""
						Read_Site = False
					End If

					' ZeroVal, and Ryuryo_Cut further down, are read with B1 = 3, while the other
					' per-site fields use B1 = 2.
					sts_ = Read_One(dummy1, 3, 104, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).ZeroVal.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).ZeroVal.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 224, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).RyuUnit.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).RyuUnit.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 226, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).RyuSeki.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).RyuSeki.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 228, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).Temp.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).Temp.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 230, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).NetsuRyu.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).NetsuRyu.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 232, 0, 1, 2)
					If sts_ = True Then
						gtSiteSettingFull(cnt - 1).NetsuSeki.sData = ByteToInt16(dummy1(3), dummy1(4))
					Else
						gtSiteSettingFull(cnt - 1).NetsuSeki.sData = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 236, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).DmpCut.Dumping.sData = dummy2
						' Dumping's unit is the fixed text "sec". The zero correction and flow cut
						' use getRyusokuUnit(), and span uses "%".
						gtSiteSettingFull(cnt - 1).DmpCut.Dumping.sUnit = "sec"
					Else
						gtSiteSettingFull(cnt - 1).DmpCut.Dumping.sData = ""
						gtSiteSettingFull(cnt - 1).DmpCut.Dumping.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 244, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).Hosei.ZERO.sData = dummy2
						gtSiteSettingFull(cnt - 1).Hosei.ZERO.sUnit = getRyusokuUnit()
					Else
						gtSiteSettingFull(cnt - 1).Hosei.ZERO.sData = ""
						gtSiteSettingFull(cnt - 1).Hosei.ZERO.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 2, 252, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).Hosei.SPAN.sData = dummy2
						gtSiteSettingFull(cnt - 1).Hosei.SPAN.sUnit = "%"
					Else
						gtSiteSettingFull(cnt - 1).Hosei.SPAN.sData = ""
						gtSiteSettingFull(cnt - 1).Hosei.SPAN.sUnit = ""
						Read_Site = False
					End If

					sts_ = Read_One(dummy1, 3, 4, 0, 4, 8)
					If sts_ = True Then
						iR = 3 : [iS] = 8
						Call getDouble(dummy1, iR, [iS], dummy2)
						gtSiteSettingFull(cnt - 1).DmpCut.Ryuryo_Cut.sData = dummy2
						gtSiteSettingFull(cnt - 1).DmpCut.Ryuryo_Cut.sUnit = getRyusokuUnit()
					Else
						gtSiteSettingFull(cnt - 1).DmpCut.Ryuryo_Cut.sData = ""
						gtSiteSettingFull(cnt - 1).DmpCut.Ryuryo_Cut.sUnit = ""
						Read_Site = False
					End If
				End If
			Next

			' These reads are outside the site loop and always go to entry 0. They run once,
			' whichever site was selected last.
			sts_ = Read_One(dummy1, 0, 112, 0, 1, 2)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.Mode.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSiteSettingFull(0).Sekisan.Mode.sData = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 114, 0, 1, 2)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.Quick_Time.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSiteSettingFull(0).Sekisan.Quick_Time.sData = ""
				Read_Site = False
			End If

			' A three-word read with a six-byte reply. Bytes 3 to 8 are each formatted with two
			' digits and joined, so bytes 5, 0, 12, 9, 41, 7 become "050012094107".
			sts_ = Read_One(dummy1, 0, 116, 0, 3, 6)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.Start_Time.sData = VB6.Format(dummy1(3), "00") & VB6.Format(dummy1(4), "00") & VB6.Format(dummy1(5), "00") & VB6.Format(dummy1(6), "00") & VB6.Format(dummy1(7), "00") & VB6.Format(dummy1(8), "00")
			Else
				gtSiteSettingFull(0).Sekisan.Start_Time.sData = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 122, 0, 3, 6)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.End_Time.sData = VB6.Format(dummy1(3), "00") & VB6.Format(dummy1(4), "00") & VB6.Format(dummy1(5), "00") & VB6.Format(dummy1(6), "00") & VB6.Format(dummy1(7), "00") & VB6.Format(dummy1(8), "00")
			Else
				gtSiteSettingFull(0).Sekisan.End_Time.sData = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 128, 0, 1, 2)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.Kaisi_Teisi.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSiteSettingFull(0).Sekisan.Kaisi_Teisi.sData = ""
				Read_Site = False
			End If
			' iR is reused to pass UNIT_FLAG. SubGetSekisanUnit runs just before the preset reads,
			' whose unit text uses g_SekisanUnt_Tab(gintSekisanUnit).
			iR = Module1.UNIT_FLAG
			Call SubGetSekisanUnit(iR)
			sts_ = Read_One(dummy1, 0, 132, 0, 4, 8)
			If sts_ = True Then
				iR = 3 : [iS] = 8
				Call getDouble(dummy1, iR, [iS], dummy2)
				gtSiteSettingFull(0).Sekisan.F_Priset.sData = dummy2
				gtSiteSettingFull(0).Sekisan.F_Priset.sUnit = g_SekisanUnt_Tab(gintSekisanUnit)
			Else
				gtSiteSettingFull(0).Sekisan.F_Priset.sData = ""
				gtSiteSettingFull(0).Sekisan.F_Priset.sUnit = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 144, 0, 4, 8)
			If sts_ = True Then
				iR = 3 : [iS] = 8
				Call getDouble(dummy1, iR, [iS], dummy2)
				gtSiteSettingFull(0).Sekisan.R_Priset.sData = dummy2
				' The reverse preset unit is resource 5651 when gintNSekisanUnit is 0 and resource
				' 5652 for any other value.
				If gintNSekisanUnit = 0 Then
					gtSiteSettingFull(0).Sekisan.R_Priset.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5651)
				Else
					gtSiteSettingFull(0).Sekisan.R_Priset.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5652)
				End If
			Else
				gtSiteSettingFull(0).Sekisan.R_Priset.sData = ""
				gtSiteSettingFull(0).Sekisan.R_Priset.sUnit = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 156, 0, 1, 2)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.Burnout.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSiteSettingFull(0).Sekisan.Burnout.sData = ""
				Read_Site = False
			End If

			sts_ = Read_One(dummy1, 0, 158, 0, 1, 2)
			If sts_ = True Then
				gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sUnit = "sec"
			Else
				gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sData = ""
				gtSiteSettingFull(0).Sekisan.BURNOUT_TIMER.sUnit = ""
				Read_Site = False
			End If

			' Selects the site remembered before the loop, with the same Continue_Read and
			' Other_Off bracketing. This step is reached even when some reads above failed,
			' because failures do not exit early.
			frmSiteSetting.Continue_Read = True
			Other_Off = True
			Call frmSiteSetting.Select_SiteNum(siteno_)
			frmSiteSetting.Continue_Read = False
			Other_Off = False
		End If

		If Read_Site = True Then
			Read_Site = True
		End If
	End Function
	''' <summary>
	''' Opens the device and reads nothing. It returns False only when Device_Open fails, and
	''' otherwise keeps the initial True.
	''' </summary>
	Private Function Read_Logger() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte

		Read_Logger = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Logger = False
			Exit Function
		Else
		End If
	End Function


	''' <summary>
	''' Reads the two input-channel scales and the range block into gtRenge_Settei_Disp. The input
	''' scales get no unit. Range values are two-byte codes or eight-byte values passed through
	''' getDouble. As in the other readers, a failed field is blanked and the remaining reads
	''' continue.
	''' </summary>
	Private Function Read_Renge() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte
		Dim dummy2 As Double
		Dim i, j As Short

		Read_Renge = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Renge = False
			Exit Function
		Else

			' The first three offsets step by 12 with B1 = 0: 220, 232 and 244. The fourth read
			' switches to B1 = 1, B2 = 0, because 244 + 12 = 256 would not fit in the Byte
			' parameter B2.
			sts_ = Read_One(dummy1, 0, 220, 0, 4, 8)
			If sts_ = True Then
				i = 3 : j = 8
				Call getDouble(dummy1, i, j, dummy2)
				gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sData = dummy2
			Else
				gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 0, 232, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtRenge_Settei_Disp.InputRange.CH1_FullScale.sData = dummy2
			Else
				gtRenge_Settei_Disp.InputRange.CH1_FullScale.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 0, 244, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sData = dummy2
			Else
				gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 0, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtRenge_Settei_Disp.InputRange.CH2_FullScale.sData = dummy2
			Else
				gtRenge_Settei_Disp.InputRange.CH2_FullScale.sData = ""
				Read_Renge = False
			End If

			' The remaining range reads all use B1 = 1, at offsets 12 to 32.
			sts_ = Read_One(dummy1, 1, 12, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.Unit.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtRenge_Settei_Disp.Renji.Unit.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 14, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.Type.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtRenge_Settei_Disp.Renji.Type.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 16, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtRenge_Settei_Disp.Renji.FullScale1.sData = dummy2
				' The full-scale unit is whatever getRangeKindUnit returns for the current
				' gintRangeKind, read when this line runs.
				gtRenge_Settei_Disp.Renji.FullScale1.sUnit = getRangeKindUnit(gintRangeKind)
			Else
				gtRenge_Settei_Disp.Renji.FullScale1.sData = ""
				gtRenge_Settei_Disp.Renji.FullScale1.sUnit = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 26, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sUnit = "%"
			Else
				gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sData = ""
				gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sUnit = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 28, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sUnit = "%"
			Else
				gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sData = ""
				gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sUnit = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 30, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.Burnout.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtRenge_Settei_Disp.Renji.Burnout.sData = ""
				Read_Renge = False
			End If

			sts_ = Read_One(dummy1, 1, 32, 0, 1, 2)
			If sts_ = True Then
				gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sUnit = "sec"
			Else
				gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sData = ""
				gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sUnit = ""
				Read_Renge = False
			End If


		End If

		If Read_Renge = True Then
			Read_Renge = True
		End If
	End Function


	''' <summary>
	''' Reads the system settings into gtSystem_Settei_Disp. All reads use B1 = 1, but not in offset
	''' order: 36 and 38 come before 34. Temperature values take a unit from resources that depends
	''' on both the unit system and the temperature unit.
	''' </summary>
	Private Function Read_System() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte
		Dim dummy2 As Double
		Dim i, j As Short

		Read_System = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_System = False
			Exit Function
		Else

			sts_ = Read_One(dummy1, 1, 36, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.Time_Hyoji.sData = ByteToInt16(dummy1(3), dummy1(4))
				' Time.sData is given the same value as Time_Hyoji, so both fields hold the read
				' value. On failure only Time_Hyoji is blanked.
				gtSystem_Settei_Disp.Time.sData = gtSystem_Settei_Disp.Time_Hyoji.sData
			Else
				gtSystem_Settei_Disp.Time_Hyoji.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 38, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.Unit.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.Unit.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 34, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.OffLight.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtSystem_Settei_Disp.OffLight.sUnit = "min"
			Else
				gtSystem_Settei_Disp.OffLight.sData = ""
				gtSystem_Settei_Disp.OffLight.sUnit = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 40, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.PrintKey.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.PrintKey.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 42, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.MeasMethod.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.MeasMethod.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 50, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.AIInOut.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.AIInOut.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 52, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.AI1.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.AI1.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 54, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.AI2.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.AI2.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 72, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.Mode.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.Mode.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 74, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.Operate.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.Operate.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 76, 0, 4, 8)
			If sts_ = True Then
				i = 3 : j = 8
				Call getDouble(dummy1, i, j, dummy2)
				gtSystem_Settei_Disp.NetsuKeisuu.sData = dummy2
			Else
				gtSystem_Settei_Disp.NetsuKeisuu.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 84, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.MeasRyuryo.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.MeasRyuryo.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 86, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.SendTemp.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.SendTemp.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 88, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtSystem_Settei_Disp.ConfTemp1.sData = dummy2
				' Unit choice for the temperatures: UNIT_FLAG 0 with gintTempUnit 0 gives resource
				' 5644, UNIT_FLAG nonzero with gintTempUnit 0 gives 5646, and any nonzero
				' gintTempUnit gives 5645 in both unit systems.
				If UNIT_FLAG = 0 Then
					If gintTempUnit = 0 Then
						gtSystem_Settei_Disp.ConfTemp1.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5644)
					Else
						gtSystem_Settei_Disp.ConfTemp1.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					End If
				Else
					If gintTempUnit = 0 Then
						gtSystem_Settei_Disp.ConfTemp1.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5646)
					Else
						gtSystem_Settei_Disp.ConfTemp1.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					End If
				End If
			Else
				gtSystem_Settei_Disp.ConfTemp1.sData = ""
				gtSystem_Settei_Disp.ConfTemp1.sUnit = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 98, 0, 1, 2)
			If sts_ = True Then
				gtSystem_Settei_Disp.ReturnTemp.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtSystem_Settei_Disp.ReturnTemp.sData = ""
				Read_System = False
			End If

			sts_ = Read_One(dummy1, 1, 100, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtSystem_Settei_Disp.ConfTemp2.sData = dummy2
				If UNIT_FLAG = 0 Then
					If gintTempUnit = 0 Then
						gtSystem_Settei_Disp.ConfTemp2.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5644)
					Else
						gtSystem_Settei_Disp.ConfTemp2.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					End If
				Else
					If gintTempUnit = 0 Then
						gtSystem_Settei_Disp.ConfTemp2.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5646)
					Else
						gtSystem_Settei_Disp.ConfTemp2.sUnit = My.Resources.ResourceManager.GetString("str" & BASE + 5645)
					End If
				End If
			Else
				gtSystem_Settei_Disp.ConfTemp2.sData = ""
				gtSystem_Settei_Disp.ConfTemp2.sUnit = ""
				Read_System = False
			End If
		End If

		If Read_System = True Then
			Read_System = True
		End If
	End Function


	''' <summary>
	''' Reads the transit-time measurement details into gtDen_Syosai_Disp.Den_Sokusen1. It also
	''' reads one eight-character text field with Read_One4 and two maintenance values into
	''' gtMaintenance_Disp. Fixed unit texts ("%", "us", "ms") are set only on fields that have one.
	''' </summary>
	Private Function Read_Mente() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte
		Dim dummy2 As Double
		Dim i, j As Short

		Read_Mente = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Mente = False
			Exit Function
		Else

			sts_ = Read_One(dummy1, 1, 110, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Cont.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Cont.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 112, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sUnit = "%"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 114, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Win_Cont.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Win_Cont.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 116, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sUnit = "us"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.U_Open_Time.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 118, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sUnit = "us"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.D_Open_Time.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 120, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 122, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sUnit = "%"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 124, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 126, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain_Single.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain_Single.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 128, 0, 4, 8)
			If sts_ = True Then
				i = 3 : j = 8
				Call getDouble(dummy1, i, j, dummy2)
				gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sData = dummy2
				gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sUnit = "%"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.U_AGC_Gain.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 136, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sData = dummy2
				gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sUnit = "%"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.D_AGC_Gain.sUnit = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 144, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData = ""
				Read_Mente = False
			End If

			sts_ = Read_One(dummy1, 1, 146, 0, 1, 2)
			If sts_ = True Then
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sUnit = "ms"
			Else
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sData = ""
				gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sUnit = ""
				Read_Mente = False
			End If

			' The only Read_One4 call in the module. It is a four-word read with an eight-byte
			' reply, and it differs from Read_One only in the command byte it sends.
			sts_ = Read_One4(dummy1, 2, 52, 0, 4, 8)
			If sts_ = True Then
				' Bytes 3 to 10 each become one character through Chr and are joined in order, so
				' the reply bytes map one-for-one onto the eight characters stored.
				gtDen_Syosai_Disp.Den_Plus.Version.sData = Chr(dummy1(3)) & Chr(dummy1(4)) & Chr(dummy1(5)) & Chr(dummy1(6)) & Chr(dummy1(7)) & Chr(dummy1(8)) & Chr(dummy1(9)) & Chr(dummy1(10))
			Else
				gtDen_Syosai_Disp.Den_Plus.Version.sData = ""
				Read_Mente = False
			End If

			' Flow_Option and Specification are read with B1 = 3. ALL_FileSave later formats them
			' with resources 671 and 7604 and with getSpecification.
			sts_ = Read_One(dummy1, 3, 108, 0, 1, 2)
			If sts_ = True Then
				gtMaintenance_Disp.Flow_Option.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtMaintenance_Disp.Flow_Option.sData = ""
				Read_Mente = False
			End If


			sts_ = Read_One(dummy1, 3, 112, 0, 1, 2)
			If sts_ = True Then
				gtMaintenance_Disp.Specification.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtMaintenance_Disp.Specification.sData = ""
				Read_Mente = False
			End If

		End If

		If Read_Mente = True Then
			Read_Mente = True
		End If
	End Function


	''' <summary>
	''' Reads one printer status value into grPrinter.Status. Like the other readers, it returns
	''' False when the device will not open or when the read fails.
	''' </summary>
	Private Function Read_Print() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte

		Read_Print = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Print = False
			Exit Function
		Else

			sts_ = Read_One(dummy1, 3, 214, 0, 1, 2)
			If sts_ = True Then
				grPrinter.Status.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				grPrinter.Status.sData = ""
				Read_Print = False
			End If
		End If

		If Read_Print = True Then
			Read_Print = True
		End If
	End Function

	''' <summary>
	''' Reads the thickness-measurement settings into gtThickness_Disp. Zero_Ajust and Sound use B1
	''' = 3 and the rest use B1 = 2. The speed-type fields take gUnitForm1(1) as their unit, and the
	''' signal, noise and detection levels take "%".
	''' </summary>
	Private Function Read_Thicness() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte

		Read_Thicness = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Thicness = False
			Exit Function
		Else

			sts_ = Read_One(dummy1, 3, 106, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.Zero_Ajust.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtThickness_Disp.Zero_Ajust.sData = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 3, 228, 0, 1, 2)
			If sts_ = True Then
				' Sound is the only value in the module that is converted with ByteToUInt16. Every
				' other two-byte value goes through ByteToInt16.
				gtThickness_Disp.Sound.sData = ByteToUInt16(dummy1(3), dummy1(4))
				gtThickness_Disp.Sound.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtThickness_Disp.Sound.sData = ""
				gtThickness_Disp.Sound.sUnit = ""
				Read_Thicness = False
			End If

			' PIPE_MATERIAL is stored as a code. ALL_FileSave writes it through
			' getHaikanZaiAtusaComboData, not the per-site pipe-material helper.
			sts_ = Read_One(dummy1, 2, 138, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.PIPE_MATERIAL.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtThickness_Disp.PIPE_MATERIAL.sData = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 2, 140, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.TRANS_FREQUENCY.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtThickness_Disp.TRANS_FREQUENCY.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtThickness_Disp.TRANS_FREQUENCY.sData = ""
				gtThickness_Disp.TRANS_FREQUENCY.sUnit = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 2, 142, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.Signal.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtThickness_Disp.Signal.sUnit = "%"
			Else
				gtThickness_Disp.Signal.sData = ""
				gtThickness_Disp.Signal.sUnit = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 2, 154, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.Noise.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtThickness_Disp.Noise.sUnit = "%"
			Else
				gtThickness_Disp.Noise.sData = ""
				gtThickness_Disp.Noise.sUnit = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 2, 156, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.Detection.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtThickness_Disp.Detection.sUnit = "%"
			Else
				gtThickness_Disp.Detection.sData = ""
				gtThickness_Disp.Detection.sUnit = ""
				Read_Thicness = False
			End If

			sts_ = Read_One(dummy1, 2, 158, 0, 1, 2)
			If sts_ = True Then
				gtThickness_Disp.Send_Pat.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtThickness_Disp.Send_Pat.sData = ""
				Read_Thicness = False
			End If
		End If

		If Read_Thicness = True Then
			Read_Thicness = True
		End If
	End Function


	''' <summary>
	''' Reads the flow-detail settings into gtDop_Syosai_Disp. It mixes two-byte codes, eight-byte
	''' getDouble values with fixed units ("%", "MHz", "kHz", "us", "Hz"), and speed values with
	''' gUnitForm1(1). It also sets SokusenSelect from form10 rather than from the device.
	''' </summary>
	Private Function Read_Flow() As Boolean
		Dim sts_ As Boolean
		Dim dummy1(1) As Byte
		Dim dummy2 As Double
		Dim i, j As Short

		Read_Flow = True
		sts_ = Device_Open()
		If sts_ = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
			Cursor.Current = System.Windows.Forms.Cursors.Default
			ShowStatus(Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950))
			Read_Flow = False
			Exit Function
		Else

			sts_ = Read_One(dummy1, 1, 164, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Sensor_Spec.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Sensor_Spec.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 166, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Sensor_Connect.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Sensor_Connect.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 170, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Hyouji_Select.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Hyouji_Select.sData = ""
				Read_Flow = False
			End If


			' Ryutai_Temp is read as an eight-byte value but gets no sUnit here.
			sts_ = Read_One(dummy1, 1, 172, 0, 4, 8)
			If sts_ = True Then
				i = 3 : j = 8
				Call getDouble(dummy1, i, j, dummy2)
				gtDop_Syosai_Disp.Ryutai_Temp.sData = dummy2
			Else
				gtDop_Syosai_Disp.Ryutai_Temp.sData = ""
				Read_Flow = False
			End If

			'2007/06/11
			sts_ = Read_One(dummy1, 2, 4, 0, 4, 8)
			' Pawer, Hyojun and Seiko for the upstream side are at B1 = 2, offsets 4, 12 and 20.
			' The downstream side follows eight higher, at 28, 36 and 44.
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_U.Pawer.sData = dummy2
			Else
				gtDop_Syosai_Disp.Sokusen_U.Pawer.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 2, 12, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData = dummy2
			Else
				gtDop_Syosai_Disp.Sokusen_U.Hyojun.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 2, 20, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_U.Seiko.sData = dummy2
				gtDop_Syosai_Disp.Sokusen_U.Seiko.sUnit = "%"
			Else
				gtDop_Syosai_Disp.Sokusen_U.Seiko.sData = ""
				gtDop_Syosai_Disp.Sokusen_U.Seiko.sUnit = ""
				Read_Flow = False
			End If
			'2010/01/28 Start DQB対応
			If form10.optMeasureD.Checked = True Then
				' SokusenSelect is not read from the device. It is "1" when form10.optMeasureD is
				' checked and "0" otherwise, taken from the user's form through the form10 field.
				gtDop_Syosai_Disp.SokusenSelect.sData = "1"
			Else
				gtDop_Syosai_Disp.SokusenSelect.sData = "0"
			End If
			'2010/01/28 終了

			sts_ = Read_One(dummy1, 2, 28, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_D.Pawer.sData = dummy2
			Else
				gtDop_Syosai_Disp.Sokusen_D.Pawer.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 2, 36, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_D.Hyojun.sData = dummy2
			Else
				gtDop_Syosai_Disp.Sokusen_D.Hyojun.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 2, 44, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Sokusen_D.Seiko.sData = dummy2
				gtDop_Syosai_Disp.Sokusen_D.Seiko.sUnit = "%"
			Else
				gtDop_Syosai_Disp.Sokusen_D.Seiko.sData = ""
				gtDop_Syosai_Disp.Sokusen_D.Seiko.sUnit = ""
				Read_Flow = False
			End If

			' Kusabi and the three speed-of-sound fields are each given gUnitForm1(1) as their
			' unit on success.
			sts_ = Read_One(dummy1, 1, 182, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Kusabi.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDop_Syosai_Disp.Kusabi.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtDop_Syosai_Disp.Kusabi.sData = ""
				gtDop_Syosai_Disp.Kusabi.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 186, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Haikan_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDop_Syosai_Disp.Haikan_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtDop_Syosai_Disp.Haikan_Onsoku.sData = ""
				gtDop_Syosai_Disp.Haikan_Onsoku.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 190, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Lining_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDop_Syosai_Disp.Lining_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtDop_Syosai_Disp.Lining_Onsoku.sData = ""
				gtDop_Syosai_Disp.Lining_Onsoku.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 194, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Ryutai_Onsoku.sData = ByteToInt16(dummy1(3), dummy1(4))
				gtDop_Syosai_Disp.Ryutai_Onsoku.sUnit = ModUnitProc.gUnitForm1(1)
			Else
				gtDop_Syosai_Disp.Ryutai_Onsoku.sData = ""
				gtDop_Syosai_Disp.Ryutai_Onsoku.sUnit = ""
				Read_Flow = False
			End If

			' Send_Syuhasu is an eight-byte value with unit "MHz". Samp_Syuhasu, Rcv_WaitTime and
			' Kuri_Syuhasu below are read the same way, with their own fixed unit texts.
			sts_ = Read_One(dummy1, 1, 200, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Send_Syuhasu.sData = dummy2
				gtDop_Syosai_Disp.Send_Syuhasu.sUnit = "MHz"
			Else
				gtDop_Syosai_Disp.Send_Syuhasu.sData = ""
				gtDop_Syosai_Disp.Send_Syuhasu.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 208, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Send_Palse.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Send_Palse.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 212, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Samp_Syuhasu.sData = dummy2
				gtDop_Syosai_Disp.Samp_Syuhasu.sUnit = "kHz"
			Else
				gtDop_Syosai_Disp.Samp_Syuhasu.sData = ""
				gtDop_Syosai_Disp.Samp_Syuhasu.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 224, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Rcv_WaitTime.sData = dummy2
				gtDop_Syosai_Disp.Rcv_WaitTime.sUnit = "us"
			Else
				gtDop_Syosai_Disp.Rcv_WaitTime.sData = ""
				gtDop_Syosai_Disp.Rcv_WaitTime.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 236, 0, 4, 8)
			If sts_ = True Then
				j = 3 : i = 8
				Call getDouble(dummy1, j, i, dummy2)
				gtDop_Syosai_Disp.Kuri_Syuhasu.sData = dummy2
				gtDop_Syosai_Disp.Kuri_Syuhasu.sUnit = "Hz"
			Else
				gtDop_Syosai_Disp.Kuri_Syuhasu.sData = ""
				gtDop_Syosai_Disp.Kuri_Syuhasu.sUnit = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 244, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Torikomi_Kaisu.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Torikomi_Kaisu.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 248, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Channel_Su.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Channel_Su.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 250, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Keisoku_Hani.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Keisoku_Hani.sData = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 1, 252, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Isokaku_Shift.sData = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Isokaku_Shift.sData = ""
				Read_Flow = False
			End If

			' The three Gain values go into sAuto_Manual, sStart and sEnd, not into sData or
			' sUnit. ALL_FileSave writes these fields directly, with an empty unit column.
			sts_ = Read_One(dummy1, 1, 254, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Gain.sAuto_Manual = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Gain.sAuto_Manual = ""
				Read_Flow = False
			End If

			' After offset 254 at B1 = 1, the next gain values are read at B1 = 2, offsets 0 and
			' 2.
			sts_ = Read_One(dummy1, 2, 0, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Gain.sStart = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Gain.sStart = ""
				Read_Flow = False
			End If

			sts_ = Read_One(dummy1, 2, 2, 0, 1, 2)
			If sts_ = True Then
				gtDop_Syosai_Disp.Gain.sEnd = ByteToInt16(dummy1(3), dummy1(4))
			Else
				gtDop_Syosai_Disp.Gain.sEnd = ""
				Read_Flow = False
			End If

		End If

		If Read_Flow = True Then
			Read_Flow = True
		End If
	End Function

	''' <summary>
	''' Builds one read request, sends it through execProcess, and returns execProcess's Boolean
	''' result. On return the reply is in bytResponseMsg. B1 and B2 select the offset, B3 is 0 in
	''' every call here, and B4 is the count. Every caller passes Sizer as twice B4: 1 gives 2, 3
	''' gives 6, and 4 gives 8.
	''' </summary>
	Public Function Read_One(ByRef bytResponseMsg() As Byte, ByVal B1 As Byte, ByVal B2 As Byte, ByVal B3 As Byte, ByVal B4 As Byte, ByVal Sizer As Integer) As Boolean
		Dim bytSendMsg() As Byte
		Dim intSendLen As Short = 7
		' ReDim with upper bound 7 makes an eight-byte array, indices 0 to 7. Bytes 6 and 7 are
		' not set here and stay 0 when passed to execProcess.
		ReDim bytSendMsg(intSendLen)
		' The station number is converted from its string form, first with CShort and then with
		' CByte. A non-numeric string throws InvalidCastException, and a value outside 0 to 255
		' throws OverflowException, before anything is sent.
		bytSendMsg(0) = CByte(CShort(gstrCommStaitionNo))
		' Command byte 3 is the only difference from Read_One4, which sends 4.
		bytSendMsg(1) = 3
		bytSendMsg(2) = B1
		bytSendMsg(3) = B2
		bytSendMsg(4) = B3
		bytSendMsg(5) = B4
		' The expected reply length is 4 plus the data size. For Sizer = 2 that is 6, for Sizer =
		' 8 it is 12. Callers read their data from index 3 onward.
		Dim intRecvLen As Short = CShort(4 + Sizer)
		' Because the parameter is ByRef, this ReDim replaces the caller's array. Whatever size
		' the caller declared, the buffer ends up with upper bound 4 + Sizer, so indices up to 12
		' exist for eight-byte replies.
		ReDim bytResponseMsg(intRecvLen)
		' The final 0 is passed the same way by both request builders. Whether the reply is usable
		' is judged only from execProcess's return value.
		Return execProcess(bytSendMsg, intSendLen, bytResponseMsg, intRecvLen, 0)
	End Function

	''' <summary>
	''' Identical to Read_One except that the command byte is 4. The only caller here is Read_Mente,
	''' which uses it for the eight-character text field.
	''' </summary>
	Public Function Read_One4(ByRef bytResponseMsg() As Byte, ByVal B1 As Byte, ByVal B2 As Byte, ByVal B3 As Byte, ByVal B4 As Byte, ByVal Sizer As Integer) As Boolean
		Dim bytSendMsg() As Byte
		Dim intSendLen As Short = 7
		ReDim bytSendMsg(intSendLen)
		bytSendMsg(0) = CByte(CShort(gstrCommStaitionNo))
		' Command byte 4 here, where Read_One sends 3. The rest of the request and the reply
		' buffer are built the same way.
		bytSendMsg(1) = 4
		bytSendMsg(2) = B1
		bytSendMsg(3) = B2
		bytSendMsg(4) = B3
		bytSendMsg(5) = B4
		Dim intRecvLen As Short = CShort(4 + Sizer)
		ReDim bytResponseMsg(intRecvLen)
		Return execProcess(bytSendMsg, intSendLen, bytResponseMsg, intRecvLen, 0)
	End Function

End Module

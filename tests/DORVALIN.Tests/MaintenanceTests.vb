' The Maintenance screen (frmMaintenance): received waveform, the two parameter tabs, meter information and the dump
' of all settings, against the device stand-in and its example image.
Public Class MaintenanceTests

	' Opens the screen from the main window as a service user (who sees all four tabs), or as another, and shows the given tab.
	Private Shared Function Open(ByVal tab As Integer, Optional ByVal asUser As String = "Service") As frmMaintenance
		StartProgram()
		CloseLeftOpen(Of frmMaintenance)()
		USER_INFO = asUser
		Dim d = Dialogs.Run(Sub() App.MDIForm1.CmdMaintenance.PerformClick())
		Assert.Empty(d.Messages)
		Assert.True(WaitFor(Function() App.frmMaintenance.Visible, 5))
		App.frmMaintenance.SSTab1.SelectedIndex = tab
		WaitFor(Function() False, 0.2)
		Errors.Clear()
		Return App.frmMaintenance
	End Function

	Private Shared Sub CloseScreen()
		Dialogs.Run(Sub() App.frmMaintenance.Close())
		USER_INFO = "User"
	End Sub

	' Clicks Start and, after the given milliseconds, Stop; the messages shown meanwhile.
	Private Shared Function StartThenStop(ByVal f As frmMaintenance, ByVal ms As Integer) As List(Of String)
		Dim stopper As New Timer With {.Interval = ms}
		AddHandler stopper.Tick, Sub()
									 stopper.Stop()
									 f.ProfileStopButton.PerformClick()
								 End Sub
		stopper.Start()
		Return Dialogs.Run(Sub() f.ProfileStartButton.PerformClick()).Messages
	End Function

	Private Shared Function TempFile(ByVal name As String) As String
		Dim file As String = Path.Combine(Path.GetTempPath(), name)
		System.IO.File.Delete(file)
		Return file
	End Function

	<Fact>
	Public Sub WaveformIsDrawnCyclesUntilStopAndSavesToCsv()
		UI.Run(Sub()
				   Dim f = Open(1)
				   Assert.Empty(StartThenStop(f, 1200))
				   ' The handler's capture loop has ended on Stop: the screen is usable again.
				   Assert.False(gblnMeasProcessFlag)
				   Assert.True(f.ProfileStartButton.Enabled)
				   Assert.False(f.ProfileStopButton.Enabled)
				   ' The image's 1024 samples: a burst (300, 658, 993, ... 1452 at 5) then 300.
				   Dim s = f.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
				   Assert.Equal(1024, s.Y.Count)
				   Assert.Equal({300.0, 658.0, 993.0, 961.0, 300.0, 1452.0}, Enumerable.Range(0, 6).Select(Function(i) s.Y(i)).ToArray())
				   Assert.Equal(300.0, s.Y(1023))

				   Dim file As String = TempFile("maint_wave.csv")
				   Dim d = Dialogs.Run(Sub() f.ProfileSaveButton.PerformClick(), file)
				   Assert.Empty(d.Messages)
				   Dim lines() As String = System.IO.File.ReadAllLines(file)
				   ' One column per captured cycle, each with a time stamp; rows [1]..[1024] are the samples.
				   Dim cycles As Integer = lines(1).Split(","c).Length - 1
				   Assert.True(cycles >= 2, lines(1))
				   Assert.Matches("^Date/Time(,\d{4}/\d\d/\d\d \d\d:\d\d:\d\d)+$", lines(1))
				   Assert.Equal("FIFO COUNTER[1]" & String.Concat(Enumerable.Repeat(",300", cycles)), lines(3))
				   Assert.Equal("[2]" & String.Concat(Enumerable.Repeat(",658", cycles)), lines(4))
				   Assert.Equal("[1024]" & String.Concat(Enumerable.Repeat(",300", cycles)), lines(1026))
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub PlainUserGetsTheWaveformPage()
		UI.Run(Sub()
				   Dim f = Open(0, "User")
				   Assert.Equal(1, f.SSTab1.TabCount)
				   Assert.True(f.ProfileStartButton.Visible, "the page is not shown")
				   Assert.Empty(StartThenStop(f, 800))
				   Assert.Equal(1024, f.C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Y.Count)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub SavingBeforeAnyReadIsRefused()
		UI.Run(Sub()
				   Dim f = Open(1)
				   Dim d = Dialogs.Run(Sub() f.ProfileSaveButton.PerformClick(), TempFile("maint_none.csv"))
				   Assert.Equal({Res(4120)}, d.Messages)
				   f.SSTab1.SelectedIndex = 2
				   d = Dialogs.Run(Sub() f.SaveInfButton.PerformClick(), TempFile("maint_none.csv"))
				   Assert.Equal({Res(3540) & " " & Res(3130)}, d.Messages)
				   Assert.False(System.IO.File.Exists(TempFile("maint_none.csv")))
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub Tab1ReadShowsTheImageAndAWrittenValueReachesTheDevice()
		UI.Run(Sub()
				   Dim f = Open(0)
				   f.chkCheck.CheckState = CheckState.Checked
				   Dim d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
				   Assert.Empty(d.Messages)
				   ' Holding 016C..0192 of the image.
				   Assert.True(f.TriggerLevelCtlAutoOption.Checked)
				   Assert.Equal("30", f.TriggerLevelInput.Text)
				   Assert.Equal({"100", "100", "80", "0"}, {f.OpenTimeFInput.Text, f.OpenTimeRInput.Text, f.SaturateLevelInput.Text, f.ReceiveBalanceInput.Text})
				   Assert.Equal({"45.00", "45.00", "10"}, {f.AgcForwardInput.Text, f.AgcReverseInput.Text, f.txtTRWaitTim.Text})
				   Assert.Equal(1, f.MeasureMethodCombo.SelectedIndex) ' holding 012A

				   f.txtTRWaitTim.Text = "12"
				   d = Dialogs.Run(Sub() f.SetParameter.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal(12, HoldingWord(&H192))
				   Assert.Equal("12", f.txtTRWaitTim.Text)
				   Assert.Equal(30, HoldingWord(&H170))
				   SetHoldingWord(&H192, 10)
				   f.chkCheck.CheckState = CheckState.Unchecked
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub Tab2ReadShowsTheImageAndAWrittenValueReachesTheDevice()
		UI.Run(Sub()
				   Dim f = Open(3)
				   f.chkCheck2.CheckState = CheckState.Checked
				   Dim d = Dialogs.Run(Sub() f.ReadParameter2.PerformClick())
				   Assert.Empty(d.Messages)
				   ' Input 020C (current input CH1, version) and holding 036C..0370, 03CA..03D0 of the image.
				   Assert.Equal({"12.000", "V1.00.00"}, {f.txtIInCheck.Text, f.txtVersion.Text})
				   Assert.Equal({1, 3, 0}, {f.cmbFlowOpt.SelectedIndex, f.cmbSpecification.SelectedIndex, f.cmbTestMode.SelectedIndex})
				   Assert.Equal("0", f.txtIOutCheck.Text)

				   f.txtIOutCheck.Text = "150"
				   d = Dialogs.Run(Sub() f.SetParameter2.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal(150, HoldingWord(&H3CA))
				   Assert.Equal("150", f.txtIOutCheck.Text)
				   Assert.Equal(3, HoldingWord(&H370))
				   SetHoldingWord(&H3CA, 0)
				   f.chkCheck2.CheckState = CheckState.Unchecked
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub SaveToMemoryReportsDone()
		UI.Run(Sub()
				   Dim f = Open(3)
				   Dim d = Dialogs.Run(Sub() f.SaveParameter2.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.EndsWith(Res(4040) & " ", f.StatusBar2.Items(0).Text)
				   Assert.Equal(0, HoldingWord(&H3A0))
				   Assert.True(f.SaveParameter2.Enabled)
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub LeaveTestModeClearsItOnceThenRefuses()
		UI.Run(Sub()
				   Dim f = Open(3)
				   Assert.Equal(1, HoldingWord(&H3DA))
				   Dim d = Dialogs.Run(Sub() f.CmdReleaseTestMode.PerformClick(), DialogResult.OK)
				   Assert.Equal({Res(7559)}, d.Messages)
				   Assert.Equal(0, HoldingWord(&H3DA))
				   ' Not in test mode any more: the meter is told nothing and the user is told so.
				   d = Dialogs.Run(Sub() f.CmdReleaseTestMode.PerformClick(), DialogResult.OK, DialogResult.OK)
				   Assert.Equal({Res(7559), Res(7560)}, d.Messages)
				   SetHoldingWord(&H3DA, 1)
				   Assert.True(f.CmdReleaseTestMode.Enabled)
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub MeterInformationShowsTheImageAndSavesToCsv()
		UI.Run(Sub()
				   Dim f = Open(2)
				   Dim d = Dialogs.Run(Sub() f.ReadInfButton.PerformClick())
				   Assert.Empty(d.Messages)
				   ' Input 008C..012B of the image, in the grid's value column.
				   Dim shown = Enumerable.Range(0, 18).Select(Function(r) CStr(f.DataGridView1(2, r).Value)).ToArray()
				   Assert.Equal({"52.375", "1.500", "2.250", "12.5000", "0.500", "19.875", "125000", "0.9375", "1.250", "85.50", "82.25",
								 "40", "42", "95", "93", "1482.5", "1250", "1180"}, shown)

				   Dim file As String = TempFile("maint_meter.csv")
				   d = Dialogs.Run(Sub() f.SaveInfButton.PerformClick(), file)
				   Assert.Empty(d.Messages)
				   Dim lines() As String = System.IO.File.ReadAllLines(file)
				   Assert.Equal(20, lines.Length)
				   Assert.Equal("[" & Res(2000) & "]", lines(0))
				   Assert.StartsWith("<" & Res(3540) & ">,", lines(1))
				   Assert.EndsWith(",1250,[us]", lines(2))
				   Assert.EndsWith(",52.375,[us]", lines(6))
				   Assert.Contains(",19.875,[", lines(9))
				   Assert.EndsWith(",42,[%]", lines(19))
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub DumpWritesEverySectionAndSiteWhileProgressShows()
		UI.Run(Sub()
				   Dim f = Open(3)
				   f.chkAllRead.CheckState = CheckState.Checked
				   ' The dump's file may not be the settings file; Read stays off until a file is chosen.
				   Dim d = Dialogs.Run(Sub() f.CmdSaveFileSet.PerformClick(), INI_FILENAME)
				   Assert.Equal(Res(4510), d.Messages.Last()) ' after the dialog's own "overwrite?" where the file exists
				   Assert.False(f.CmdReadGo.Enabled)

				   Dim file As String = TempFile("maint_all.csv")
				   d = Dialogs.Run(Sub() f.CmdSaveFileSet.PerformClick(), file)
				   Assert.Empty(d.Messages)
				   Assert.Equal(file, f.txtAllReadFile.Text)
				   Dim progressShown As Boolean
				   AddHandler App.frmProgress.Shown, Sub() progressShown = True
				   d = Dialogs.Run(Sub() f.CmdReadGo.PerformClick(), New Action(Of Form)(Sub(p) Return)) ' the worker closes frmProgress
				   Assert.True(progressShown)
				   Assert.Equal({Res(1700) & " " & Res(4040)}, d.Messages)
				   ' The worker's status reaches the screen the user sees, and the program is usable again.
				   Assert.True(WaitFor(Function() f.StatusBar2.Items(0).Text.EndsWith(Res(4026)), 2), f.StatusBar2.Items(0).Text)
				   Assert.True(App.MDIForm1.Enabled And f.Enabled)

				   Dim lines() As String = System.IO.File.ReadAllLines(file)
				   Dim sections = lines.Where(Function(l) l.StartsWith("[")).ToArray()
				   Assert.Equal({"[" & Res(7584) & "]", "[" & Res(7583) & "]", "[" & Res(7500) & "]", "[" & Res(1170) & "]", "[" & Res(650) & "]",
								 "[" & Res(1070) & "]", "[" & Res(7508) & "]", "[" & Res(5213) & "]", "[" & Res(3810) & "]"}, sections)
				   Dim sites = lines.Where(Function(l) l.StartsWith(Res(7525) & ",")).ToArray()
				   ' A row for each site the image holds; the meter doesn't answer for an empty slot.
				   Assert.Equal({1, 2, 5}.Select(Function(i) Res(7525) & "," & i & ",,").ToArray(), sites)
				   Assert.Contains(Res(7521) & ",PUMP_A    ,,", lines)
				   Assert.Contains(Res(7521) & ",LINE@5    ,,", lines)
				   Assert.Equal(3, lines.Where(Function(l) l.StartsWith(Res(1240) & ",114.3,")).Count())
				   Assert.Contains(lines, Function(l) l.StartsWith(Res(870) & ",30,")) ' trigger level, holding 0170
				   f.chkAllRead.CheckState = CheckState.Unchecked
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

	<Fact>
	Public Sub LeavingEachBoxWithANonNumberShowsItsCheck()
		UI.Run(Sub()
				   Dim f = Open(0)
				   f.chkCheck.CheckState = CheckState.Checked
				   f.TriggerLevelCtlManualOption.Checked = True
				   f.WindowTimeCtlManualOption.Checked = True
				   f.AgcCtlManualOption.Checked = True
				   f.ReadParameter.Focus()
				   WaitFor(Function() f.ReadParameter.Focused, 1)
				   For Each box As Control In New Control() {f.SaturateLevelInput, f.ReceiveBalanceInput, f.TriggerLevelInput, f.OpenTimeFInput,
															f.OpenTimeRInput, f.AgcForwardInput, f.AgcReverseInput, f.txtTRWaitTim}
					   Dim good As String = box.Text
					   box.Focus()
					   Dim typed As Control = If(TypeOf box Is NumericUpDown, box.Controls.OfType(Of TextBox)().First(), box) ' where the user types
					   typed.Text = "-"
					   Dim d = Dialogs.Run(Sub() f.ActiveControl = f.ReadParameter) ' leaving by Tab
					   Assert.True(d.Messages.SequenceEqual({Res(3920)}), box.Name & ": " & String.Join("/", d.Messages))
					   Assert.True(box.Focused, box.Name) ' the check sends the user back to the box
					   box.Text = good
				   Next
				   f.chkCheck.CheckState = CheckState.Unchecked
				   Assert.Empty(Errors)
				   CloseScreen()
			   End Sub)
	End Sub

End Class

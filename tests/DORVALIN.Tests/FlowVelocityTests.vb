' The Flow velocity screen (form10): velocity profile and its file, graph settings, Doppler parameters, operating info.
Imports System.IO
Imports System.Reflection

''' <summary>
''' The tests share the running program through App and the globals USER_INFO, gintDataTraceCount,
''' gintDispMode and gintDispCount. OnScreen therefore restores the user and closes form10 in
''' Finally, and each test that writes a device word writes the old value back in its own Finally.
''' </summary>
Public Class FlowVelocityTests

	' Opens the screen from the main window as a service user (who gets all three tabs), or as another, on the given tab,
	' and runs body.
	Private Shared Sub OnScreen(ByVal tab As Integer, ByVal body As Action(Of Global.DORVALIN.form10), Optional ByVal asUser As String = "Service")
		UI.Run(Sub()
				   StartProgram()
				   CloseLeftOpen(Of Global.DORVALIN.form10)()
				   ' The user is saved before the Try, so Finally puts it back even when an
				   ' assertion in body fails. The swap comes before the click because the screen
				   ' picks its tabs from the user who opens it: "User" gets one tab, "Service"
				   ' gets three.
				   Dim user As String = USER_INFO
				   Try
					   USER_INFO = asUser
					   App.MDIForm1.CmdFlowVelocity.PerformClick()
					   Assert.True(WaitFor(Function() App.form10.Visible, 5))
					   App.form10.SSTab1.SelectedIndex = tab
					   ' Cleared only once the screen is open, so the Assert.Empty after body
					   ' checks only errors raised by body itself.
					   Errors.Clear()
					   body(App.form10)
					   Assert.Empty(Errors)
				   Finally
					   ' Reads App.form10 at this point. In DopplerParametersReadAndWriteBack that
					   ' is the reopened screen, not the one body was handed.
					   App.form10.Close()
					   USER_INFO = user
				   End Try
			   End Sub)
	End Sub

	' Start measures until Stop; each frame is drawn on the chart.
	Private Shared Sub Measure(ByVal f As Global.DORVALIN.form10)
		' The series is taken before Start so the wait can watch its Y values fill. Requiring
		' gintDataTraceCount > 1 means at least two frames arrive before Stop is pressed.
		Dim profile = f.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
		Assert.Empty(Dialogs.Run(Sub() f.VProfileStartButton.PerformClick()).Messages)
		Assert.True(WaitFor(Function() profile.Y.Count > 0 AndAlso gintDataTraceCount > 1, 10), "no profile drawn")
		f.VProfileStopButton.PerformClick()
		' Waiting for CycleTimer to stop means the caller next sees a stopped screen, not a frame
		' still being drawn.
		Assert.True(WaitFor(Function() Not f.CycleTimer.Enabled, 5))
	End Sub

	<Fact>
	Public Sub StartDrawsTheDeviceProfileUntilStop()
		OnScreen(1, Sub(f)
						Dim profile = f.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
						Assert.Empty(Dialogs.Run(Sub() f.VProfileStartButton.PerformClick()).Messages)
						Assert.True(WaitFor(Function() profile.Y.Count > 0, 10), "no profile drawn")
						' The image: 128 channels 0.823 mm apart, integral mode 2, the first half drawn, from 0.725 m/s.
						Assert.Equal(128, profile.Y.Count)
						' The profile is symmetric: 0.725 at both ends and 1.448 at channel 63,
						' the middle of the 128 channels.
						Assert.Equal(0.725, profile.Y(0), 3)
						Assert.Equal(1.448, profile.Y(63), 3)
						Assert.Equal(0.725, profile.Y(127), 3)
						' The last channel sits at 127 × 0.823 = 104.521 mm.
						Assert.Equal(0.823 * 127, profile.X(127), 6)
						Assert.Equal("38.4560", f.txtRyuryo_Disp.Text)
						' It keeps cycling until Stop.
						Dim frames As Integer = gintDataTraceCount
						' The count must grow by at least two more frames, so cycling goes on past
						' the first drawing.
						Assert.True(WaitFor(Function() gintDataTraceCount > frames + 1, 10), "no further frames")
						f.VProfileStopButton.PerformClick()
						Assert.True(WaitFor(Function() Not f.CycleTimer.Enabled, 5))
						frames = gintDataTraceCount
						' The condition is never true, so this only idles for 1.5 time units. Any
						' frame drawn after Stop would then show as a changed count.
						WaitFor(Function() False, 1.5)
						Assert.Equal(frames, gintDataTraceCount)
						Assert.True(f.VProfileStartButton.Enabled)
					End Sub)
	End Sub

	<Fact>
	Public Sub SavedProfileReplaysOntoTheChart()
		' The file is deleted first so the save dialog raises no "overwrite?" box. That box would
		' be answered OK by Dialogs and would break the Assert.Empty on the save.
		Dim file As String = Path.Combine(Path.GetTempPath(), "form10_profile.csv")
		System.IO.File.Delete(file)
		OnScreen(1, Sub(f)
						' Nothing measured yet: nothing to save.
						Assert.Equal({Res(4520)}, Dialogs.Run(Sub() f.VProfileSaveButton.PerformClick()).Messages)
						Measure(f)
						' Readings out of time order (as after the buffer wraps): each stays with its own flow.
						Dim field = Function(name As String) GetType(Global.DORVALIN.form10).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
						Dim times = CType(field("gTdateBack"), SYSTEMTIME())
						times(0).wYear += 1S
						CType(field("gsFlowDataBack"), String())(0) = "1.5"
						Assert.Empty(Dialogs.Run(Sub() f.VProfileSaveButton.PerformClick(), file).Messages)
						Dim lines() As String = System.IO.File.ReadAllLines(file)
						Dim last() As String = lines(lines.Length - 1).Split(","c)
						' Reading 0, moved a year ahead, must come out on the last line with its
						' flow 1.5 beside it. So the save orders rows by time and keeps each flow
						' with its own time.
						Assert.Equal({CStr(times(0).wYear), "1.5"}, {last(0).Substring(0, 4), last(254)})
						Assert.StartsWith("<Flow velocity profile data>,,", lines(0))
						' Row 5 on: date, an empty column, 126 + 126 channel values, flow, RAS.
						Dim row() As String = lines(4).Split(","c)
						' Columns: 0 date, 1 empty, 2 to 253 the channels, 254 flow, 255 RAS,
						' which gives 256 in all.
						Assert.Equal(2 + 252 + 2, row.Length)
						Assert.Equal({"0.725", "0.848"}, {row(2), row(3)})
						' The file holds the flow as "38.456", while the screen shows "38.4560".
						Assert.Equal("38.456", row(254))

						' Demo: load the file and replay it.
						f.chkDemo_Sel.CheckState = CheckState.Checked
						' With demo ticked, cmdDemo takes its file name from the file dialog,
						' which Dialogs answers with the saved path.
						Assert.Empty(Dialogs.Run(Sub() f.cmdDemo.PerformClick(), file).Messages)
						Dim profile = f.C1Chart1.ChartGroups(0).ChartData.SeriesList(0)
						Assert.Empty(Dialogs.Run(Sub() f.VProfileStartButton.PerformClick()).Messages)
						Assert.True(WaitFor(Function() profile.Y.Count > 0, 10), "no replay drawn")
						' The replay draws the first 126 channel values of the first saved row.
						For i As Integer = 0 To 125
							Assert.Equal(CDbl(row(2 + i)), profile.Y(i), 6)
						Next
						Assert.Equal("38.4560", f.txtRyuryo_Disp.Text)
						' Nothing presses Stop here: the replay must end by itself once the file's
						' data runs out.
						Assert.True(WaitFor(Function() Not f.CycleTimer.Enabled, 10), "the replay did not end")
						f.chkDemo_Sel.CheckState = CheckState.Unchecked
					End Sub)
		System.IO.File.Delete(file)
	End Sub

	<Fact>
	Public Sub PlainUserGetsTheDeviceInformationPage()
		OnScreen(0, Sub(f)
						' A plain user has one tab, so index 0 is the information page.
						Assert.Equal(1, f.SSTab1.TabCount)
						Assert.True(f.ReadInfButton.Visible, "the page is not shown")
						Assert.Empty(Dialogs.Run(Sub() f.ReadInfButton.PerformClick()).Messages)
						Assert.Equal("1450", f.DataGridView1(2, 0).Value)
					End Sub, "User")
	End Sub

	<Fact>
	Public Sub InstantaneousOptionsNameTheValueTheyShow()
		OnScreen(1, Sub(f)
						f.optSyunji(0).Checked = True
						Measure(f)
						Assert.Equal({"Flow rate", "[m3/h]"}, {f.optSyunji(0).Text, f.lblUnit_Data.Text})
						f.optSyunji(1).Checked = True
						Measure(f)
						Assert.Equal({"Velocity", "[m/s]"}, {f.optSyunji(1).Text, f.lblUnit_Data.Text})
					End Sub)
	End Sub

	<Fact>
	Public Sub GraphSettingsChangeTheChart()
		OnScreen(1, Sub(f)
						' The settings dialog is filled and closed by CmdSet, as Dialogs.Run
						' requires of a form answer.
						Dim choose As Action(Of Form) = Sub(dlg)
															Dim s = CType(dlg, Global.DORVALIN.frmFlowSetting)
															s.DispdataPowerOption.Checked = True
															s.VProfileAverageOption.Checked = True
															s.VProfileAverageCountText.Text = "5"
															s.CmdSet.PerformClick()
														End Sub
						Assert.Empty(Dialogs.Run(Sub() f.CmdGraphSet.PerformClick(), choose).Messages)
						Measure(f)
						' Power on the Y axis, averaged over 5 frames.
						Assert.Equal(Res(5004), f.C1Chart1.ChartArea.AxisY.Text)
						' The power option and an average count of 5 come out as gintDispMode 0
						' and gintDispCount 5.
						Assert.Equal(0, gintDispMode)
						Assert.Equal(5, gintDispCount)
						' With a sensor of type 2 the list holds three sources; the one chosen is shown again on reopening.
						SetHoldingWord(&H1A6, 2)
						Try
							Dialogs.Run(Sub() f.CmdGraphSet.PerformClick(), New Action(Of Form)(Sub(dlg)
																								  CType(dlg, Global.DORVALIN.frmFlowSetting).cmbSource.SelectedIndex = 0
																								  CType(dlg, Global.DORVALIN.frmFlowSetting).CmdSet.PerformClick()
																							  End Sub))
							Dim shown As Integer = -1
							' The second opening only reads the index and closes the dialog, so
							' shown is what the dialog loaded for itself.
							Dialogs.Run(Sub() f.CmdGraphSet.PerformClick(), New Action(Of Form)(Sub(dlg)
																								  shown = CType(dlg, Global.DORVALIN.frmFlowSetting).cmbSource.SelectedIndex
																								  dlg.Close()
																							  End Sub))
							Assert.Equal(0, shown)
						Finally
							SetHoldingWord(&H1A6, 0)
						End Try
					End Sub)
	End Sub

	<Fact>
	Public Sub DopplerParametersReadAndWriteBack()
		OnScreen(0, Sub(f)
						' Each ticked box lets its group be read. With none ticked, nothing is
						' read, as NothingTickedNothingReadOrWritten checks.
						f.RepeatPRFCheck.CheckState = CheckState.Checked
						f.GainCheck.CheckState = CheckState.Checked
						f.IntegralCheck.CheckState = CheckState.Checked
						Assert.Empty(Dialogs.Run(Sub() f.ReadParameter.PerformClick()).Messages)
						Assert.Equal("128", f.RepeatPRFInput.Text)
						Assert.Equal("3", f.SgainInput.Text)
						Assert.Equal("12", f.EgainInput.Text)
						Assert.Equal(2, f.IntegralCombo.SelectedIndex)
						f.RepeatPRFInput.Text = "64"
						Try
							Assert.Empty(Dialogs.Run(Sub() f.SetParameter.PerformClick()).Messages)
							' &H1F4 is word 500. The write must reach the device word, not just
							' the text box.
							Assert.Equal(64, HoldingWord(&H1F4))
							Assert.Equal("64", f.RepeatPRFInput.Text)
						Finally
							f.RepeatPRFInput.Text = "128"
							Dialogs.Run(Sub() f.SetParameter.PerformClick())
						End Try
						' Checks that the restore in Finally really wrote 128 back to the device.
						Assert.Equal(128, HoldingWord(&H1F4))
						' The judgment values typed for the downstream line are shown again on reopening.
						f.chkJudgment.CheckState = CheckState.Checked
						f.optMeasureD.Checked = True
						f.SuccessRateInput.Text = "95"
						f.Close()
						App.MDIForm1.CmdFlowVelocity.PerformClick()
						Assert.True(WaitFor(Function() App.form10.Visible, 5))
						Assert.True(App.form10.optMeasureD.Checked)
						Assert.Equal("95", App.form10.SuccessRateInput.Text)
						' Switches back to the upstream line before OnScreen closes the screen.
						App.form10.optMeasureU.Checked = True
					End Sub)
	End Sub

	<Fact>
	Public Sub NothingTickedNothingReadOrWritten()
		OnScreen(0, Sub(f)
						' A marker text: any read or write would replace it with its own status.
						f.StatusBar2.Items(0).Text = "idle"
						f.RepeatPRFInput.Text = "64"
						Assert.Empty(Dialogs.Run(Sub() f.ReadParameter.PerformClick()).Messages)
						Assert.Empty(Dialogs.Run(Sub() f.SetParameter.PerformClick()).Messages)
						Assert.Equal("idle", f.StatusBar2.Items(0).Text)
						Assert.Equal("64", f.RepeatPRFInput.Text)
						Assert.Equal(128, HoldingWord(&H1F4))
					End Sub)
	End Sub

	<Fact>
	Public Sub GainAndRepeatBoxesRefuseTextOnLeave()
		OnScreen(0, Sub(f)
						f.GainCheck.CheckState = CheckState.Checked
						f.GainCtlManualOption.Checked = True
						f.RepeatPRFCheck.CheckState = CheckState.Checked
						For Each box As NumericUpDown In {f.SgainInput, f.EgainInput, f.RepeatPRFInput}
							Dim d = Dialogs.Run(Sub()
													box.Focus()
													' Typing goes into the NumericUpDown's inner
													' TextBox. Moving focus to GainCheck then makes the
													' box leave and reject "1x".
													box.Controls.OfType(Of TextBox)().Single().Text = "1x" ' typed into the box
													f.GainCheck.Focus()
												End Sub)
							' Each box must raise exactly one message, Res(3920).
							Assert.Equal({Res(3920)}, d.Messages)
						Next
					End Sub)
	End Sub

	<Fact>
	Public Sub OperatingInfoReadAndSaved()
		Dim file As String = Path.Combine(Path.GetTempPath(), "form10_info.csv")
		System.IO.File.Delete(file)
		OnScreen(2, Sub(f)
						' Nothing read yet: nothing to save.
						Assert.Equal({Res(3540) & Res(3130)}, Dialogs.Run(Sub() f.SaveInfButton.PerformClick(), file).Messages)
						Assert.False(System.IO.File.Exists(file))
						Assert.Empty(Dialogs.Run(Sub() f.ReadInfButton.PerformClick()).Messages)
						Dim grid = f.DataGridView1
						Assert.Equal({"1450", "20.5", "128", Res(3750), "4.500", "0.823", "1", "128"},
									 {grid(2, 0).Value, grid(2, 1).Value, grid(2, 15).Value, grid(2, 16).Value, grid(2, 20).Value, grid(2, 21).Value, grid(2, 22).Value, grid(2, 23).Value})
						Assert.Empty(Dialogs.Run(Sub() f.SaveInfButton.PerformClick(), file).Messages)
						Dim lines() As String = System.IO.File.ReadAllLines(file)
						' Two header lines, then one line per item for 32 items.
						Assert.Equal(2 + 32, lines.Length)
						' Each line is name, value, unit: grid columns 0, 2, 1 in that order.
						Assert.Equal(grid(0, 0).Value & ",1450," & grid(1, 0).Value, lines(2))
						Assert.Equal(grid(0, 21).Value & ",0.823," & grid(1, 21).Value, lines(2 + 21))
						' The 32nd item (range type) shows on the grid as it is saved.
						Assert.Equal(grid(0, 31).Value & "," & grid(2, 31).Value & "," & grid(1, 31).Value, lines(2 + 31))
						Assert.NotEmpty(CStr(grid(2, 31).Value))
					End Sub)
		System.IO.File.Delete(file)
	End Sub

End Class

' The System settings screen (frmSystem) with its clock (frmTimeSet) and analog input calibration (frmAIDI).
Public Class SystemTests

	' Runs body on the screen, opened from the main window as a user does; closes it again however body ends.
	Private Shared Sub OnScreen(ByVal body As Action(Of frmSystem))
		' Runs everything on the shared UI thread so the program's default form instances are the
		' same ones other tests used, and starts the program only if its main window is not
		' already open.
		UI.Run(Sub()
				   StartProgram()
				   App.MDIForm1.CmdSystemSet.PerformClick()
				   ' The button toggles: where a screen left by another test still had it marked, the first click closed that.
				   If Not WaitFor(Function() App.frmSystem.Visible, 2) Then App.MDIForm1.CmdSystemSet.PerformClick()
				   Assert.True(WaitFor(Function() App.frmSystem.Visible, 5))
				   Dim f As frmSystem = App.frmSystem
				   ' Clears errors only after the screen is up, so only unhandled errors raised
				   ' while body runs fail the test.
				   Errors.Clear()
				   Try
					   body(f)
					   Assert.Empty(Errors)
				   Finally
					   ' Closes with the same toggle button a user would use, so a later test's
					   ' first click opens the screen instead of closing it.
					   If f.Visible Then App.MDIForm1.CmdSystemSet.PerformClick()
					   WaitFor(Function() Not f.Visible, 5)
				   End Try
			   End Sub)
	End Sub

	''' <summary>
	''' Reads tab 1 from the example image, changes three fields, writes them, and checks the
	''' registers and the status bar.
	''' </summary>
	<Fact>
	Public Sub Tab1ReadsAndWritesTheBaseSettings()
		OnScreen(Sub(f)
				   f.chkSystemONOFF.CheckState = CheckState.Checked
				   Dim d = Dialogs.Run(Sub() f.CmdSystemRead.PerformClick())
				   ' The image: backlight off time 5, time setting 2, unit system 0, print key 1, measuring method 1.
				   Assert.Equal("5", f.txtOffLight.Text)
				   Assert.Equal({2, 0, 1, 1}, {f.cmbTimeSet.SelectedIndex, f.UNIT_SYSTEMCombo.SelectedIndex, f.cmbPrint.SelectedIndex, f.cmbMeasMethod.SelectedIndex})
				   f.txtOffLight.Text = "12"
				   f.cmbTimeSet.SelectedIndex = 0
				   f.cmbPrint.SelectedIndex = 0
				   d = Dialogs.Run(Sub() f.CmdSystemSet.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal("12", f.txtOffLight.Text)
				   Assert.Equal({0, 0}, {f.cmbTimeSet.SelectedIndex, f.cmbPrint.SelectedIndex})
				   ' ReadHolding returns two bytes per word, high byte first, so five words from
				   ' &H122 give ten bytes: 0,12 is the 12 entered, the time setting and print key
				   ' read 0, the unit system stays 0, and the measuring method stays 1.
				   Assert.Equal(New Byte() {0, 12, 0, 0, 0, 0, 0, 0, 0, 1}, ReadHolding(&H122, 5))
				   Assert.EndsWith(Res(4007) & " ", f.StatusBar2.Items(0).Text)
				   ' Puts back the image's backlight, time setting and print key words so later
				   ' tests read the image again.
				   SetHoldingWord(&H122, 5) : SetHoldingWord(&H124, 2) : SetHoldingWord(&H128, 1)
			 End Sub)
	End Sub

	''' <summary>
	''' The same read, change and write cycle for tab 2, with the 4 mA range selected.
	''' </summary>
	<Fact>
	Public Sub Tab2ReadsAndWritesTheAnalogSettings()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
				   f.Rdo4mA.Checked = True
				   Dim d = Dialogs.Run(Sub() f.CmdSystemRead2.PerformClick())
				   ' The image: analog I/O 1, AI-1 2, AI-2 3, 4 mA adjust 4000.
				   Assert.Equal({1, 2, 3}, {f.cmbAnalogIO.SelectedIndex, f.cmbAI1.SelectedIndex, f.cmbAI2.SelectedIndex})
				   Assert.Equal("4000", f.txtAdjust.Text)
				   f.cmbAI2.SelectedIndex = 1
				   f.txtAdjust.Text = "4100"
				   d = Dialogs.Run(Sub() f.CmdSystemSet2.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal(1, f.cmbAI2.SelectedIndex)
				   Assert.Equal("4100", f.txtAdjust.Text)
				   ' Three words from &H132 hold analog I/O 1, AI-1 2 and the AI-2 index 1 just
				   ' chosen (0,1 / 0,2 / 0,1).
				   Assert.Equal(New Byte() {0, 1, 0, 2, 0, 1}, ReadHolding(&H132, 3))
				   Assert.Equal(New Byte() {&H10, &H4, &H4E, &H20}, ReadHolding(&H364, 2))
				   ' Puts back AI-2 3 and the 4 mA adjust value 4000.
				   SetHoldingWord(&H136, 3) : SetHoldingWord(&H364, 4000)
			 End Sub)
	End Sub

	<Fact>
	Public Sub Tab3ReadsAndWritesTheHeatSettings()
		' The same cycle for tab 3. The temperatures are compared as Double because the text boxes
		' may show them with a different number of decimals.
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 2
				   f.chkSystemONOFF3.CheckState = CheckState.Checked
				   Dim d = Dialogs.Run(Sub() f.CmdSystemRead3.PerformClick())
				   ' The image: mode 1, operation 2, coefficient 4.186, flow 1, supply 1, 60.0, return 1, 45.0.
				   Assert.Equal({1, 2, 1, 1, 1}, {f.cmbMode.SelectedIndex, f.cmbOperate.SelectedIndex, f.cmbMeasRyuryo.SelectedIndex, f.cmbSendTemp.SelectedIndex, f.cmbReturnTemp.SelectedIndex})
				   Assert.Equal({4.186, 60.0, 45.0}, {CDbl(f.txtNetsuKeisuu.Text), CDbl(f.txtConfTemp1.Text), CDbl(f.txtConfTemp2.Text)})
				   f.txtConfTemp1.Text = "55"
				   f.cmbMode.SelectedIndex = 0
				   d = Dialogs.Run(Sub() f.CmdSystemSet3.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal(55.0, CDbl(f.txtConfTemp1.Text))
				   Assert.Equal(0, f.cmbMode.SelectedIndex)
				   Assert.Equal(0, HoldingWord(&H148))
				   Assert.Equal(New Byte() {&H40, &H10, &HBE, &H76, &HC8, &HB4, &H39, &H58}, ReadHolding(&H14C, 4))
				   ' The supply temperature is stored as an IEEE double in four words, high byte
				   ' first. GetBytes gives little-endian order on the usual platforms, hence the
				   ' reverse.
				   Dim b() As Byte = BitConverter.GetBytes(55.0)
				   Array.Reverse(b)
				   Assert.Equal(b, ReadHolding(&H158, 4))
				   ' Restores the mode word and the leading words of the supply temperature that
				   ' the write changed.
				   SetHoldingWord(&H148, 1) : SetHoldingWord(&H158, &H404E) : SetHoldingWord(&H15A, 0)
			 End Sub)
	End Sub

	<Fact>
	Public Sub SaveToMemoryEndsWithItsMessageOrItsFailure()
		OnScreen(Sub(f)
				   Dim d = Dialogs.Run(Sub() f.CmdSystemSave.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.EndsWith(Res(4040) & " ", f.StatusBar2.Items(0).Text)
				   ' A completed save leaves the save word back at 0.
				   Assert.Equal(0, HoldingWord(&H3A0))
				   ' A meter that never reports the save word idle: the code's message after its retries.
				   SetHoldingWord(&H3A0, 2)
				   ' The single OK answers the failure message that appears once the code stops
				   ' retrying.
				   d = Dialogs.Run(Sub() f.CmdSystemSave.PerformClick(), DialogResult.OK)
				   ' Resets the word before the assert, so a failed assert cannot leave later
				   ' tests with a meter that never finishes saving.
				   SetHoldingWord(&H3A0, 0)
				   Assert.Equal({Res(3960)}, d.Messages)
			 End Sub)
	End Sub

	<Fact>
	Public Sub ClockWritesTheDateAndTimeEntered()
		OnScreen(Sub(f)
				   f.chkTime.CheckState = CheckState.Checked
				   Dim before() As Byte = ReadHolding(&H12C, 3)
				   ' A month the check refuses: its message, nothing sent, the dialog stays open.
				   Dim refused As Dialogs = Nothing, stayed As Boolean
				   ' The action receives the modal clock dialog and drives it while it is open.
				   ' Its own message box is answered through a nested Dialogs.Run.
				   Dialogs.Run(Sub() f.CmdTimeSet.PerformClick(), New Action(Of Form)(
							   Sub(t)
								   CType(t, frmTimeSet).txtTimeMonth.Text = "13"
								   refused = Dialogs.Run(Sub() CType(t, frmTimeSet).CmdSetting.PerformClick(), DialogResult.OK)
								   stayed = t.Visible
								   CType(t, frmTimeSet).CmdCancel.PerformClick()
							   End Sub))
				   Assert.Equal({Res(7538) & " " & Res(3930)}, refused.Messages)
				   Assert.True(stayed)
				   Assert.Equal(before, ReadHolding(&H12C, 3))
				   Dim d = Dialogs.Run(Sub() f.CmdTimeSet.PerformClick(), New Action(Of Form)(
									   Sub(t)
										   With CType(t, frmTimeSet)
											   .txtTimeYear.Text = "2031" : .txtTimeMonth.Text = "7" : .txtTimeDay.Text = "9"
											   .txtTimeHour.Text = "13" : .txtMinute.Text = "45"
											   .CmdSetting.PerformClick()
										   End With
									   End Sub))
				   Assert.Empty(d.Messages)
				   ' Year 2031 is split into the bytes 20 and 31. Month, day, hour and minute
				   ' follow with one byte each, so three words hold 20,31,7,9,13,45.
				   Assert.Equal(New Byte() {20, 31, 7, 9, 13, 45}, ReadHolding(&H12C, 3))
			 End Sub)
	End Sub

	<Fact>
	Public Sub MemoryClearWritesItsCommandAfterConfirmation()
		OnScreen(Sub(f)
				   ' Cancelling the confirmation leaves the clear word at 0.
				   Dim d = Dialogs.Run(Sub() f.CmdMemClear.PerformClick(), DialogResult.Cancel)
				   Assert.Equal({Res(4501)}, d.Messages)
				   Assert.Equal(0, HoldingWord(&H3A2))
				   ' The first OK confirms and the second closes the completion message. The clear
				   ' word then reads 1, and the next line resets it.
				   d = Dialogs.Run(Sub() f.CmdMemClear.PerformClick(), DialogResult.OK, DialogResult.OK)
				   Assert.Equal({Res(4501), Res(4008)}, d.Messages)
				   Assert.Equal(1, HoldingWord(&H3A2))
				   SetHoldingWord(&H3A2, 0)
			 End Sub)
	End Sub

	<Fact>
	Public Sub LeavingTestModeClearsItsWord()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   ' The first click shows its message and clears the test-mode word.
				   Dim d = Dialogs.Run(Sub() f.CmdTestMode.PerformClick(), DialogResult.OK)
				   Assert.Equal({Res(7559)}, d.Messages)
				   Assert.Equal(0, HoldingWord(&H3DA))
				   ' Not in test mode any more: the code's refusal, nothing written.
				   d = Dialogs.Run(Sub() f.CmdTestMode.PerformClick(), DialogResult.OK, DialogResult.OK)
				   Assert.Equal({Res(7559), Res(7560)}, d.Messages)
				   ' Restores the test-mode word so later tests start in test mode again.
				   SetHoldingWord(&H3DA, 1)
			 End Sub)
	End Sub

	<Fact>
	Public Sub EachAnalogInputCalibrationRunsToItsEnd()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
				   ' The two 4-20 mA channels share their status messages, while the 1-5 V channel
				   ' has its own. Each entry carries the status register that calibration leaves
				   ' at 7.
				   For Each c In {New With {.Button = f.CmdCH14mA20, .Reg = &H352, .Half = 7618, .Done = 7620},
								  New With {.Button = f.CmdCH11V5, .Reg = &H354, .Half = 7619, .Done = 7621},
								  New With {.Button = f.CmdCH24mA20, .Reg = &H356, .Half = 7618, .Done = 7620}}
					   Dim texts As New List(Of String)
					   Dim d = Dialogs.Run(Sub() c.Button.PerformClick(), New Action(Of Form)(
										   Sub(a)
											   Dim ai = CType(a, frmAIDI)
											   ai.cmdGo.PerformClick() ' start-up: 1 -> 3
											   texts.Add(ai.lbStatus.Text)
											   ai.cmdGo.PerformClick() ' training: 4 -> 6, then 7
											   texts.Add(ai.lbStatus.Text)
											   ' Added to a list of strings, the Boolean becomes
											   ' "True" or "False", so it is checked as text below.
											   texts.Add(ai.cmdCancel.Visible)
											   ai.cmdCancel.PerformClick()
											   ' Closes the dialog directly if cancel left it open,
											   ' so the next channel starts with a new one.
											   If Not ai.IsDisposed Then ai.Close()
										   End Sub))
					   Assert.Empty(d.Messages)
					   Assert.EndsWith(Res(c.Half), texts(0))
					   Assert.Equal({Res(c.Done), "True"}, {texts(1), texts(2)})
					   Assert.Equal(7, HoldingWord(c.Reg))
					   Assert.True(App.MDIForm1.Enabled) ' the dialog gave the program back
					   ' Resets the status register so a later run does not find the input busy.
					   SetHoldingWord(c.Reg, 0)
				   Next
			 End Sub)
	End Sub

	<Fact>
	Public Sub CalibrationRefusesABusyInputAndGivesTheProgramBack()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
				   ' Any status other than 0 or 7 makes cmdGo refuse to start.
				   SetHoldingWord(&H352, 5) ' neither idle (0) nor done (7)
				   Dim refused As Dialogs = Nothing
				   Dialogs.Run(Sub() f.CmdCH14mA20.PerformClick(), New Action(Of Form)(
							   Sub(a) refused = Dialogs.Run(Sub() CType(a, frmAIDI).cmdGo.PerformClick(), DialogResult.OK)))
				   ' The message ends with the status value read from the register, here 5.
				   Assert.Equal({"4" & Res(7004) & " 【ｽﾃｰﾀｽ】> 5"}, refused.Messages)
				   Assert.Equal(5, HoldingWord(&H352))
				   Assert.True(App.MDIForm1.Enabled)
				   SetHoldingWord(&H352, 0)
			   End Sub)
	End Sub

	<Fact>
	Public Sub OffLightRefusesANonNumberOnLeave()
		OnScreen(Sub(f)
				   f.chkSystemONOFF.CheckState = CheckState.Checked
				   ' The box needs focus first so that moving focus away raises its Leave check.
				   f.txtOffLight.Focus()
				   f.txtOffLight.Text = "a"
				   ' WaitFor pumps messages so the Leave check and its message box happen inside
				   ' this Dialogs.Run.
				   Dim d = Dialogs.Run(Sub()
										   f.chkTime.Focus()
										   WaitFor(Function() False, 0.3)
									   End Sub, DialogResult.OK)
				   Assert.Equal({Res(3920)}, d.Messages)
				   ' Empties the box so it no longer holds a non-number when the screen closes.
				   f.txtOffLight.Text = ""
			 End Sub)
	End Sub

	<Fact>
	Public Sub AdjustValueLeftIsKeptForItsRange()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.Rdo4mA.Checked = True
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
				   f.txtAdjust.Focus()
				   ' txtAdjust is a composite control, and text typed by a user lands in its
				   ' single inner TextBox.
				   f.txtAdjust.Controls.OfType(Of TextBox)().Single().Text = "6200" ' typed into the box
				   f.cmbAI2.Focus()
				   Assert.False(f.txtAdjust.Focused)
				   ' Switching to 20 mA shows that range's value, not the 6200 left for 4 mA.
				   ' Switching back brings 6200 again, so the value is kept per range.
				   f.Rdo20mA.Checked = True
				   Assert.NotEqual("6200", f.txtAdjust.Text)
				   f.Rdo4mA.Checked = True
				   Assert.Equal("6200", f.txtAdjust.Text)
			 End Sub)
	End Sub

End Class

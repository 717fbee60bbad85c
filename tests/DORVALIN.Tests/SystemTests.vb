' The System settings screen (frmSystem) with its clock (frmTimeSet) and analog input calibration (frmAIDI).
Public Class SystemTests

	' The device's holding registers from addr on, read with the program's own exchange.
	Private Shared Function Hold(ByVal addr As Integer, ByVal words As Integer) As Byte()
		Dim q(7) As Byte, r(4 + 2 * words) As Byte
		q(0) = CByte(CShort(gstrCommStaitionNo)) : q(1) = 3 : q(2) = CByte(addr >> 8) : q(3) = CByte(addr And 255) : q(5) = CByte(words)
		Assert.True(Device_Open())
		Assert.True(execProcess(q, 7, r, 4 + 2 * words, 0))
		Device_Close()
		Dim data(2 * words - 1) As Byte
		Array.Copy(r, 3, data, 0, 2 * words)
		Return data
	End Function

	Private Shared Function Word(ByVal addr As Integer) As Integer
		Dim b() As Byte = Hold(addr, 1)
		Return b(0) * 256 + b(1)
	End Function

	' Writes one holding register (function 06) with the program's own exchange.
	Private Shared Sub SetWord(ByVal addr As Integer, ByVal value As Integer)
		Dim q(7) As Byte, r(7) As Byte
		q(0) = CByte(CShort(gstrCommStaitionNo)) : q(1) = 6 : q(2) = CByte(addr >> 8) : q(3) = CByte(addr And 255)
		q(4) = CByte(value >> 8) : q(5) = CByte(value And 255)
		Assert.True(Device_Open())
		Assert.True(execProcess(q, 7, r, 7, 0))
		Device_Close()
	End Sub

	' Runs body on the screen, opened from the main window as a user does; closes it again however body ends.
	Private Shared Sub OnScreen(ByVal body As Action(Of frmSystem))
		UI.Run(Sub()
				   StartProgram()
				   App.MDIForm1.CmdSystemSet.PerformClick()
				   Assert.True(WaitFor(Function() App.frmSystem.Visible, 5))
				   Dim f As frmSystem = App.frmSystem
				   Errors.Clear()
				   Try
					   body(f)
					   Assert.Empty(Errors)
				   Finally
					   If f.Visible Then App.MDIForm1.CmdSystemSet.PerformClick()
					   WaitFor(Function() Not f.Visible, 5)
				   End Try
			   End Sub)
	End Sub

	Private Shared Function Str(ByVal n As Integer) As String
		Return Global.DORVALIN.My.Resources.ResourceManager.GetString("str" & (BASE + n))
	End Function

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
				   Assert.Equal(New Byte() {0, 12, 0, 0, 0, 0, 0, 0, 0, 1}, Hold(&H122, 5))
				   Assert.EndsWith(Str(4007) & " ", f.StatusBar2.Items(0).Text)
				   SetWord(&H122, 5) : SetWord(&H124, 2) : SetWord(&H128, 1)
			 End Sub)
	End Sub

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
				   Assert.Equal(New Byte() {0, 1, 0, 2, 0, 1}, Hold(&H132, 3))
				   Assert.Equal(New Byte() {&H10, &H4, &H4E, &H20}, Hold(&H364, 2))
				   SetWord(&H136, 3) : SetWord(&H364, 4000)
			 End Sub)
	End Sub

	<Fact>
	Public Sub Tab3ReadsAndWritesTheHeatSettings()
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
				   Assert.Equal(0, Word(&H148))
				   Assert.Equal(New Byte() {&H40, &H10, &HBE, &H76, &HC8, &HB4, &H39, &H58}, Hold(&H14C, 4))
				   Dim b() As Byte = BitConverter.GetBytes(55.0)
				   Array.Reverse(b)
				   Assert.Equal(b, Hold(&H158, 4))
				   SetWord(&H148, 1) : SetWord(&H158, &H404E) : SetWord(&H15A, 0)
			 End Sub)
	End Sub

	<Fact>
	Public Sub SaveToMemoryEndsWithItsMessageOrItsFailure()
		OnScreen(Sub(f)
				   Dim d = Dialogs.Run(Sub() f.CmdSystemSave.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.EndsWith(Str(4040) & " ", f.StatusBar2.Items(0).Text)
				   Assert.Equal(0, Word(&H3A0))
				   ' A meter that never reports the save word idle: the code's message after its retries.
				   SetWord(&H3A0, 2)
				   d = Dialogs.Run(Sub() f.CmdSystemSave.PerformClick(), DialogResult.OK)
				   SetWord(&H3A0, 0)
				   Assert.Equal({Str(3960)}, d.Messages)
			 End Sub)
	End Sub

	<Fact>
	Public Sub ClockWritesTheDateAndTimeEntered()
		OnScreen(Sub(f)
				   f.chkTime.CheckState = CheckState.Checked
				   Dim before() As Byte = Hold(&H12C, 3)
				   ' A month the check refuses: its message, nothing sent, the dialog stays open.
				   Dim refused As Dialogs = Nothing, stayed As Boolean
				   Dialogs.Run(Sub() f.CmdTimeSet.PerformClick(), New Action(Of Form)(
							   Sub(t)
								   CType(t, frmTimeSet).txtTimeMonth.Text = "13"
								   refused = Dialogs.Run(Sub() CType(t, frmTimeSet).CmdSetting.PerformClick(), DialogResult.OK)
								   stayed = t.Visible
								   CType(t, frmTimeSet).CmdCancel.PerformClick()
							   End Sub))
				   Assert.Equal({Str(7538) & " " & Str(3930)}, refused.Messages)
				   Assert.True(stayed)
				   Assert.Equal(before, Hold(&H12C, 3))
				   Dim d = Dialogs.Run(Sub() f.CmdTimeSet.PerformClick(), New Action(Of Form)(
									   Sub(t)
										   With CType(t, frmTimeSet)
											   .txtTimeYear.Text = "2031" : .txtTimeMonth.Text = "7" : .txtTimeDay.Text = "9"
											   .txtTimeHour.Text = "13" : .txtMinute.Text = "45"
											   .CmdSetting.PerformClick()
										   End With
									   End Sub))
				   Assert.Empty(d.Messages)
				   Assert.Equal(New Byte() {20, 31, 7, 9, 13, 45}, Hold(&H12C, 3))
			 End Sub)
	End Sub

	<Fact>
	Public Sub MemoryClearWritesItsCommandAfterConfirmation()
		OnScreen(Sub(f)
				   Dim d = Dialogs.Run(Sub() f.CmdMemClear.PerformClick(), DialogResult.Cancel)
				   Assert.Equal({Str(4501)}, d.Messages)
				   Assert.Equal(0, Word(&H3A2))
				   d = Dialogs.Run(Sub() f.CmdMemClear.PerformClick(), DialogResult.OK, DialogResult.OK)
				   Assert.Equal({Str(4501), Str(4008)}, d.Messages)
				   Assert.Equal(1, Word(&H3A2))
				   SetWord(&H3A2, 0)
			 End Sub)
	End Sub

	<Fact>
	Public Sub LeavingTestModeClearsItsWord()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   Dim d = Dialogs.Run(Sub() f.CmdTestMode.PerformClick(), DialogResult.OK)
				   Assert.Equal({Str(7559)}, d.Messages)
				   Assert.Equal(0, Word(&H3DA))
				   ' Not in test mode any more: the code's refusal, nothing written.
				   d = Dialogs.Run(Sub() f.CmdTestMode.PerformClick(), DialogResult.OK, DialogResult.OK)
				   Assert.Equal({Str(7559), Str(7560)}, d.Messages)
				   SetWord(&H3DA, 1)
			 End Sub)
	End Sub

	<Fact>
	Public Sub EachAnalogInputCalibrationRunsToItsEnd()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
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
											   texts.Add(ai.cmdCancel.Visible)
											   ai.cmdCancel.PerformClick()
											   If Not ai.IsDisposed Then ai.Close()
										   End Sub))
					   Assert.Empty(d.Messages)
					   Assert.EndsWith(Str(c.Half), texts(0))
					   Assert.Equal({Str(c.Done), "True"}, {texts(1), texts(2)})
					   Assert.Equal(7, Word(c.Reg))
					   Assert.True(App.MDIForm1.Enabled) ' the dialog gave the program back
					   SetWord(c.Reg, 0)
				   Next
			 End Sub)
	End Sub

	<Fact>
	Public Sub CalibrationRefusesABusyInputAndGivesTheProgramBack()
		OnScreen(Sub(f)
				   f.SSTab1.SelectedIndex = 1
				   f.chkSystemONOFF2.CheckState = CheckState.Checked
				   SetWord(&H352, 5) ' neither idle (0) nor done (7)
				   Dim refused As Dialogs = Nothing
				   Dialogs.Run(Sub() f.CmdCH14mA20.PerformClick(), New Action(Of Form)(
							   Sub(a) refused = Dialogs.Run(Sub() CType(a, frmAIDI).cmdGo.PerformClick(), DialogResult.OK)))
				   Assert.Equal({"4" & Str(7004) & " 【ｽﾃｰﾀｽ】> 5"}, refused.Messages)
				   Assert.Equal(5, Word(&H352))
				   Assert.True(App.MDIForm1.Enabled)
				   SetWord(&H352, 0)
			   End Sub)
	End Sub

	<Fact>
	Public Sub OffLightRefusesANonNumberOnLeave()
		OnScreen(Sub(f)
				   f.chkSystemONOFF.CheckState = CheckState.Checked
				   f.txtOffLight.Focus()
				   f.txtOffLight.Text = "a"
				   Dim d = Dialogs.Run(Sub()
										   f.chkTime.Focus()
										   WaitFor(Function() False, 0.3)
									   End Sub, DialogResult.OK)
				   Assert.Equal({Str(3920)}, d.Messages)
				   f.txtOffLight.Text = ""
			 End Sub)
	End Sub

End Class

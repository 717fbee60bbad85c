' The Range screen (Form2): read, set and save the output ranges against the device stand-in.
Public Class RangeTests

	' The range block: 35 holding words from 0x00DC (channel scales, range kind and type, full scale, limits, burnout).
	Private Const Block As Integer = &HDC, Words As Integer = 35

	' Opens the screen from the main window's Range button, every item box clear (as Form2_Load leaves it).
	Private Shared Function OpenRange() As Form2
		StartProgram()
		If Not App.Form2.Visible Then App.MDIForm1.CmdRange.PerformClick()
		Assert.True(WaitFor(Function() App.Form2.Visible))
		Errors.Clear()
		Return App.Form2
	End Function

	Private Shared Sub CloseRange()
		If App.Form2.Visible Then App.MDIForm1.CmdRange.PerformClick()
		Assert.True(WaitFor(Function() Not App.Form2.Visible, 5))
	End Sub

	<Fact>
	Public Sub ReadShowsTheDevicesRanges()
		UI.Run(Sub()
				   Try
					   Dim f = OpenRange()
					   f.chkCheck.CheckState = CheckState.Checked ' ticks every item, as a click does
					   Dim d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Empty(Errors)
					   Assert.Equal("Flow rate", f.UNIT_SYSTEMCombo.Text)
					   Assert.Equal("Single", f.TypeCheckCombo.Text)
					   Assert.Equal("30.000", f.FULL_SCALE1Text.Text)
					   Assert.Equal("[m3/h]", f.Label2(7).Text)
					   Assert.Equal("-20", f.OUTPUT_LIMIT_LowText.Text)
					   Assert.Equal("120", f.OUTPUT_LIMIT_HighText.Text)
					   Assert.Equal(0, f.OUTPUT_BURNOUTCombo.SelectedIndex)
					   Assert.Equal("10", f.BURNOUT_TIMERText.Text)
					   Assert.Equal("0.0", f.txtCH1BaseScale.Text)
					   Assert.Equal("100.0", f.txtCH1FullScale.Text)
					   Assert.Equal("0.0", f.txtCH2BaseScale.Text)
					   Assert.Equal("100.0", f.txtCH2FullScale.Text)
					   Assert.EndsWith("Range reading finished. ", App.MDIForm1.StatusBar1.Items(0).Text)
				   Finally
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

	' Every item ticked and changed goes out in its own 10h frame; a box left blank is left out. The read-back shows them.
	<Fact>
	Public Sub SetWritesTheTickedItemsAndReadsThemBack()
		UI.Run(Sub()
				   Dim before() As Byte = Nothing
				   Try
					   Dim f = OpenRange()
					   before = ReadHolding(Block, Words)
					   f.chkCheck.CheckState = CheckState.Checked
					   Dialogs.Run(Sub() f.ReadParameter.PerformClick())
					   f.UNIT_SYSTEMCombo.SelectedIndex = 2 : f.TypeCheckCombo.SelectedIndex = 1 : f.FULL_SCALE1Text.Text = "45.25"
					   f.OUTPUT_LIMIT_LowText.Text = "-10" : f.OUTPUT_LIMIT_HighText.Text = "110"
					   f.OUTPUT_BURNOUTCombo.SelectedIndex = 2 : f.BURNOUT_TIMERText.Text = "20"
					   f.txtCH1BaseScale.Text = "1.5" : f.txtCH1FullScale.Text = "50.0" : f.txtCH2BaseScale.Text = "2.0"
					   f.txtCH2FullScale.Text = ""
					   Dim d = Dialogs.Run(Sub() f.SetParameter.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Empty(Errors)
					   Assert.EndsWith("Range setting finished. ", App.MDIForm1.StatusBar1.Items(0).Text)
					   Assert.Equal("Heat flow", f.UNIT_SYSTEMCombo.Text)
					   Assert.Equal("Bidirectional", f.TypeCheckCombo.Text)
					   Assert.Equal("45.25", f.FULL_SCALE1Text.Text)
					   Assert.Equal("-10", f.OUTPUT_LIMIT_LowText.Text)
					   Assert.Equal("110", f.OUTPUT_LIMIT_HighText.Text)
					   Assert.Equal(2, f.OUTPUT_BURNOUTCombo.SelectedIndex)
					   Assert.Equal("20", f.BURNOUT_TIMERText.Text)
					   Assert.Equal("1.5", f.txtCH1BaseScale.Text)
					   Assert.Equal("50.0", f.txtCH1FullScale.Text)
					   Assert.Equal("2.0", f.txtCH2BaseScale.Text)
					   Assert.Equal("100.0", f.txtCH2FullScale.Text) ' the device's, read back
					   ' Doubles then decimals codes (8: one decimal, 7: two); words; CH2 full scale as it was.
					   Dim expected() As Byte = CType(before.Clone(), Byte())
					   For Each item In New Object() {
						   New Object() {&HDC, New Byte() {&H3F, &HF8, 0, 0, 0, 0, 0, 0, 0, 8}},
						   New Object() {&HE8, New Byte() {&H40, &H49, 0, 0, 0, 0, 0, 0, 0, 8}},
						   New Object() {&HF4, New Byte() {&H40, 0, 0, 0, 0, 0, 0, 0, 0, 8}},
						   New Object() {&H10C, New Byte() {0, 2, 0, 1, &H40, &H46, &HA0, 0, 0, 0, 0, 0, 0, 7}},
						   New Object() {&H11A, New Byte() {&HFF, &HF6, 0, &H6E, 0, 2, 0, &H14}}}
						   Array.Copy(item(1), 0, expected, item(0) - Block, item(1).Length)
					   Next
					   Assert.Equal(expected, ReadHolding(Block, Words))
				   Finally
					   If before IsNot Nothing Then
						   WriteHolding(Block, before)
						   Dialogs.Run(Sub() App.Form2.ReadParameter.PerformClick()) ' the program's range kind back too
					   End If
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

	' Opening another screen deactivates the Range screen: it keeps its values (Taihi_Form2) and disposes itself;
	' reopened, it shows them again (SetteiHannei).
	<Fact>
	Public Sub AnotherScreenTakesItsPlaceAndItsValuesAreKept()
		UI.Run(Sub()
				   Try
					   Dim f = OpenRange()
					   f.chkCheck.CheckState = CheckState.Checked
					   Dialogs.Run(Sub() f.ReadParameter.PerformClick())
					   f.BURNOUT_TIMERText.Text = "15"
					   Dim d = Dialogs.Run(Sub()
											   App.MDIForm1.CmdSystemSet.PerformClick()
											   WaitFor(Function() f.IsDisposed, 5)
										   End Sub)
					   Assert.True(f.IsDisposed)
					   Assert.True(App.frmSystem.Visible)
					   App.MDIForm1.CmdSystemSet.PerformClick()
					   Assert.True(WaitFor(Function() Not App.frmSystem.Visible, 5))
					   Dim g = OpenRange()
					   Assert.Empty(d.Messages)
					   Assert.Empty(Errors)
					   Assert.Equal("Flow rate", g.UNIT_SYSTEMCombo.Text)
					   Assert.Equal("30.000", g.FULL_SCALE1Text.Text)
					   Assert.Equal("[m3/h]", g.Label2(7).Text)
					   Assert.Equal("15", g.BURNOUT_TIMERText.Text)
					   Assert.False(g.FULL_SCALE1.Checked)
				   Finally
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

	<Fact>
	Public Sub SaveCommitsToTheMetersMemory()
		UI.Run(Sub()
				   Try
					   Dim f = OpenRange()
					   Dim d = Dialogs.Run(Sub() f.SaveParameter.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Empty(Errors)
					   Assert.EndsWith("Settings saved to file. ", App.MDIForm1.StatusBar1.Items(0).Text)
					   Assert.Equal(New Byte() {0, 0}, ReadHolding(&H3A0, 1)) ' the save command word is back at rest
					   Assert.True(f.SetParameter.Enabled)
				   Finally
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

	' With no item ticked, checkRangeTab stops Set and Read before anything is sent or shown.
	<Fact>
	Public Sub NothingTickedSendsNothing()
		UI.Run(Sub()
				   Try
					   Dim f = OpenRange()
					   f.FULL_SCALE1Text.Text = "45.25"
					   App.MDIForm1.StatusBar1.Items(0).Text = "idle"
					   Dim d = Dialogs.Run(Sub()
											   f.SetParameter.PerformClick()
											   f.ReadParameter.PerformClick()
										   End Sub)
					   Assert.Empty(d.Messages)
					   Assert.Equal("idle", App.MDIForm1.StatusBar1.Items(0).Text)
					   Assert.Equal("45.25", f.FULL_SCALE1Text.Text)
					   Assert.Equal(New Byte() {&H40, &H3E, 0, 0, 0, 0, 0, 0, 0, 6}, ReadHolding(&H110, 5))
				   Finally
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

	' A full scale that is not a number is refused when the user leaves its box: the message, the box keeps the focus.
	<Fact>
	Public Sub FullScaleNotANumberIsRefusedOnLeaving()
		UI.Run(Sub()
				   Try
					   Dim f = OpenRange()
					   f.FULL_SCALE1.CheckState = CheckState.Checked
					   f.FULL_SCALE1Text.Focus()
					   f.FULL_SCALE1Text.Text = "4x5"
					   Dim d = Dialogs.Run(Sub()
											   f.SetParameter.Focus()
											   WaitFor(Function() False, 0.5)
										   End Sub)
					   Assert.Equal(New String() {"Please enter a number."}, d.Messages.ToArray())
					   Assert.True(f.FULL_SCALE1Text.Focused)
					   Assert.Equal(New Byte() {&H40, &H3E, 0, 0, 0, 0, 0, 0, 0, 6}, ReadHolding(&H110, 5))
				   Finally
					   App.Form2.FULL_SCALE1Text.Text = "" ' else closing leaves the box again and asks again
					   CloseRange()
				   End Try
			   End Sub)
	End Sub

End Class

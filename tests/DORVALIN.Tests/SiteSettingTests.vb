' The site setting screen (frmSiteSetting): the site list, registering and deleting a site, pipe and sensor settings,
' units, damping, zero and span, reading and setting all of a chosen site, saving to the meter's memory, zero calibration.
Imports System.Drawing

Public Class SiteSettingTests

	' Opens the screen from the main window, on the given tab.
	Private Shared Function Open(ByVal tab As Integer) As frmSiteSetting
		' StartProgram comes before Errors.Clear, so the errors checked by Close are only those
		' raised after the screen opened.
		StartProgram()
		Errors.Clear()
		' Dialogs.Run captures any message shown while the screen opens, so the click does not
		' wait for the user.
		If Not App.frmSiteSetting.Visible Then Dialogs.Run(Sub() App.MDIForm1.CmdSiteSetUp.PerformClick())
		Assert.True(WaitFor(Function() App.frmSiteSetting.Visible))
		' The tests use tab 0 for the site list, tab 1 for pipe and sensor settings, and tab 2 for
		' units, damping, zero and span.
		App.frmSiteSetting.SSTab1.SelectedIndex = tab
		Return App.frmSiteSetting
	End Function

	Private Shared Sub Close()
		' The same button opens and closes the screen, so it is clicked only while the screen is
		' visible; a click while it is hidden would open it again.
		If App.frmSiteSetting.Visible Then App.MDIForm1.CmdSiteSetUp.PerformClick()
		Assert.True(WaitFor(Function() Not App.frmSiteSetting.Visible))
		' Every test that closes through here also fails if the program recorded an error while
		' the screen was open.
		Assert.Empty(Errors)
	End Sub

	' Reads the site list as the user does; no message is expected.
	Private Shared Sub ReadList(ByVal f As frmSiteSetting)
		Dim d = Dialogs.Run(Sub() f.CmdSiteChange.PerformClick())
		Assert.Empty(d.Messages)
	End Sub

	Private Shared Function NameCell(ByVal f As frmSiteSetting, ByVal site As Integer) As String
		' Sites 1 to 16 are rows 0 to 15 of DataGridView1 and sites 17 to 32 are rows 0 to 15 of
		' DataGridView2; column 1 holds the name. For example, site 17 is DataGridView2 row 0.
		Return CStr(If(site <= 16, f.DataGridView1.Item(1, site - 1), f.DataGridView2.Item(1, site - 17)).Value)
	End Function

	Private Shared Function RegDouble(ByVal addr As Integer) As Double
		Dim v As Double
		' Four words give the 8 bytes of one double; getDouble decodes bytes 0 to 7 into v.
		getDouble(ReadHolding(addr, 4), 0, 8, v)
		Return v
	End Function

	Private Shared Sub WriteDouble(ByVal addr As Integer, ByVal v As Double)
		Dim b(7) As Byte
		' Double2Hex fills the 8 bytes in the layout getDouble reads, so a WriteDouble followed by
		' RegDouble on the same address gives the value back.
		Double2Hex(v, b)
		WriteHolding(addr, b)
	End Sub

	' The name the meter hands over for a site (the 0x03A4 handshake), or "" when the slot never gets ready.
	Private Shared Function DeviceSiteName(ByVal site As Integer) As String
		' Writing the site number to 0x03A4 asks for that slot; the meter answers 0xFFFD when it
		' is ready, and the name is then the 10 ASCII bytes (5 words) at 0x0310.
		SetHoldingWord(&H3A4, site)
		Dim name As String = ""
		If HoldingWord(&H3A4) = &HFFFD Then name = System.Text.Encoding.ASCII.GetString(ReadHolding(&H310, 5), 0, 10)
		' Putting 0 back ends the handshake, so the next request starts from rest.
		SetHoldingWord(&H3A4, 0)
		Return name
	End Function

	' Whether the grid, as it paints itself, draws anything into a cell (pixels other than the cell's own background).
	Private Shared Function Drawn(ByVal grid As DataGridView, ByVal col As Integer, ByVal row As Integer) As Boolean
		Dim bmp As New Bitmap(grid.Width, grid.Height)
		grid.DrawToBitmap(bmp, New Rectangle(Point.Empty, grid.Size))
		Dim r As Rectangle = grid.GetCellDisplayRectangle(col, row, False)
		' Interior pixels are scanned from Left+1 and Top+1, and the grid lines are left out. For
		' a 100×22 cell, x runs from Left+1 to Left+97 and y from Top+1 to Top+19. Any pixel that
		' differs from the first interior pixel, taken as the background, counts as drawn.
		Return Enumerable.Range(r.Left + 1, r.Width - 3).Any(Function(x) Enumerable.Range(r.Top + 1, r.Height - 3).Any(
			Function(y) bmp.GetPixel(x, y) <> bmp.GetPixel(r.Left + 1, r.Top + 1)))
	End Function

	<Fact>
	Public Sub SiteListShowsTheNamesTheMeterHolds()
		UI.Run(Sub()
				   Dim f = Open(0)
				   ReadList(f)
				   ' Names come back padded with spaces to 10 characters, as the meter holds them.
				   Assert.Equal("PUMP_A    ", NameCell(f, 1))
				   Assert.Equal("TANK_2    ", NameCell(f, 2))
				   Assert.Equal("LINE@5    ", NameCell(f, 5))
				   ' The empty slots checked are the first and last rows of each grid, plus one
				   ' gap between registered sites.
				   For Each empty In {3, 16, 17, 32}
					   Assert.Equal("", NameCell(f, empty))
				   Next
				   ' On screen: site 2's number and name are drawn, the empty slot 3 stays blank.
				   Assert.Equal({True, True, False}, {Drawn(f.DataGridView1, 0, 1), Drawn(f.DataGridView1, 1, 1), Drawn(f.DataGridView1, 1, 2)})
				   ' The active site (0x03A6 = 1) is chosen again after the scan.
				   Assert.Equal("PUMP_A    ", f.txtSiteName.Text)
				   Assert.True(f.Option1.Checked)
				   Assert.Equal(1, HoldingWord(&H3A6))
				   ' A meter with no active site (0x03A6 = 0) still lists its names.
				   SetHoldingWord(&H3A6, 0)
				   Try
					   ReadList(f)
					   Assert.Equal("TANK_2    ", NameCell(f, 2))
				   Finally
					   ' The word is restored in Finally, so a failed check does not leave later
					   ' tests without an active site.
					   SetHoldingWord(&H3A6, 1)
				   End Try
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub RegisteredSiteShowsAfterAFreshReadAndADeletedOneIsGone()
		UI.Run(Sub()
				   Dim f = Open(0)
				   ReadList(f)
				   ' Slot 16 is the last row of the first grid.
				   f.Option16.PerformClick()
				   f.txtSiteName.Text = "NEW_16"
				   Dim d = Dialogs.Run(Sub() f.CmdAdd.PerformClick(), DialogResult.OK)
				   Assert.Equal({"Site No. 16  will be registered. Continue?"}, d.Messages)
				   ' The name is checked on the meter itself, not only on the screen.
				   Assert.Equal("NEW_16    ", DeviceSiteName(16))
				   ReadList(f)
				   Assert.Equal("NEW_16    ", NameCell(f, 16))

				   f.Option16.PerformClick()
				   ' The grid cell is checked without a new read, so the delete must clear it
				   ' itself.
				   d = Dialogs.Run(Sub() f.CmdDel.PerformClick(), DialogResult.OK)
				   Assert.Equal({"Site No. 16  will be deleted. Continue?"}, d.Messages)
				   Assert.Equal("", NameCell(f, 16))
				   Assert.Equal("", DeviceSiteName(16))
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub SiteCommandsRefuseASlotInTheWrongState()
		UI.Run(Sub()
				   Dim f = Open(0)
				   ReadList(f)
				   ' An occupied slot is not registered again, and a name with other characters is refused.
				   f.Option1.PerformClick()
				   ' Slot 1 already holds a name.
				   f.txtSiteName.Text = "OTHER"
				   Dim d = Dialogs.Run(Sub() f.CmdAdd.PerformClick())
				   Assert.Equal({"Site No. 1  is already registered."}, d.Messages)
				   f.Option3.PerformClick()
				   ' The space makes the name invalid.
				   f.txtSiteName.Text = "A B"
				   d = Dialogs.Run(Sub() f.CmdAdd.PerformClick())
				   Assert.Equal(1, d.Messages.Count)
				   ' Only the end of the message is fixed, so any text before it is accepted.
				   Assert.EndsWith("A site name may contain only letters and digits and @ and _.", d.Messages(0))
				   Assert.Equal("PUMP_A    ", DeviceSiteName(1))
				   Assert.Equal("", DeviceSiteName(3))
				   ' An empty slot can't be deleted, read or set.
				   f.Option3.PerformClick()
				   d = Dialogs.Run(Sub() f.CmdDel.PerformClick())
				   Assert.Equal({"Site No. 3  is not registered."}, d.Messages)
				   ' The box is blanked, so a read that went ahead would show up as a value here.
				   f.OUTER_DIAMETERText.Text = ""
				   f.chkCheck2.Checked = True
				   f.Option3.PerformClick() ' the delete chose the active site again
				   d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
				   Assert.Equal({"Site No.3 is not registered."}, d.Messages)
				   ' The box is still blank, so nothing was read for the empty slot.
				   Assert.Equal("", f.OUTER_DIAMETERText.Text)
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub PipeAndSensorSettingsReadShowTheMetersValues()
		UI.Run(Sub()
				   Dim f = Open(1)
				   f.chkCheck2.Checked = True
				   Dim d = Dialogs.Run(Sub() f.ReadParameter2.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal("114.3", f.OUTER_DIAMETERText.Text)
				   Assert.Equal("4.5", f.WALL_THICKNESSText.Text)
				   Assert.Equal(0, f.PIPE_MATERIALCombo.SelectedIndex)
				   Assert.Equal("1500", f.FLUID_S_VText.Text)
				   Assert.Equal("1.0038", f.VISCOSITYText.Text)
				   Assert.Equal("45.67", f.SENSOR_SPACINGText.Text)
				   Assert.EndsWith("Site settings reading finished. ", f.StatusBar2.Items(0).Text)
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub ChangedPipeSettingIsWrittenAndReadBack()
		UI.Run(Sub()
				   Dim f = Open(1)
				   f.chkCheck2.Checked = True
				   Dialogs.Run(Sub() f.ReadParameter2.PerformClick())
				   f.OUTER_DIAMETERText.Text = "200.25"
				   f.WALL_THICKNESSText.Text = "6.1"
				   Try
					   Dim d = Dialogs.Run(Sub() f.SetParameter2.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Equal("200.25", f.OUTER_DIAMETERText.Text)
					   Assert.Equal("6.1", f.WALL_THICKNESSText.Text)
					   ' Both values are compared exactly, because they travel as the same 8-byte
					   ' doubles both ways.
					   Assert.Equal(200.25, RegDouble(&H2A4))
					   Assert.Equal(6.1, RegDouble(&H2B8))
					   Assert.EndsWith("Site settings writing finished. ", f.StatusBar2.Items(0).Text)
				   Finally
					   ' The values restored are the ones the read test expects.
					   WriteDouble(&H2A4, 114.3) : WriteDouble(&H2B8, 4.5)
				   End Try
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub OuterDiameterThatIsNoNumberOrBlankIsNotSent()
		UI.Run(Sub()
				   Dim f = Open(1)
				   ' Ticking the box (a click sets CheckState) with a non-number in it.
				   f.OUTER_DIAMETERText.Text = "12a"
				   ' Setting CheckState runs the same check as a click, and that check finds the
				   ' box holds no number.
				   Dim d = Dialogs.Run(Sub() f.OUTER_DIAMETER.CheckState = CheckState.Checked)
				   Assert.Equal({"Please enter a number."}, d.Messages)
				   ' All 3 characters of "12a" are selected, ready for the user to retype.
				   Assert.Equal(3, f.OUTER_DIAMETERText.SelectionLength)
				   ' A blank diameter is skipped; the read-back shows the meter's own value.
				   f.OUTER_DIAMETERText.Text = ""
				   d = Dialogs.Run(Sub() f.SetParameter2.PerformClick())
				   Assert.Empty(d.Messages)
				   ' The blank box was skipped, so the meter still holds its value.
				   Assert.Equal(114.3, RegDouble(&H2A4))
				   Assert.Equal("114.3", f.OUTER_DIAMETERText.Text)
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub UnitsDampingZeroAndSpanReadShowTheMetersValues()
		UI.Run(Sub()
				   Dim f = Open(2)
				   f.chkCheck3.Checked = True
				   Dim d = Dialogs.Run(Sub() f.ReadParameter3.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal(8, f.cmbRyuryoUnit.SelectedIndex)
				   Assert.Equal(2, f.cmbRyuryoSekisan.SelectedIndex)
				   Assert.Equal("5.0", f.DAMPINGText.Text)
				   Assert.Equal("0.050", f.LOW_FLOW_OUTPUT_CUTText.Text)
				   Assert.Equal("0.000", f.ZEROText.Text)
				   Assert.Equal("0.00", f.SPANText.Text)
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub ChangedUnitsDampingZeroAndSpanAreWrittenAndReadBack()
		UI.Run(Sub()
				   Dim f = Open(2)
				   f.chkCheck3.Checked = True
				   Dialogs.Run(Sub() f.ReadParameter3.PerformClick())
				   f.cmbRyuryoUnit.SelectedIndex = 3
				   f.DAMPINGText.Text = "12.5" : f.ZEROText.Text = "0.012" : f.SPANText.Text = "1.05"
				   Try
					   Dim d = Dialogs.Run(Sub() f.SetParameter3.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Equal(3, f.cmbRyuryoUnit.SelectedIndex)
					   Assert.Equal("12.5", f.DAMPINGText.Text)
					   Assert.Equal("0.012", f.ZEROText.Text)
					   Assert.Equal("1.05", f.SPANText.Text)
					   ' The word at 0x02E0 holds the unit combo's index: 3 here, and 8 when
					   ' restored.
					   Assert.Equal(3, HoldingWord(&H2E0))
					   Assert.Equal(12.5, RegDouble(&H2EC))
					   Assert.Equal(0.012, RegDouble(&H2F4))
					   Assert.Equal(1.05, RegDouble(&H2FC))
				   Finally
					   ' Unit 8, damping 5.0, and zero and span 0 are the values the read test
					   ' expects.
					   SetHoldingWord(&H2E0, 8) : WriteDouble(&H2EC, 5.0) : WriteDouble(&H2F4, 0) : WriteDouble(&H2FC, 0)
				   End Try
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub ReadAndSetAllOfTheChosenSite()
		UI.Run(Sub()
				   Dim f = Open(0)
				   ReadList(f)
				   f.chkCheck2.Checked = True
				   f.chkCheck3.Checked = True
				   ' Option2 chooses site 2.
				   f.Option2.PerformClick()
				   Try
					   Dim d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
					   Assert.Empty(d.Messages)
					   ' Reading the whole site makes site 2 the meter's active site.
					   Assert.Equal(2, HoldingWord(&H3A6))
					   Assert.Equal("114.3", f.OUTER_DIAMETERText.Text)
					   Assert.Equal("5.0", f.DAMPINGText.Text)
					   f.OUTER_DIAMETERText.Text = "150" : f.DAMPINGText.Text = "7.5"
					   d = Dialogs.Run(Sub() f.SetParameter.PerformClick())
					   Assert.Empty(d.Messages)
					   Assert.Equal("150", f.OUTER_DIAMETERText.Text)
					   Assert.Equal("7.5", f.DAMPINGText.Text)
					   ' The whole-site set writes the same registers as the pipe and unit tabs'
					   ' own sets.
					   Assert.Equal(150.0, RegDouble(&H2A4))
					   Assert.Equal(7.5, RegDouble(&H2EC))
				   Finally
					   WriteDouble(&H2A4, 114.3) : WriteDouble(&H2EC, 5.0)
					   ' Select_SiteNum(1) makes site 1 active again; the check after Finally
					   ' depends on this.
					   f.Select_SiteNum(1)
				   End Try
				   Assert.Equal(1, HoldingWord(&H3A6))
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub SaveToMemoryCompletesOrSaysItCouldNot()
		UI.Run(Sub()
				   Dim f = Open(0)
				   Dim d = Dialogs.Run(Sub() f.SaveParameter.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.EndsWith("Settings saved to file. ", f.StatusBar2.Items(0).Text)
				   ' After a successful save the command word is back at 0.
				   Assert.Equal(0, HoldingWord(&H3A0))
				   ' A meter whose save word never comes back to 0 is reported.
				   SetHoldingWord(&H3A0, 5)
				   Try
					   d = Dialogs.Run(Sub() f.SaveParameter.PerformClick())
					   Assert.Equal({"The settings could not be saved to the file."}, d.Messages)
				   Finally
					   SetHoldingWord(&H3A0, 0)
				   End Try
				   Close()
			   End Sub)
	End Sub

	<Fact>
	Public Sub ZeroClearAndAdjustAreSentOnlyWhenConfirmed()
		UI.Run(Sub()
				   Dim f = Open(1)
				   Try
					   ' OK answers the start prompt; the second message reports that the
					   ' calibration ended.
					   Dim d = Dialogs.Run(Sub() f.CmdBtnAdjust.PerformClick(), DialogResult.OK)
					   Assert.Equal({"Start the zero calibration? Keep the pipe full of fluid and the flow stopped.", "Zero calibration  finished."}, d.Messages)
					   ' After the calibration, the word at 0x0368 reads 1.
					   Assert.Equal(1, HoldingWord(&H368))
					   Assert.False(App.frmWait.Visible)
					   ' Cancelling the clear prompt sends nothing, so the word stays at 1.
					   d = Dialogs.Run(Sub() f.CmdBtnClear.PerformClick(), DialogResult.Cancel)
					   Assert.Equal({"Clear the zero calibration value?"}, d.Messages)
					   Assert.Equal(1, HoldingWord(&H368))
					   d = Dialogs.Run(Sub() f.CmdBtnClear.PerformClick(), DialogResult.OK)
					   Assert.Equal({"Clear the zero calibration value?", "Zero calibration  finished."}, d.Messages)
					   Assert.Equal(0, HoldingWord(&H368))
				   Finally
					   ' The word is reset here even when a check above failed.
					   SetHoldingWord(&H368, 0)
				   End Try
				   Close()
			   End Sub)
	End Sub

End Class

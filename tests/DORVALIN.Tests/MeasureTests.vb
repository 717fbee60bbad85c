' The Measure screen (Form9): live values, trend chart, CSV log, chart scale (frmConfScale), against the device stand-in.
Imports System.Linq
Imports System.Reflection

Public Class MeasureTests

	' The stand-in meter's input space (live values from 0x0000), to give it other values.
	Private Shared ReadOnly Inp As Byte() = CType(GetType(SiUSBXp).Assembly.GetType("FlowMeter").GetField("Inp", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), Byte())

	''' <summary>
	''' Errors is cleared only after StartProgram, so the final Assert.Empty(Errors) in each test
	''' covers just what that test did.
	''' </summary>
	Private Shared Function OpenMeasure() As Form9
		StartProgram()
		If App.Form9.Visible Then App.Form9.Close() ' left open elsewhere: open it afresh
		Errors.Clear()
		Dim d = Dialogs.Run(Sub() App.MDIForm1.CmdMeasure.PerformClick())
		Assert.Empty(d.Messages)
		Assert.True(WaitFor(Function() App.Form9.Visible))
		Return App.Form9
	End Function

	' Picks the two channels, names the CSV file through SaveCSV and clicks Start.
	Private Shared Sub StartMeasure(ByVal f As Form9, ByVal csv As String)
		f._cmbSelect_0.SelectedIndex = 0 ' flow
		f._cmbSelect_1.SelectedIndex = 2 ' velocity
		' The path is the save dialog's answer. Start is enabled only once a file has been named,
		' as StartNeedsAChannelAndTheCsvNameNotTheSettingsFile shows.
		Dialogs.Run(Sub() f.SaveCSV.PerformClick(), csv)
		Assert.True(f.Start.Enabled)
		Dim d = Dialogs.Run(Sub() f.Start.PerformClick())
		Assert.Empty(d.Messages)
		' A running CycleTimer is what the tests take as the measure cycle being under way;
		' StopAndClose waits for it to turn off.
		Assert.True(f.CycleTimer.Enabled)
	End Sub

	' Stop, then the next tick ends the cycle and closes the CSV file; the screen is closed.
	Private Shared Sub StopAndClose(ByVal f As Form9)
		' Stop may already be off if the test pressed it. The wait lets the last tick close the
		' CSV file before the screen closes and the directory is deleted. Its result isn't
		' asserted, so a timer that stays on still lets Finally go on.
		If f.Stop_Renamed.Enabled Then f.Stop_Renamed.PerformClick()
		WaitFor(Function() Not f.CycleTimer.Enabled, 5)
		f.Close()
	End Sub

	''' <summary>
	''' Series 0 is the first chosen channel (flow) and 1 the second (velocity), as the labels
	''' checked in the chart test show.
	''' </summary>
	Private Shared Function Series(ByVal f As Form9, ByVal n As Integer) As C1.Win.C1Chart.ChartDataSeries
		Return f.C1Chart1.ChartGroups(0).ChartData.SeriesList(n)
	End Function

	Private Shared Function NewDir() As String
		' A fresh directory per test means the single-file check sees only this run's CSV, and
		' Directory.Delete(dir, True) removes it whole.
		Dim dir As String = Path.Combine(Path.GetTempPath(), "measure" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(dir)
		Return dir
	End Function

	<Fact>
	Public Sub StartShowsTheLiveValuesInTheirUnitsAndFollowsTheDevice()
		UI.Run(Sub()
				   Dim f = OpenMeasure()
				   Dim dir = NewDir()
				   Dim flow(7) As Byte
				   ' Bytes 8..15 of the input space hold the flow; the copy is written back in
				   ' Finally.
				   Array.Copy(Inp, 8, flow, 0, 8)
				   Try
					   StartMeasure(f, Path.Combine(dir, "run.csv"))
					   Assert.Equal("38.456", f.txtRyuryo.Text) : Assert.Equal("[m3/h]", f.lblRyuryoUnit.Text)
					   Assert.Equal("1.234", f.txtRyusoku.Text) : Assert.Equal("[m/s]", f.lblRyusokuUnit.Text)
					   Assert.Equal("41.2", f.txtRyuryoPer.Text)
					   Assert.Equal("12345.678", f.txtPlusSekisan.Text) : Assert.Equal("[m3]", f.lblSekisanUnit(0).Text)
					   Assert.Equal("12.5", f.txtNetsuRyuryo.Text)
					   Assert.Equal("987.654", f.txtPNetsuSekisan.Text)
					   Assert.Equal("12", f.txtPlusSekisanPulse.Text) : Assert.Equal("4", f.txtMinusSekisanPulse.Text)
					   Assert.Equal("60.2", f.txtSTemp.Text) : Assert.Equal("45.1", f.txtRTemp.Text) : Assert.Equal("15.1", f.txtDiffTemp.Text)
					   Assert.Equal("[°C]", f.lblTempUnit(0).Text)
					   Assert.Equal("Normal", f.txtRAS.Text)
					   ' The meter now reads another flow: the next cycle shows it.
					   BitConverter.GetBytes(-7.25).Reverse().ToArray().CopyTo(Inp, 8)
					   ' Velocity staying 1.234 shows that only the flow bytes changed.
					   Assert.True(WaitFor(Function() f.txtRyuryo.Text = "-7.25", 5))
					   Assert.Equal("1.234", f.txtRyusoku.Text)
				   Finally
					   flow.CopyTo(Inp, 8)
					   StopAndClose(f)
					   Directory.Delete(dir, True)
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

	<Fact>
	Public Sub ChartDrawsTheTwoChosenChannelsAndScrollsWhenFull()
		UI.Run(Sub()
				   Dim f = OpenMeasure()
				   Dim dir = NewDir()
				   Dim points As String = gtKeisoku_Disp.XScalePoint.sData
				   Try
					   ' Three points wide, through the scale dialog.
					   Dialogs.Run(Sub() f.cmdConfScale.PerformClick(), New Action(Of Form)(Sub(c)
																							 ' Sets the point count in XScalePoint; the old value
																							 ' was saved before the Try and is restored in
																							 ' Finally.
																							 CType(c, frmConfScale).PointText.Text = "3"
																							 CType(c, frmConfScale).cmdSettei.PerformClick()
																						 End Sub))
					   StartMeasure(f, Path.Combine(dir, "run.csv"))
					   ' Three points kept while the third X has reached at least 4 shows that
					   ' older points were dropped rather than the chart just filling.
					   Assert.True(WaitFor(Function() Series(f, 0).X.Count = 3 AndAlso Series(f, 0).X(2) >= 4, 10))
					   Assert.Equal(3, Series(f, 1).X.Count)
					   ' The third argument compares to 3 decimal places.
					   Assert.Equal(38.456, Series(f, 0).Y(0), 3)
					   Assert.Equal(1.234, Series(f, 1).Y(0), 3)
					   Assert.Equal("Flow rate[m3/h]", Series(f, 0).Label)
					   Assert.Equal("Velocity[m/s]", Series(f, 1).Label)
					   ' The X axis shows the last three points.
					   Dim lastX As Double = Series(f, 0).X(2)
					   ' A window one step past the last point: with lastX = 5, Max is 6 and Min
					   ' is 3, so X 3, 4 and 5 are shown.
					   Assert.Equal(lastX + 1, f.C1Chart1.ChartArea.AxisX.Max)
					   Assert.Equal(lastX - 2, f.C1Chart1.ChartArea.AxisX.Min)
				   Finally
					   StopAndClose(f)
					   gtKeisoku_Disp.XScalePoint.sData = points
					   Directory.Delete(dir, True)
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

	<Fact>
	Public Sub CsvLogHoldsOneRowPerCycleUntilStop()
		UI.Run(Sub()
				   Dim f = OpenMeasure()
				   Dim dir = NewDir()
				   Try
					   StartMeasure(f, Path.Combine(dir, "run.csv"))
					   Assert.True(WaitFor(Function() Series(f, 0).X.Count >= 3, 10))
					   f.Stop_Renamed.PerformClick()
					   Assert.True(f.Start.Enabled)
					   Assert.False(f.Stop_Renamed.Enabled)
					   ' Start is back at once, but the timer may run one more tick before it
					   ' stops.
					   Assert.True(WaitFor(Function() Not f.CycleTimer.Enabled, 5))
					   Assert.Contains("Measurement stopped.", f.StatusBar2.Items(0).Text)
					   Dim cycles As Integer = Series(f, 0).X.Count
					   ' After a further 1.5 s the count is unchanged, so no cycle ran after Stop.
					   WaitFor(Function() False, 1.5)
					   Assert.Equal(cycles, Series(f, 0).X.Count)
					   Dim files = Directory.GetFiles(dir)
					   Assert.Single(files)
					   ' The file gets the chosen name with 14 digits and _001 added.
					   Assert.Matches("run\d{14}_001\.csv$", files(0))
					   Dim lines = File.ReadAllLines(files(0))
					   Assert.Equal("<CSV file>", lines(0))
					   Assert.StartsWith("Date/Time,'Velocity[m/s],'Flow rate[m3/h],", lines(1))
					   ' Two header lines plus one row per cycle: 3 cycles give 5 lines. The CSV
					   ' puts velocity before flow, unlike the chart's series order.
					   Assert.Equal(2 + cycles, lines.Length)
					   For Each row In lines.Skip(2)
						   ' Every row is the same because Inp isn't changed in this test.
						   Assert.Matches("^\d{4}/\d\d/\d\d \d\d:\d\d:\d\d,1\.234,38\.456,41\.2,12345\.678,0,12,4,12\.5,25,987\.654,0,60\.2,45\.1,15\.1,'0{32}$", row)
					   Next
				   Finally
					   StopAndClose(f)
					   Directory.Delete(dir, True)
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

	<Fact>
	Public Sub StartNeedsAChannelAndTheCsvNameNotTheSettingsFile()
		UI.Run(Sub()
				   Dim f = OpenMeasure()
				   Dim dir = NewDir()
				   Dim ini As String = INI_FILENAME
				   Try
					   ' The settings file's name is refused and Start stays off.
					   INI_FILENAME = Path.Combine(dir, "settings.ini")
					   ' The second answer, OK, dismisses the refusal message.
					   Dim d = Dialogs.Run(Sub() f.SaveCSV.PerformClick(), INI_FILENAME, DialogResult.OK)
					   Assert.Equal({"This file name cannot be used. Choose another file name."}, d.Messages.ToArray())
					   Assert.False(f.Start.Enabled)
					   ' With a file but no channel chosen, Start does nothing.
					   Dialogs.Run(Sub() f.SaveCSV.PerformClick(), Path.Combine(dir, "run.csv"))
					   ' No channel was picked in this test, so Start must leave the timer off.
					   f.Start.PerformClick()
					   Assert.False(f.CycleTimer.Enabled)
					   ' No CSV file may have been created either.
					   Assert.Empty(Directory.GetFiles(dir))
				   Finally
					   INI_FILENAME = ini
					   StopAndClose(f)
					   Directory.Delete(dir, True)
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

	<Fact>
	Public Sub ScaleStartsFromTheSettingsAndChangesTheYRange()
		UI.Run(Sub()
				   Dim ini As String = Path.GetTempFileName()
				   Dim shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DORVALIN.ini")
				   Dim f As Form9 = Nothing
				   Try
					   StartProgram()
					   ' A temporary settings file with only a KEISOKU section; Finally loads the
					   ' shipped DORVALIN.ini again.
					   File.WriteAllText(ini, "[KEISOKU]" & vbCrLf & "YMAX=80" & vbCrLf & "YMIN=-20" & vbCrLf & "CYCLE=2" & vbCrLf & "POINT=40" & vbCrLf)
					   SetUpData(ini, 0)
					   f = OpenMeasure()
					   Assert.Equal(-20.0, f.C1Chart1.ChartArea.AxisY.Min)
					   Assert.Equal(80.0, f.C1Chart1.ChartArea.AxisY.Max)
					   ' POINT=40 gives an X range 40 points wide.
					   Assert.Equal(40.0, f.C1Chart1.ChartArea.AxisX.Max)
					   Dim shown As String = ""
					   Dialogs.Run(Sub() f.cmdConfScale.PerformClick(), New Action(Of Form)(Sub(c)
																							 Dim s = CType(c, frmConfScale)
																							 shown = s.Max.Text & " " & s.Min.Text & " " & s.Cycle.Text & " " & s.PointText.Text
																							 s.Max.Text = "500" : s.Min.Text = "-50"
																							 s.cmdSettei.PerformClick()
																						 End Sub))
					   ' The dialog opens showing the loaded max, min, cycle and point values.
					   Assert.Equal("80 -20 2 40", shown)
					   Assert.Equal("500", gtKeisoku_Disp.YScaleMax.sData)
					   Assert.Equal("-50", gtKeisoku_Disp.YScaleMin.sData)
					   Assert.Equal(-50.0, f.C1Chart1.ChartArea.AxisY.Min)
					   Assert.Equal(500.0, f.C1Chart1.ChartArea.AxisY.Max)
				   Finally
					   If f IsNot Nothing Then f.Close()
					   SetUpData(shipped, 0)
					   File.Delete(ini)
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

	<Fact>
	Public Sub ScaleDialogRefusesBadEntriesWithItsMessageAndCancelKeepsTheSettings()
		UI.Run(Sub()
				   Dim f = OpenMeasure()
				   Dim before As String = gtKeisoku_Disp.YScaleMax.sData & " " & gtKeisoku_Disp.XScaleCycle.sData
				   Try
					   ' Each bad entry is left (focus moves on) and gets the form's message; Cancel closes.
					   Dim d = Dialogs.Run(Sub() f.cmdConfScale.PerformClick(), New Action(Of Form)(Sub(c)
																											   Dim s = CType(c, frmConfScale)
																											   ' The dialog is modal, so the edits are queued with
																											   ' BeginInvoke to run once it is up. Moving focus to
																											   ' another box runs the check on the box just left.
																											   c.BeginInvoke(New MethodInvoker(Sub()
																																				   s.Max.Focus() : s.Max.Text = "" : s.Min.Focus()
																																				   ' An empty box and "1a" each give the number
																																				   ' message; 999 then passes without a message.
																																				   s.Max.Text = "1a" : s.Min.Focus()
																																				   s.Max.Text = "999"
																																				   ' A cycle of 0 gives the range message; each of the
																																				   ' three OK answers dismisses one message.
																																				   s.Cycle.Focus() : s.Cycle.Text = "0" : s.Min.Focus()
																																				   s.Cycle.Text = "5"
																																				   s.cmdCancel.PerformClick()
																																			   End Sub))
																										   End Sub), DialogResult.OK, DialogResult.OK, DialogResult.OK)
					   Assert.Equal({"Please enter a number.", "Please enter a number.", "The value is out of the allowed range."}, d.Messages.ToArray())
					   Assert.False(App.frmConfScale.Visible)
					   ' Cancel keeps the YMAX and cycle settings even though 999 and 5 were
					   ' typed.
					   Assert.Equal(before, gtKeisoku_Disp.YScaleMax.sData & " " & gtKeisoku_Disp.XScaleCycle.sData)
				   Finally
					   f.Close()
				   End Try
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

End Class

' The main window's own jobs: the version box, Exit with the settings saved, the sensor spacing calculator and the
' service mode's firmware download (frmMssg before the start's device exchange).
Imports System.Reflection

Public Class MainWindowTests

	Private Shared ReadOnly IniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DORVALIN.ini")

	Private Shared Function Ini(ByVal section As String, ByVal key As String) As String
		Dim buf As String = New String(Chr(0), 255)
		GetPrivateProfileString(section, key, "", buf, 255, IniFile)
		Return CutStringTail(buf)
	End Function

	Private Shared Sub Click(ByVal c As Control)
		GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
	End Sub

	<Fact>
	Public Sub VersionBoxShowsTheVersionAndClosesOnThePicture()
		UI.Run(Sub()
				   StartProgram()
				   Dim v As Version = GetType(frmSplashScreen).Assembly.GetName().Version
				   ' Twice: the box opens again after the picture closed it, and the main window takes clicks again.
				   For i As Integer = 1 To 2
					   Dim seen As String = Nothing, bar As Boolean = True
					   Dim d = Dialogs.Run(Sub() App.MDIForm1.versionInfo.PerformClick(),
										   New Action(Of Form)(Sub(f)
																   Dim s = CType(f, frmSplashScreen)
																   seen = s.Version.Text
																   bar = s.ProgressBar1.Visible Or s.lblStatusMsg.Visible
																   Click(s.PictureBox1)
															   End Sub))
					   ' S081 with English settings (LANG=1) is the "E" variant.
					   Assert.Equal(String.Format("Version {0}.{1}{2}.{3}E", v.Major, v.Minor, v.Build, v.Revision), seen)
					   Assert.False(bar)
					   Assert.Empty(d.Messages)
					   Assert.True(App.MDIForm1.Visible And App.MDIForm1.Enabled)
				   Next
			   End Sub)
	End Sub

	<Fact>
	Public Sub ExitAsksThenSavesTheSettingsAndCloses()
		Dim saved() As Byte = File.ReadAllBytes(IniFile)
		Try
			UI.Run(Sub()
					   StartProgram()
					   Errors.Clear()
					   Dim d = Dialogs.Run(Sub() App.MDIForm1.CmdEnd.PerformClick(), DialogResult.Cancel)
					   Assert.Equal({"Exit the program?"}, d.Messages.ToArray())
					   Assert.True(App.MDIForm1.Visible)

					   gtKeisoku_Disp.YScaleMax.sData = "250"
					   d = Dialogs.Run(Sub() App.MDIForm1.CmdEnd.PerformClick(), DialogResult.OK)
					   Assert.Equal(1, d.Messages.Count)
					   Assert.False(App.MDIForm1.Visible)
					   Assert.Equal("250", Ini("KEISOKU", "YMAX"))
					   Assert.Equal("19200", Ini("COMM", "SPEED"))
					   Assert.Equal("1", Ini("SYSTEM", "LANG"))
					   Assert.Equal("0", Ini("UNIT", "UNIT"))

					   ' The next start loads them.
					   gtKeisoku_Disp.YScaleMax.sData = ""
					   StartProgram()
					   Assert.Equal("250", gtKeisoku_Disp.YScaleMax.sData)
					   Assert.Empty(Errors)
				   End Sub)
		Finally
			File.WriteAllBytes(IniFile, saved)
			gtKeisoku_Disp.YScaleMax.sData = "100"
		End Try
	End Sub

	<Fact>
	Public Sub CalculatorOpensFromTheMenuAndComputesTheSpacing()
		UI.Run(Sub()
				   StartProgram()
				   App.MDIForm1.calcSensorSpacing.PerformClick()
				   Dim c As frmCalc = App.frmCalc
				   Try
					   Assert.True(c.Visible)
					   Assert.Equal("Sensor spacing calculation", App.MDIForm1.calcSensorSpacing.Text)
					   Assert.Equal("Carbon steel", c.PIPE_MATERIALCombo.Text)
					   Assert.Equal("Water", c.KIND_OF_FLUIDCombo.Text)
					   Assert.Equal("None", c.LINING_MATERIALCombo.Text)
					   c.OUTER_DIAMETERText.Text = "114.3"
					   c.WALL_THICKNESSText.Text = "6"
					   Dim d = Dialogs.Run(Sub() c.ExecuteCalc.PerformClick())
					   Assert.Empty(d.Messages)
					   ' FLD12 (42 deg wedge at 2500 m/s, length 5.58, offset 16.4), V mount, steel 3000 m/s, water 1440 m/s:
					   ' 2 * (5.58 + 6 * tan(asin(3000/2500 sin 42)) + 102.3 * tan(asin(1440/2500 sin 42))) - 2 * 16.4 = 79.985
					   Assert.Equal("79.98", c.txtResult1Text.Text)
				   Finally
					   c.Close()
				   End Try
			   End Sub)
	End Sub

	<Fact>
	Public Sub CalculatorFieldsRefuseTextAndOutOfRange()
		UI.Run(Sub()
				   StartProgram()
				   App.MDIForm1.calcSensorSpacing.PerformClick()
				   Dim c As frmCalc = App.frmCalc
				   Try
					   c.OUTER_DIAMETERText.Text = "abc"
					   Dim d = Dialogs.Run(Sub()
											   c.OUTER_DIAMETERText.Focus()
											   c.WALL_THICKNESSText.Focus()
										   End Sub)
					   Assert.Equal({"Please enter a number."}, d.Messages.ToArray())
					   c.OUTER_DIAMETERText.Text = "7000"
					   d = Dialogs.Run(Sub()
										   c.OUTER_DIAMETERText.Focus()
										   c.WALL_THICKNESSText.Focus()
									   End Sub)
					   Assert.Equal({"The value is out of the allowed range."}, d.Messages.ToArray())
				   Finally
					   c.Close()
				   End Try
			   End Sub)
	End Sub

	' With USER=Service in DORVALIN.ini, starts the program as UI.StartProgram does and answers frmMssg (click is the
	' button's name) and then the dialogs it opens; returns when the splash has closed.
	Private Shared Function StartInServiceMode(ByVal click As String, ByVal ParamArray answers() As Object) As Dialogs
		If App.MDIForm1.Visible Then App.MDIForm1.Close()
		WritePrivateProfileString("SYSTEM", "USER", "Service", IniFile)
		Splash_Flag = 0
		' Mono's file dialog otherwise opens on the folder it last saw (shared by all runs), warning first when it is gone.
		App.frmMssg.OpenFileDialog1.InitialDirectory = Path.GetTempPath()
		Dim mssg As New Action(Of Form)(Sub(f) f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls(click), Button).PerformClick)))
		Return Dialogs.Run(Sub()
							   Dim s As frmSplashScreen = App.frmSplashScreen
							   s.Show()
							   Assert.True(WaitFor(Function() s.IsDisposed), "the splash did not close")
						   End Sub, New Object() {mssg}.Concat(answers).ToArray())
	End Function

	<Fact>
	Public Sub ServiceModeDownloadRunsTheLoaderOnTheFile()
		Dim saved() As Byte = File.ReadAllBytes(IniFile)
		Dim good As String = Path.Combine(Path.GetTempPath(), "firmware.abs")
		' Reading /proc/self/mem from its start fails: a file the loader can't read.
		Dim bad As String = "/proc/self/mem"
		Dim loader As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "maint.exe")
		File.WriteAllBytes(good, {1, 2, 3})
		Try
			UI.Run(Sub()
					   Errors.Clear()
					   Dim d = StartInServiceMode("cmdDown", good, DialogResult.OK)
					   Assert.Equal({"The download finished successfully."}, d.Messages.ToArray())
					   Assert.False(App.MDIForm1.Visible)
					   d = StartInServiceMode("cmdDown", bad, DialogResult.OK)
					   Assert.Equal({"A write error occurred during the download."}, d.Messages.ToArray())
					   File.Move(loader, loader & ".away")
					   Try
						   d = StartInServiceMode("cmdDown", good, DialogResult.OK)
					   Finally
						   File.Move(loader & ".away", loader)
					   End Try
					   Assert.Equal({"The download failed."}, d.Messages.ToArray())
					   Assert.Empty(Errors)
				   End Sub)
		Finally
			File.WriteAllBytes(IniFile, saved)
			USER_INFO = Ini("SYSTEM", "USER")
			File.Delete(good)
		End Try
	End Sub

	<Fact>
	Public Sub ServiceModeLoaderCarriesOnWithTheStartAndCancelEndsIt()
		Dim saved() As Byte = File.ReadAllBytes(IniFile)
		Try
			UI.Run(Sub()
					   ' The device's language (1) is read only after frmMssg.
					   LANG_FLAG = -1
					   Dim d = StartInServiceMode("cmdDown", CStr(Nothing))
					   Assert.Empty(d.Messages)
					   Assert.False(App.MDIForm1.Visible)
					   Assert.Equal(-1, LANG_FLAG)
					   d = StartInServiceMode("cmdLoader")
					   Assert.Empty(d.Messages)
					   Assert.True(App.MDIForm1.Visible)
					   Assert.Equal(1, LANG_FLAG)
				   End Sub)
		Finally
			File.WriteAllBytes(IniFile, saved)
			USER_INFO = Ini("SYSTEM", "USER")
		End Try
	End Sub

End Class

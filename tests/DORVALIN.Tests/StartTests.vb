' The start: the splash's device exchange and the main window it opens.
Public Class StartTests

	<Fact>
	Public Sub SplashTakesLanguageAndUnitsFromTheDevice()
		UI.Run(Sub()
				   StartProgram()
				   ' The splash's device exchange once more, as at a start, so what other tests set doesn't count.
				   LANG_FLAG = -1 : UNIT_FLAG = -1 : Splash_Flag = 0
				   App.frmSplashScreen.Show()
				   Assert.True(WaitFor(Function() App.frmSplashScreen.IsDisposed OrElse Not App.frmSplashScreen.Visible))
				   ' The example image holds language 1 (English) at 0x0350 and unit system 0 (metric) at 0x0126.
				   Assert.Equal(1, LANG_FLAG)
				   Assert.Equal(0, UNIT_FLAG)
				   Assert.Equal("English", App.MDIForm1.StatusBar1.Items(1).Text)
				   Assert.Equal("Metric", App.MDIForm1.StatusBar1.Items(2).Text)
				   Assert.Equal("Measure", App.MDIForm1.CmdMeasure.Text)
				   Assert.True(App.MDIForm1.CmdRange.Visible)
			   End Sub)
	End Sub

	<Fact>
	Public Sub EachMainButtonOpensItsScreen()
		UI.Run(Sub()
				   StartProgram()
				   Dim screens As New Dictionary(Of Button, Form) From {
					   {App.MDIForm1.CmdMeasure, App.Form9}, {App.MDIForm1.CmdLogger, App.frmLogger}, {App.MDIForm1.CmdSiteSetUp, App.frmSiteSetting},
					   {App.MDIForm1.CmdRange, App.Form2}, {App.MDIForm1.CmdFlowVelocity, App.form10}, {App.MDIForm1.CmdSystemSet, App.frmSystem},
					   {App.MDIForm1.CmdMaintenance, App.frmMaintenance}}
				   Errors.Clear()
				   For Each b In screens.Keys
					   Dim d = Dialogs.Run(Sub() b.PerformClick())
					   WaitFor(Function() False, 0.3)
					   Assert.Empty(d.Messages)
					   Assert.True(screens(b).Visible, b.Text)
				   Next
				   Assert.Empty(Errors)
			   End Sub)
	End Sub

End Class

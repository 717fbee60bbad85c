' The Logger screen (frmLogger): list the meter's logger records and download one into a file on its BackgroundWorker.
Imports System.Linq
Imports System.Reflection
Imports System.Threading

Public Class LoggerTests

	' Record 2 of the example image (stubs/device.txt): a header and 150 lines, 5136 bytes, more than one 4 KB chunk.
	Private Shared ReadOnly Record2 As String = "Date,Time,Flow[m3/h],Velocity[m/s]" & vbCrLf &
		String.Concat(Enumerable.Repeat("2024/05/02,09:30:00,12.345,0.456" & vbCrLf, 150))

	' The device stand-in's lock. While the UI thread holds it, the download worker waits at its first request, so the
	' test can act on the progress form before the (otherwise instant) download ends; the UI thread's own requests pass.
	Private Shared ReadOnly DeviceGate As Object = GetType(SiUSBXp).GetField("Gate", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)

	' Opens the screen from the main window with its boxes and list cleared.
	Private Shared Function OpenLogger() As frmLogger
		StartProgram()
		If Not App.frmLogger.Visible Then App.MDIForm1.CmdLogger.PerformClick()
		Assert.True(WaitFor(Function() App.frmLogger.Visible AndAlso App.frmLogger.ReadParameter.Enabled, 5), "the Logger screen did not open")
		App.frmLogger.CmdLogClear.PerformClick()
		Errors.Clear()
		Return App.frmLogger
	End Function

	' The first Read fills the list from record 1; then the user picks record 2 and the file.
	Private Shared Sub PickRecord2(ByVal f As frmLogger, ByVal file As String)
		Dim d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
		Assert.Empty(d.Messages)
		Assert.Equal(2, f.lstLoggerList.Items.Count)
		f.lstLoggerList.SelectedIndex = 1
		Assert.Equal("2", f.txtLoggerNum.Text)
		If file <> "" Then Dialogs.Run(Sub() f.cmdSaveFile.PerformClick(), file)
		Assert.Equal(file, f.txtSaveFile.Text)
	End Sub

	' Clicks Read with the worker held at the device; the answers go to the dialogs in order, the progress form's being
	' Release(...).
	Private Shared Function Download(ByVal f As frmLogger, ByVal ParamArray answers() As Object) As Dialogs
		Monitor.Enter(DeviceGate)
		Try
			Return Dialogs.Run(Sub() f.ReadParameter.PerformClick(), answers)
		Finally
			If Monitor.IsEntered(DeviceGate) Then Monitor.Exit(DeviceGate)
		End Try
	End Function

	' The progress form's answer: act on it, then let the worker go.
	Private Shared Function Release(ByVal onProgress As Action(Of frmProgress)) As Action(Of Form)
		Return Sub(p)
				   onProgress(CType(p, frmProgress))
				   Monitor.Exit(DeviceGate)
			   End Sub
	End Function

	' Holding 03A8, the logger command word (FFFF = idle), through the program's own request.
	Private Shared Function LoggerCommand() As Integer
		Dim q(7) As Byte, r(6) As Byte
		q(0) = CByte(gstrCommStaitionNo) : q(1) = 3 : q(2) = 3 : q(3) = &HA8 : q(5) = 1
		Assert.True(Device_Open() AndAlso execProcess(q, 7, r, 6))
		Device_Close()
		Return r(3) * 256 + r(4)
	End Function

	' The screen is back: its buttons and the main window's usable again, nothing left talking to the device.
	Private Shared Sub AssertScreenBack(ByVal f As frmLogger)
		Assert.True(f.Visible)
		Assert.True(f.ReadParameter.Enabled)
		Assert.True(f.cmdLoggerList.Enabled)
		Assert.True(App.MDIForm1.CmdMeasure.Enabled)
		Assert.True(App.MDIForm1.CmdEnd.Enabled)
		Assert.False(gblnUnderComm)
		Assert.False(f.BackgroundWorker1.IsBusy)
		Assert.Equal(&HFFFF, LoggerCommand())
		Assert.Empty(Errors)
	End Sub

	Private Shared Sub CloseLogger()
		App.MDIForm1.CmdLogger.PerformClick()
		Assert.True(WaitFor(Function() Not App.frmLogger.Visible, 5))
	End Sub

	<Fact>
	Public Sub ListShowsTheRecordNames()
		UI.Run(Sub()
				   Dim f = OpenLogger()
				   f.txtSetLoggerNum.Text = "1"
				   Dim d = Dialogs.Run(Sub() f.cmdLoggerList.PerformClick())
				   Assert.Empty(d.Messages)
				   Assert.Equal("2", f.txtSetLogger.Text)
				   ' Record 2's name fills all 30 bytes of the name field.
				   Assert.Equal({"PUMP_A 2024/05/01 08:00", "TANK_2 2024/05/02 09:30 LINE_B"}, f.lstLoggerList.Items.Cast(Of String)().ToArray())
				   Assert.Equal("1", f.txtLoggerNum.Text)
				   AssertScreenBack(f)
				   CloseLogger()
			   End Sub)
	End Sub

	<Fact>
	Public Sub DownloadWritesTheChosenRecordToTheFile()
		Dim file As String = Path.Combine(Path.GetTempPath(), "logger_download.csv")
		Try
			UI.Run(Sub()
					   Dim f = OpenLogger()
					   PickRecord2(f, file)
					   ' An existing file is replaced once the user agrees, not appended to.
					   System.IO.File.WriteAllText(file, "old data")
					   Dim sizeShown As String = Nothing, fromWorker As String = Nothing
					   Dim uiThread = Thread.CurrentThread
					   Dim status As EventHandler = Sub(s, e) If Thread.CurrentThread IsNot uiThread Then fromWorker = CType(s, ToolStripItem).Text
					   AddHandler App.MDIForm1.StatusBar1.Items(0).TextChanged, status
					   Dim d As Dialogs
					   Try
						   d = Download(f, DialogResult.OK, Release(Sub(p) sizeShown = p.Label1.Text))
					   Finally
						   RemoveHandler App.MDIForm1.StatusBar1.Items(0).TextChanged, status
					   End Try
					   Assert.Equal({"The file already exists. Overwrite it?"}, d.Messages)
					   Assert.Equal("Data size : 6 KB/Estimated time : 5 s", sizeShown)
					   Assert.Equal(Record2, System.IO.File.ReadAllText(file))
					   ' The worker changes the main window's status only through the screen's own thread.
					   Assert.Null(fromWorker)
					   Assert.EndsWith("Logger data reading finished. ", App.MDIForm1.StatusBar1.Items(0).Text)
					   AssertScreenBack(f)
					   CloseLogger()
				   End Sub)
		Finally
			System.IO.File.Delete(file)
		End Try
	End Sub

	<Fact>
	Public Sub CancelStopsTheDownloadAfterItsChunk()
		Dim file As String = Path.Combine(Path.GetTempPath(), "logger_cancel.csv")
		System.IO.File.Delete(file)
		Try
			UI.Run(Sub()
					   Dim f = OpenLogger()
					   PickRecord2(f, file)
					   Dim d = Download(f, Release(Sub(p) p.cmdCancel.PerformClick()))
					   Assert.Empty(d.Messages)
					   ' The chunk under way when cancel was pressed is kept; the rest is not read.
					   Assert.Equal(Record2.Substring(0, 4096), System.IO.File.ReadAllText(file))
					   Assert.EndsWith("Logger data download cancelled. ", App.MDIForm1.StatusBar1.Items(0).Text)
					   AssertScreenBack(f)
					   CloseLogger()
				   End Sub)
		Finally
			System.IO.File.Delete(file)
		End Try
	End Sub

	<Fact>
	Public Sub WithoutAFileNothingIsRead()
		UI.Run(Sub()
				   Dim f = OpenLogger()
				   PickRecord2(f, "")
				   Dim d = Dialogs.Run(Sub() f.ReadParameter.PerformClick())
				   ' The code shows no message here: it only goes back to the list's first record.
				   Assert.Empty(d.Messages)
				   Assert.Null(f.mfrmProgress)
				   Assert.Equal(0, f.lstLoggerList.SelectedIndex)
				   Assert.EndsWith("Logger data reading finished. ", App.MDIForm1.StatusBar1.Items(0).Text)
				   AssertScreenBack(f)
				   CloseLogger()
			   End Sub)
	End Sub

	<Fact>
	Public Sub DeviceNotReadyForTheWorkerShowsTheMessageAndResetsIt()
		Dim file As String = Path.Combine(Path.GetTempPath(), "logger_busy.csv")
		System.IO.File.Delete(file)
		Try
			UI.Run(Sub()
					   Dim f = OpenLogger()
					   PickRecord2(f, file)
					   ' Before the worker's first request the meter is left waiting for a record number (FFFC), not idle.
					   Dim d = Download(f, Release(Sub(p)
													   Dim q(7) As Byte, r(7) As Byte
													   q(0) = CByte(gstrCommStaitionNo) : q(1) = 6 : q(2) = 3 : q(3) = &HA8 : q(4) = &H80 : q(5) = 3
													   Device_Open()
													   execProcess(q, 7, r, 7)
												   End Sub), DialogResult.OK)
					   Assert.Equal({"Logger data could not be read."}, d.Messages)
					   Assert.False(System.IO.File.Exists(file))
					   AssertScreenBack(f)
					   CloseLogger()
				   End Sub)
		Finally
			System.IO.File.Delete(file)
		End Try
	End Sub

End Class

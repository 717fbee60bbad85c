' The settings file (DORVALIN.ini): Module1's loader and writer through the INI functions.
Public Class SettingsTests

	''' <summary>
	''' The settings must survive a full write and reload: every value is changed, saved, wiped in
	''' memory and then read back from the same file.
	''' </summary>
	<Fact>
	Public Sub SavedSettingsLoadBack()
		' GetTempFileName creates an empty file, so the first SetUpData reads a file with no keys;
		' the test expects station "1" from that empty file.
		Dim file As String = Path.GetTempFileName()
		Try
			SetUpData(file, 0)
			Assert.Equal(file, INI_FILENAME)
			Assert.Equal("1", gstrCommStaitionNo)
			INI_LANG_FLAG = 0 : USER_INFO = "Service" : gstrCommStaitionNo = "7" : gintRetryNo = 3
			gtKeisoku_Disp.YScaleMax.sData = "250" : UNIT_FLAG = 1
			PutUpData(file)
			PutUpUnit(file)
			' Each global is set to something other than what was saved, so the checks below can
			' only pass if the values came from the file.
			INI_LANG_FLAG = 1 : USER_INFO = "" : gstrCommStaitionNo = "" : gintRetryNo = 0
			gtKeisoku_Disp.YScaleMax.sData = "" : UNIT_FLAG = 0
			SetUpData(file, 0)
			SetUpUnit(file)
			Assert.Equal(0, INI_LANG_FLAG)
			Assert.Equal("Service", USER_INFO)
			Assert.Equal("7", gstrCommStaitionNo)
			Assert.Equal(3, gintRetryNo)
			Assert.Equal("250", gtKeisoku_Disp.YScaleMax.sData)
			Assert.Equal(1, UNIT_FLAG)
		Finally
			System.IO.File.Delete(file)
			' Reloading the shipped file puts INI_FILENAME and the globals back to the shipped
			' settings, so later tests don't see this test's values.
			Dim shipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DORVALIN.ini")
			SetUpData(shipped, 0)
			SetUpUnit(shipped)
		End Try
	End Sub

	<Fact>
	Public Sub ShippedSettingsStartAsPlainUserInEnglish()
		Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DORVALIN.ini")
		SetUpData(file, 0)
		Assert.Equal(1, INI_LANG_FLAG)
		Assert.NotEqual("Standard", USER_INFO)
		' YScaleMax is kept as text, so it is compared as a number and any spelling of 100 passes.
		Assert.Equal(100.0, CDbl(gtKeisoku_Disp.YScaleMax.sData))
	End Sub

End Class

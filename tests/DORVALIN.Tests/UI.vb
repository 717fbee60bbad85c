' Test helper: every test's forms live on one UI thread with a message loop, as in the program, so the program's
' default form instances (which are per thread) stay the same from test to test.
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module UI
	Private host As Control
	''' <summary>Exceptions that escaped to the UI thread's message loop (the program's unhandled errors).</summary>
	Public ReadOnly Errors As New List(Of Exception)

	' The program's default form instances (My.Forms of DORVALIN) on the UI thread.
	Friend ReadOnly Property App As Global.DORVALIN.My.MyProject.MyForms
		Get
			Return Global.DORVALIN.My.MyProject.Forms
		End Get
	End Property

	''' <summary>Runs action on the UI thread and waits for it; an exception (a failed Assert too) comes back here.</summary>
	Public Sub Run(ByVal action As Action)
		If host Is Nothing Then
			' Mono's file dialog opens in the last folder it saved, else on the desktop folder; a missing one shows a
			' message box before the dialog. Start from an existing desktop folder.
			System.IO.File.Delete(System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".mono", "mwf_config"))
			System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
			Dim ready As New ManualResetEvent(False)
			Dim t As New Thread(Sub()
									AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
									host = New Control()
									host.CreateControl()
									ready.Set()
									Application.Run()
								End Sub)
			t.IsBackground = True
			t.SetApartmentState(ApartmentState.STA)
			t.Start()
			ready.WaitOne()
		End If
		Dim failure As ExceptionDispatchInfo = Nothing
		host.Invoke(Sub()
						Try
							action()
						Catch ex As Exception
							failure = ExceptionDispatchInfo.Capture(ex)
						End Try
					End Sub)
		If failure IsNot Nothing Then failure.Throw()
	End Sub

	''' <summary>Pumps messages until done() holds, for at most the given seconds.</summary>
	Public Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 20) As Boolean
		Dim until As Date = Date.Now.AddSeconds(seconds)
		Do Until done()
			If Date.Now > until Then Return False
			Application.DoEvents()
			Thread.Sleep(10)
		Loop
		Return True
	End Function

	''' <summary>Closes the screens of type T that another test left open (loaded for that test's user).</summary>
	Public Sub CloseLeftOpen(Of T As Form)()
		For Each shown As Form In Application.OpenForms.OfType(Of T)().ToArray()
			Dialogs.Run(Sub() shown.Close())
		Next
	End Sub

	''' <summary>Starts the program as a user does, once: the splash reads DORVALIN.ini, talks to the device and opens MDIForm1.</summary>
	Public Sub StartProgram()
		If App.MDIForm1.Visible Then Return
		Splash_Flag = 0
		App.frmSplashScreen.Show()
		Assert.True(WaitFor(Function() App.MDIForm1.Visible), "the main window did not open")
	End Sub
End Module

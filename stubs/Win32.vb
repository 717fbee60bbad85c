' Stand-ins for the Windows DLL calls that DORVALIN declares (kernel32, user32, winmm), which do not exist under Mono.
' Each keeps the name and parameters of the Declare it replaces; string buffers are ByRef and get the text plus Chr(0).
' The INI calls, the clock calls and the process calls do the real work; the window-menu calls are a plain stand-in.
Imports System.IO
Imports System.Reflection

Public Module Win32

	' A path as the program writes it (backslashes) made usable on this system.
	Private Function LocalPath(ByVal name As String) As String
		If Path.DirectorySeparatorChar <> "\"c Then name = name.Replace("\"c, Path.DirectorySeparatorChar)
		Return name
	End Function

	' Puts text into a caller's buffer as the API does: text plus Chr(0), the buffer's length kept.
	Private Function FillBuffer(ByRef buffer As String, ByVal text As String, ByVal size As Integer) As Integer
		If buffer Is Nothing Then buffer = ""
		If size > buffer.Length Then size = buffer.Length
		If size <= 0 Then Return 0
		If text.Length > size - 1 Then text = text.Substring(0, size - 1)
		buffer = text & ChrW(0) & buffer.Substring(text.Length + 1)
		Return text.Length
	End Function

	'----- kernel32: INI files -----
	Private Function IniLines(ByVal file As String) As List(Of String)
		file = LocalPath(file)
		If Not System.IO.File.Exists(file) Then Return New List(Of String)
		Return New List(Of String)(System.IO.File.ReadAllLines(file))
	End Function

	' Index of the key's line within the section, the section's header line, and the section's last line.
	Private Function FindKey(ByVal lines As List(Of String), ByVal section As String, ByVal key As String, ByRef header As Integer, ByRef last As Integer) As Integer
		Dim inSection As Boolean = False
		header = -1 : last = -1
		For i As Integer = 0 To lines.Count - 1
			Dim t As String = lines(i).Trim()
			If t.StartsWith("[") AndAlso t.EndsWith("]") Then
				inSection = String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
				If inSection Then header = i : last = i
			ElseIf inSection Then
				If t <> "" Then last = i
				Dim eq As Integer = t.IndexOf("="c)
				If eq > 0 AndAlso String.Equals(t.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
			End If
		Next
		Return -1
	End Function

	Private Function ReadKey(ByVal section As String, ByVal key As String, ByVal file As String) As String
		Dim lines As List(Of String) = IniLines(file)
		Dim header, last As Integer
		Dim i As Integer = FindKey(lines, section, key, header, last)
		If i < 0 Then Return Nothing
		Return lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim()
	End Function

	Public Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
		Dim value As String = ReadKey(lpApplicationName, lpKeyName, lpFileName)
		If value Is Nothing Then value = If(lpDefault, "")
		Return FillBuffer(lpReturnedString, value, nSize)
	End Function

	Public Function GetPrivateProfileInt(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
		Dim value As String = ReadKey(lpApplicationName, lpKeyName, lpFileName)
		Dim n As Integer
		If value IsNot Nothing AndAlso Integer.TryParse(value, n) Then Return n
		Return nDefault
	End Function

	Public Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
		Dim lines As List(Of String) = IniLines(lpFileName)
		Dim header, last As Integer
		Dim i As Integer = FindKey(lines, lpApplicationName, lpKeyName, header, last)
		Dim line As String = lpKeyName & "=" & lpString
		If i >= 0 Then
			lines(i) = line
		ElseIf header >= 0 Then
			lines.Insert(last + 1, line)
		Else
			lines.Add("[" & lpApplicationName & "]")
			lines.Add(line)
		End If
		System.IO.File.WriteAllLines(LocalPath(lpFileName), lines)
		Return 1
	End Function

	'----- kernel32: paths -----
	Public Function GetShortPathName(ByVal lpszLongPath As String, ByRef lpszShortPath As String, ByVal cchBuffer As Integer) As Integer
		Return FillBuffer(lpszShortPath, lpszLongPath, cchBuffer)
	End Function

	Public Function GetTempPath(ByVal nBufferLength As Integer, ByRef lpBuffer As String) As Integer
		Return FillBuffer(lpBuffer, System.IO.Path.GetTempPath(), nBufferLength)
	End Function

	'----- kernel32 / winmm: clock -----
	Public Sub Sleep(ByVal dwMilliseconds As Integer)
		System.Threading.Thread.Sleep(dwMilliseconds)
	End Sub

	Public Function timeGetTime() As Integer
		Return Environment.TickCount
	End Function

	' Fills a SYSTEMTIME (wYear ... wMilliseconds fields) from the clock.
	Private Sub FillSystemTime(Of T As Structure)(ByRef st As T, ByVal d As Date)
		Dim boxed As ValueType = st ' not Object: VB would copy a boxed structure held in an Object at each use
		Dim values() As Integer = {d.Year, d.Month, CInt(d.DayOfWeek), d.Day, d.Hour, d.Minute, d.Second, d.Millisecond}
		Dim names() As String = {"wYear", "wMonth", "wDayOfWeek", "wDay", "wHour", "wMinute", "wSecond", "wMilliseconds"}
		For i As Integer = 0 To names.Length - 1
			GetType(T).GetField(names(i), BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(boxed, CShort(values(i)))
		Next
		st = DirectCast(boxed, T)
	End Sub

	Public Sub GetLocalTime(Of T As Structure)(ByRef lpSystemTime As T)
		FillSystemTime(lpSystemTime, Date.Now)
	End Sub

	Public Sub GetSystemTime(Of T As Structure)(ByRef lpSystemTime As T)
		FillSystemTime(lpSystemTime, Date.UtcNow)
	End Sub

	'----- kernel32: processes -----
	Private ReadOnly processes As New Dictionary(Of Integer, Process)
	Private nextHandle As Integer = 100

	Private Function NewHandle(ByVal p As Process) As Integer
		SyncLock processes
			nextHandle += 1
			processes(nextHandle) = p
			Return nextHandle
		End SyncLock
	End Function

	Private Function HandleProcess(ByVal h As Integer) As Process
		SyncLock processes
			Dim p As Process = Nothing
			processes.TryGetValue(h, p)
			Return p
		End SyncLock
	End Function

	' Starts the command line (program, then its arguments) and fills hProcess/hThread/dwProcessId of the information.
	Public Function CreateProcess(Of TStart As Structure, TInfo As Structure)(ByVal lpApplicationName As String, ByVal lpCommandLine As String, ByRef lpProcessAttributes As Long, ByRef lpThreadAttributes As Long, ByVal bInheritHandles As Integer, ByVal dwCreationFlags As Integer, ByVal lpEnvironment As Long, ByVal lpCurrentDriectory As String, ByRef lpStartupInfo As TStart, ByRef lpProcessInformation As TInfo) As Integer
		Dim cmd As String = lpCommandLine.Trim()
		Dim exe, args As String
		If cmd.StartsWith("""") Then
			exe = cmd.Substring(1, cmd.IndexOf(""""c, 1) - 1)
			args = cmd.Substring(exe.Length + 2).Trim()
		Else
			Dim sp As Integer = cmd.IndexOf(" "c)
			exe = If(sp < 0, cmd, cmd.Substring(0, sp))
			args = If(sp < 0, "", cmd.Substring(sp + 1).Trim())
		End If
		Dim p As Process
		Try
			p = Process.Start(New ProcessStartInfo(LocalPath(exe), args) With {.UseShellExecute = False})
		Catch ex As Exception
			Return 0
		End Try
		Dim h As Integer = NewHandle(p)
		Dim boxed As ValueType = lpProcessInformation
		Dim flags As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance
		GetType(TInfo).GetField("hProcess", flags).SetValue(boxed, h)
		GetType(TInfo).GetField("hThread", flags).SetValue(boxed, h)
		GetType(TInfo).GetField("dwProcessId", flags).SetValue(boxed, p.Id)
		lpProcessInformation = DirectCast(boxed, TInfo)
		Return 1
	End Function

	' 0 when the process has ended, 258 (WAIT_TIMEOUT) while it runs, -1 for an unknown handle.
	Public Function WaitForSingleObject(ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
		Dim p As Process = HandleProcess(hHandle)
		If p Is Nothing Then Return -1
		Return If(p.WaitForExit(Math.Max(dwMilliseconds, 0)), 0, 258)
	End Function

	' The exit code, or 259 (STILL_ACTIVE) while the process runs.
	Public Function GetExitCodeProcess(ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
		Dim p As Process = HandleProcess(hProcess)
		If p Is Nothing Then Return 0
		lpExitCode = If(p.HasExited, p.ExitCode, 259)
		Return 1
	End Function

	Public Function OpenProcess(ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
		Try
			Return NewHandle(Process.GetProcessById(dwProcessId))
		Catch ex As ArgumentException
			Return 0
		End Try
	End Function

	Public Function CloseHandle(ByVal hObject As Integer) As Integer
		SyncLock processes
			Return If(processes.Remove(hObject), 1, 0)
		End SyncLock
	End Function

	'----- user32: the window menu belongs to the window system; nothing changes here -----
	Public Function GetSystemMenu(ByVal hWnd As Integer, ByVal bRevert As Integer) As Integer
		Return hWnd
	End Function

	Public Function GetMenuString(ByVal hMenu As Integer, ByVal wIDItem As Integer, ByRef lpString As String, ByVal nMaxCount As Integer, ByVal wFlag As Integer) As Integer
		Return 0
	End Function

	Public Function ModifyMenu(ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer, ByVal wIDNewItem As Integer, ByVal lpString As String) As Integer
		Return 1
	End Function

	Public Function DrawMenuBar(ByVal hWnd As Integer) As Integer
		Return 1
	End Function

	Public Function DeleteMenu(ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
		Return 1
	End Function

End Module

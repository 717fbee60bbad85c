' Stand-in for the USB bridge DLL SiUSBXp (absent under Mono) and the flowmeter behind it: a Modbus RTU slave on a register image.
' Register image: the file named by the environment variable DORVALIN_DEVICE_IMAGE, else device.txt beside Stubs.dll; without one every
' register starts at 0. It is read once, on the first request. One item a line, "#" starts a comment; addresses and bytes are hex,
' site and record numbers and the repeat count n are decimal:
'   H addr bytes [*n]   holding space (functions 03, 06, 10h): the bytes from byte address addr on, written n times in a row
'   I addr bytes [*n]   input space (function 04), the same way
'   S site name         name of site 1-32 (up to 10 characters; a site without one is an empty slot)
'   R record name       name of logger record 1, 2, ... (up to 30 characters)
'   D record bytes [*n] data of that record, appended in file order; the logger download hands over exactly these bytes
Imports System.IO
Imports System.Runtime.CompilerServices

Public Module SiUSBXp

	Private ReadOnly Gate As New Object()
	Private Const OpenHandle As Integer = &H5A
	Private IsOpen As Boolean
	Private Reply() As Byte = New Byte() {}

	Public Function SI_GetNumDevices(ByRef NumDevices As Integer) As Short
		NumDevices = 1
		Return 0
	End Function

	Public Function SI_GetProductString(ByVal dwDeviceNum As Integer, ByRef lpvDeviceString As Byte, ByVal dwFlags As Integer) As Short
		Dim text() As Byte = System.Text.Encoding.ASCII.GetBytes("USB Flowmeter" & Chr(0))
		Unsafe.CopyBlock(lpvDeviceString, text(0), CUInt(text.Length))
		Return 0
	End Function

	Public Function SI_Open(ByVal dwDevice As Integer, ByRef cyHandle As Integer) As Short
		SyncLock Gate
			IsOpen = True
			cyHandle = OpenHandle
			Return 0
		End SyncLock
	End Function

	Public Function SI_Close(ByVal Handle As Integer) As Short
		SyncLock Gate
			IsOpen = False
			Reply = New Byte() {}
			Return 0
		End SyncLock
	End Function

	Public Function SI_SetBaudRate(ByVal Handle As Integer, ByVal dwBaudRate As Integer) As Short
		Return 0
	End Function

	Public Function SI_SetLineControl(ByVal Handle As Integer, ByVal Seter As Short) As Short
		Return 0
	End Function

	Public Function SI_SetFlowControl(ByVal Handle As Integer, ByVal bCTS As Byte, ByVal bRST As Byte, ByVal bDTR As Byte, ByVal bDSR As Byte, ByVal bDCD As Byte, ByVal XonXoff As Byte) As Short
		Return 0
	End Function

	Public Function SI_SetTimeouts(ByVal dwReadTimeout As Integer, ByVal dwWriteTimeout As Integer) As Short
		Return 0
	End Function

	Public Function SI_FlushBuffers(ByVal Handle As Integer, ByRef Trans As Byte, ByRef Receive As Byte) As Short
		SyncLock Gate
			If Receive <> 0 Then Reply = New Byte() {}
			Return 0
		End SyncLock
	End Function

	' One whole request goes to the meter; its reply waits in the queue and replaces any unread one. 1 is SI_INVALID_HANDLE.
	Public Function SI_Write(ByVal cyHandle As Integer, ByRef lpBuffer As Byte, ByVal dwBytesToWrite As Integer, ByRef lpdwBytesWritten As Integer, ByVal lpOverlapped As Integer) As Short
		SyncLock Gate
			If Not IsOpen OrElse cyHandle <> OpenHandle Then Return 1
			Dim frame(dwBytesToWrite - 1) As Byte
			Unsafe.CopyBlock(frame(0), lpBuffer, CUInt(dwBytesToWrite))
			Reply = FlowMeter.Answer(frame)
			lpdwBytesWritten = dwBytesToWrite
			Return 0
		End SyncLock
	End Function

	Public Function SI_CheckRXQueue(ByVal cyHandle As Integer, ByRef lpdwNumBytesInQueue As Integer, ByRef lpdwQueueStatus As Integer) As Short
		SyncLock Gate
			If Not IsOpen OrElse cyHandle <> OpenHandle Then Return 1
			lpdwNumBytesInQueue = Reply.Length
			lpdwQueueStatus = If(Reply.Length > 0, 2, 0)
			Return 0
		End SyncLock
	End Function

	Public Function SI_Read(ByVal cyHandle As Integer, ByRef lpBuffer As Byte, ByVal dwBytesToRead As Integer, ByRef lpdwBytesReturned As Integer, ByVal lpOverlapped As Integer) As Short
		SyncLock Gate
			If Not IsOpen OrElse cyHandle <> OpenHandle Then Return 1
			lpdwBytesReturned = Math.Min(dwBytesToRead, Reply.Length)
			If lpdwBytesReturned > 0 Then Unsafe.CopyBlock(lpBuffer, Reply(0), CUInt(lpdwBytesReturned))
			Reply = New Byte() {}
			Return 0
		End SyncLock
	End Function

End Module

' The meter: holding and input space, byte-addressed and big-endian, and the few command words it acts on.
Friend Module FlowMeter

	Private Const Window As Integer = &H1700, WindowSize As Integer = 4096
	Private ReadOnly Hold(&HFFFF) As Byte, Inp(&HFFFF) As Byte
	Private ReadOnly SiteName(32) As String
	Private ReadOnly RecName As New Dictionary(Of Integer, String)
	Private ReadOnly RecData As New Dictionary(Of Integer, List(Of Byte))
	Private Loaded As Boolean
	Private SitePending As Integer ' &H8011/&H8021/&H8030/&H8031 waiting for its site number or name
	Private LogPending As Integer ' &H8003 (size) or &H8101 (download) waiting for the record number at &H03AA
	Private DlRecord, DlOffset, WinLen As Integer ' record being downloaded, offset of the chunk in the window, its length

	Friend Function Answer(ByVal q() As Byte) As Byte()
		If Not Loaded Then Load()
		Dim fc As Integer = q(1), a As Integer = q(2) * 256 + q(3), n As Integer = q(4) * 256 + q(5)
		Dim r() As Byte
		Select Case fc
			Case 3, 4
				Dim img() As Byte = If(fc = 3, Hold, Inp)
				ReDim r(4 + 2 * n)
				If a + 2 * n > img.Length Then Return Failed(q, r, 2)
				Array.Copy(img, a, r, 3, 2 * n)
				r(2) = CByte((2 * n) And 255)
				' The logger window reports how many of its bytes hold the current chunk.
				If fc = 4 AndAlso a >= Window AndAlso a < Window + WindowSize Then r(2) = CByte(Math.Max(0, Math.Min(2 * n, WinLen - (a - Window))))
				AfterRead(fc, a, n)
			Case 6, &H10
				Dim count As Integer = If(fc = 6, 2, 2 * n)
				ReDim r(7)
				If a + count > Hold.Length Then Return Failed(q, r, 2)
				Array.Copy(q, r, 6) ' 06 echoes the request, 10h its address and count
				Array.Copy(q, If(fc = 6, 4, 7), Hold, a, count)
				Written(a)
			Case Else
				ReDim r(4)
				Return Failed(q, r, 1)
		End Select
		r(0) = q(0) : r(1) = q(1)
		AddCrc(r)
		Return r
	End Function

	' Exception reply, zero-padded to the length the request expects.
	Private Function Failed(ByVal q() As Byte, ByVal r() As Byte, ByVal code As Byte) As Byte()
		r(0) = q(0) : r(1) = CByte(q(1) Or &H80) : r(2) = code
		Dim crc As Integer = Crc16(r, 3)
		r(3) = CByte(crc And 255) : r(4) = CByte(crc >> 8)
		Return r
	End Function

	' Modbus CRC-16 of all but the last two bytes, stored there low byte first.
	Private Sub AddCrc(ByVal r() As Byte)
		Dim crc As Integer = Crc16(r, r.Length - 2)
		r(r.Length - 2) = CByte(crc And 255) : r(r.Length - 1) = CByte(crc >> 8)
	End Sub

	Private Function Crc16(ByVal b() As Byte, ByVal count As Integer) As Integer
		Dim crc As Integer = &HFFFF
		For i As Integer = 0 To count - 1
			crc = crc Xor b(i)
			For k As Integer = 1 To 8
				crc = If((crc And 1) = 1, (crc >> 1) Xor &HA001, crc >> 1)
			Next
		Next
		Return crc
	End Function

	Private Function Word(ByVal img() As Byte, ByVal a As Integer) As Integer
		Return img(a) * 256 + img(a + 1)
	End Function

	Private Sub SetWord(ByVal img() As Byte, ByVal a As Integer, ByVal v As Integer)
		img(a) = CByte((v >> 8) And 255) : img(a + 1) = CByte(v And 255)
	End Sub

	Private Function Size(ByVal rec As Integer) As Integer
		Return If(RecData.ContainsKey(rec), RecData(rec).Count, 0)
	End Function

	' A write to a command word starts what the meter does for it; everything else just stays as written.
	Private Sub Written(ByVal a As Integer)
		Dim v As Integer = Word(Hold, a)
		Select Case a
			Case &H3A0 ' save to flash: done at once
				If v = 1 Then SetWord(Hold, a, 0)
			Case &H3DC ' measurement start/stop: a start reports 20 (running)
				If v <> 0 Then SetWord(Hold, a, 20)
			Case &H352, &H354, &H356 ' analog calibration steps
				If v = 1 Then SetWord(Hold, a, 3) Else If v = 4 Then SetWord(Hold, a, 6)
			Case &H3A4 ' site command
				SitePending = 0
				If v = 0 Then
					SetWord(Hold, a, &HFFFF)
				ElseIf v >= 1 And v <= 32 AndAlso SiteName(v).Trim() <> "" Then ' an empty slot never gets ready: the word keeps its number
					System.Text.Encoding.ASCII.GetBytes(SiteName(v)).CopyTo(Hold, &H310)
					SetWord(Hold, a, &HFFFD)
				ElseIf v = &H8011 Or v = &H8021 Or v = &H8030 Or v = &H8031 Then
					SitePending = v
					SetWord(Hold, a, &HFFFC)
				End If
			Case &H3A6, &H310 ' site number or site name that a site command waits for
				If Word(Hold, &H3A4) = &HFFFF Then Return
				Dim site As Integer = Word(Hold, &H3A6)
				If site >= 1 And site <= 32 Then
					If a = &H3A6 And SitePending = &H8021 Then SiteName(site) = Space(10)
					If a = &H310 And (SitePending = &H8011 Or SitePending = &H8030) Then SiteName(site) = System.Text.Encoding.ASCII.GetString(Hold, &H310, 10)
				End If
				SitePending = 0
				SetWord(Hold, &H3A4, &HFFFF)
			Case &H3A8 ' logger command
				LogPending = 0
				If v = 0 Then
					DlRecord = 0 : DlOffset = 0
					SetWord(Hold, a, &HFFFF)
				ElseIf v = &H8000 Then ' record count
					SetWord(Inp, &H226, RecName.Count)
					SetWord(Hold, a, &HFFFD)
				ElseIf v = &H8001 Then
					SetWord(Hold, a, &HFFFF)
				ElseIf v = &H8003 Or v = &H8101 Then ' size / download: the record number follows at &H03AA
					LogPending = v
					SetWord(Hold, a, &HFFFC)
				ElseIf v >= 1 And v <= &H7FFF Then ' a record's name
					Dim name As String = If(RecName.ContainsKey(v), RecName(v), "")
					System.Text.Encoding.ASCII.GetBytes(name.PadRight(30, Chr(0)).Substring(0, 30)).CopyTo(Hold, &H31A)
					SetWord(Hold, a, &HFFFD)
				End If
			Case &H3AA ' record number for a size or download command
				If Word(Hold, &H3A8) <> &HFFFC Then Return
				If LogPending = &H8003 Then
					SetWord(Inp, &H2AC, Size(v) >> 16) : SetWord(Inp, &H2AE, Size(v) And &HFFFF)
				ElseIf LogPending = &H8101 Then ' the next 4 KB chunk goes into the window
					If v <> DlRecord Then DlRecord = v : DlOffset = 0
					WinLen = Math.Max(0, Math.Min(WindowSize, Size(v) - DlOffset))
					Array.Clear(Inp, Window, WindowSize)
					If WinLen > 0 Then RecData(v).CopyTo(DlOffset, Inp, Window, WinLen)
				End If
				LogPending = 0
				SetWord(Hold, &H3A8, &HFFFD)
		End Select
	End Sub

	' Reading a logger result ends its command: the count, the size, a name, or the end of the chunk in the window.
	Private Sub AfterRead(ByVal fc As Integer, ByVal a As Integer, ByVal n As Integer)
		If Word(Hold, &H3A8) <> &HFFFD Then Return
		Dim ends As Integer = a + 2 * n
		If fc = 3 AndAlso a <= &H31A AndAlso &H31A < ends Then SetWord(Hold, &H3A8, &HFFFF)
		If fc = 4 AndAlso ((a <= &H226 AndAlso &H226 < ends) OrElse (a <= &H2AC AndAlso &H2AC < ends)) Then SetWord(Hold, &H3A8, &HFFFF)
		If fc = 4 AndAlso DlRecord <> 0 AndAlso a >= Window AndAlso a < Window + WindowSize AndAlso ends >= Window + WinLen Then
			If DlOffset + WinLen >= Size(DlRecord) Then ' last chunk read
				DlRecord = 0 : DlOffset = 0
				SetWord(Hold, &H3A8, &HFFFE)
			Else
				DlOffset += WindowSize
				SetWord(Hold, &H3A8, &HFFFF)
			End If
		End If
	End Sub

	Private Sub Load()
		Loaded = True
		For i As Integer = 1 To 32
			SiteName(i) = Space(10)
		Next
		SetWord(Hold, &H3A4, &HFFFF) : SetWord(Hold, &H3A8, &HFFFF) ' both command words idle
		Dim image As String = Environment.GetEnvironmentVariable("DORVALIN_DEVICE_IMAGE")
		If String.IsNullOrEmpty(image) Then image = Path.Combine(Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location), "device.txt")
		If Not File.Exists(image) Then Return
		For Each line As String In File.ReadAllLines(image)
			Dim p() As String = line.Split("#"c)(0).Trim().Split(New Char() {" "c, ControlChars.Tab}, 3, StringSplitOptions.RemoveEmptyEntries)
			If p.Length < 3 Then Continue For
			Select Case p(0).ToUpper()
				Case "H" : Bytes(p(2)).CopyTo(Hold, Convert.ToInt32(p(1), 16))
				Case "I" : Bytes(p(2)).CopyTo(Inp, Convert.ToInt32(p(1), 16))
				Case "S" : SiteName(CInt(p(1))) = Left(p(2).Trim(), 10).PadRight(10)
				Case "R" : RecName(CInt(p(1))) = p(2).Trim()
				Case "D"
					If Not RecData.ContainsKey(CInt(p(1))) Then RecData(CInt(p(1))) = New List(Of Byte)
					RecData(CInt(p(1))).AddRange(Bytes(p(2)))
			End Select
		Next
	End Sub

	' "3F F0 00 00 *4": hex bytes, spaces allowed, optionally repeated n times.
	Private Function Bytes(ByVal s As String) As Byte()
		Dim times As Integer = 1, star As Integer = s.IndexOf("*"c)
		If star >= 0 Then times = CInt(s.Substring(star + 1)) : s = s.Substring(0, star)
		s = s.Replace(" ", "").Replace(ControlChars.Tab, "")
		Dim one(s.Length \ 2 - 1) As Byte
		For i As Integer = 0 To one.Length - 1
			one(i) = Convert.ToByte(s.Substring(2 * i, 2), 16)
		Next
		Dim all(one.Length * times - 1) As Byte
		For i As Integer = 0 To times - 1
			one.CopyTo(all, i * one.Length)
		Next
		Return all
	End Function

End Module

' Test helper: the device's holding registers, read and written with the program's own Modbus exchange
' (ModUSBProc.execProcess), and the program's texts.
Public Module Meter

	''' <summary>The holding registers from addr on: 2 × words bytes, as the device holds them.</summary>
	Public Function ReadHolding(ByVal addr As Integer, ByVal words As Integer) As Byte()
		Dim q(7) As Byte, r(4 + 2 * words) As Byte
		q(0) = CByte(CShort(gstrCommStaitionNo)) : q(1) = 3 : q(2) = CByte(addr >> 8) : q(3) = CByte(addr And 255) : q(5) = CByte(words)
		Assert.True(Device_Open())
		Assert.True(execProcess(q, 7, r, CShort(4 + 2 * words), 0))
		Device_Close()
		Dim data(2 * words - 1) As Byte
		Array.Copy(r, 3, data, 0, 2 * words)
		Return data
	End Function

	''' <summary>Writes bytes into holding space from addr on (function 10h), e.g. to put back what a test changed.</summary>
	Public Sub WriteHolding(ByVal addr As Integer, ByVal data() As Byte)
		Dim q(8 + data.Length) As Byte, r(7) As Byte
		q(0) = CByte(CShort(gstrCommStaitionNo)) : q(1) = &H10 : q(2) = CByte(addr >> 8) : q(3) = CByte(addr And 255)
		q(5) = CByte(data.Length \ 2) : q(6) = CByte(data.Length)
		data.CopyTo(q, 7)
		Assert.True(Device_Open())
		Assert.True(execProcess(q, CShort(8 + data.Length), r, 7, 0))
		Device_Close()
	End Sub

	Public Function HoldingWord(ByVal addr As Integer) As Integer
		Dim b() As Byte = ReadHolding(addr, 1)
		Return b(0) * 256 + b(1)
	End Function

	Public Sub SetHoldingWord(ByVal addr As Integer, ByVal value As Integer)
		WriteHolding(addr, New Byte() {CByte(value >> 8), CByte(value And 255)})
	End Sub

	''' <summary>The program's text "str" &amp; (BASE + n).</summary>
	Public Function Res(ByVal n As Integer) As String
		Return Global.DORVALIN.My.Resources.ResourceManager.GetString("str" & (BASE + n))
	End Function

End Module

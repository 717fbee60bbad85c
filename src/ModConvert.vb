' Converts numbers between .NET types, raw bytes and text, and maps small integer codes to the
' labels shown in selection lists. The byte helpers reverse BitConverter's order, so on a
' little-endian host multi-byte values run most significant byte first, and the hex-string helpers
' print bytes in either order. getDecimalPointFigures yields a format index that setDecimalPoint
' and getDecimalPointComboData both read as nine minus the decimal count. getComboData sends an
' item code to a lookup that returns literals or resource strings keyed "str" & (BASE + offset),
' and some lookups pick their table from UNIT_FLAG, g_strUF or gintOpeMode. getRAS turns two
' 16-bit status words into a bit string and the message for its leftmost set bit.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Module ModConvert

    ''' <summary>
    ''' Binds the Windows RtlMoveMemory routine to copy Length raw bytes from the byte passed by
    ''' reference into a Double. Length must not exceed 8, the size of the Double being written.
    ''' </summary>
    Public Declare Sub CopyValtoVal Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Double, ByRef Source As Byte, ByVal Length As Integer)
    ''' <summary>
    ''' The same routine in the other direction: it copies Length bytes of a Double into memory
    ''' starting at the byte passed by reference, so the caller must supply at least Length bytes
    ''' there, as DoubleToHex does with its eight-element array.
    ''' </summary>
    Public Declare Sub CopyValtoVal2 Lib "kernel32" Alias "RtlMoveMemory" (ByRef Destination As Byte, ByRef Source As Double, ByVal Length As Integer)


    ''' <summary>
    ''' Formats the eight IEEE 754 bytes of d as two-digit hex pairs separated by spaces. With
    ''' direction False they print in memory order, and with True in reverse. On a little-endian
    ''' host 1.0 gives "00 00 00 00 00 00 F0 3F" with False and "3F F0 00 00 00 00 00 00" with True.
    ''' </summary>
    Public Function DoubleToHex(ByVal d As Double, Optional ByVal direction As Boolean = False) As String
        ' Eight elements, one for each byte of a Double.
        Dim a(7) As Byte
        Dim i As Integer
        Dim j As String
        Dim k As String
        k = ""
        ' Passing a(0) by reference gives the routine the start of the array, so the eight-byte
        ' copy fills a(0) through a(7) with the raw bytes of d.
        CopyValtoVal2(a(0), d, 8)

        If Not direction Then
            For i = 0 To 7
                j = Hex(a(i))
                ' Hex drops leading zeros, so 2 - Len(j) zeros are added in front: byte 10 gives
                ' "A", padded to "0A", while 255 gives "FF" and needs no padding.
                k = k & New String("0", 2 - Len(j)) & j
                ' A separator goes only between pairs, so the result is 23 characters (eight pairs
                ' and seven spaces) with no trailing space.
                If i < 7 Then
                    k = k & " "
                End If
            Next
        Else
            ' Walking from the last byte to the first puts the most significant byte first on a
            ' little-endian host, which is the usual written form of the value.
            For i = 7 To 0 Step -1
                j = Hex(a(i))
                k = k & New String("0", 2 - Len(j)) & j
                ' Mirrors the forward rule: a space follows every pair except the one for index 0,
                ' which is printed last.
                If i > 0 Then
                    k = k & " "
                End If

            Next
        End If

        DoubleToHex = k
    End Function

    ''' <summary>
    ''' Single-precision counterpart of DoubleToHex that uses BitConverter instead of RtlMoveMemory
    ''' and yields four pairs in eleven characters. On a little-endian host 1.0 gives "00 00 80 3F"
    ''' in the default order and "3F 80 00 00" with direction True.
    ''' </summary>
    Public Function SingleToHex(ByVal s As Single, Optional ByVal direction As Boolean = False) As String
        Dim a(3) As Byte
        Dim i As Integer
        Dim j As String
        Dim k As String
        k = ""
        ' GetBytes returns a new four-byte array in the host's byte order, and it replaces the
        ' array declared above.
        a = BitConverter.GetBytes(s)

        If Not direction Then
            For i = 0 To 3
                j = Hex(a(i))
                ' Same padding rule as DoubleToHex: each byte always takes exactly two hex digits.
                k = k & New String("0", 2 - Len(j)) & j
                If i < 3 Then
                    k = k & " "
                End If
            Next
        Else
            ' The reversed loop again ends without a trailing space, because the separator is
            ' skipped for index 0.
            For i = 3 To 0 Step -1
                j = Hex(a(i))
                k = k & New String("0", 2 - Len(j)) & j
                If i > 0 Then
                    k = k & " "
                End If

            Next
        End If

        Return k

    End Function

    ''' <summary>
    ''' Writes the big-endian bytes of a Single into byHex and replaces whatever array the caller
    ''' passed; the output is bytes, not text. On a little-endian host 1.0 becomes {&amp;H3F,
    ''' &amp;H80, 0, 0}, the layout getFloat reads back.
    ''' </summary>
    Public Sub Float2Hex(ByRef sgFloat As Single, ByRef byHex() As Byte)
        byHex = BitConverter.GetBytes(sgFloat)
        ' Reversing turns BitConverter's host order, little-endian on x86 and x64, into
        ' most-significant-first order.
        Array.Reverse(byHex)
    End Sub
    ''' <summary>
    ''' Eight-byte counterpart of Float2Hex: 1.0 becomes {&amp;H3F, &amp;HF0, 0, 0, 0, 0, 0, 0}, the
    ''' layout getDouble reads back.
    ''' </summary>
    Public Sub Double2Hex(ByRef dbFloat As Double, ByRef byHex() As Byte)
        byHex = BitConverter.GetBytes(dbFloat)
        Array.Reverse(byHex)
    End Sub
    ''' <summary>
    ''' Reads four bytes starting at data(Index), most significant first, and decodes them as a
    ''' Single into the ByRef src. data(Index) through data(Index + 3) must exist, or an
    ''' IndexOutOfRangeException is thrown.
    ''' </summary>
    Public Function getFloat(ByRef data() As Byte, ByRef Index As Short, ByRef src As Single) As Short
        Dim d(3) As Byte
        ' Copying the bytes backwards into d restores host order for BitConverter: data bytes 3F
        ' 80 00 00 become d = {00, 00, 80, 3F}, which decodes as 1.0.
        d(0) = data(Index + 3)
        d(1) = data(Index + 2)
        d(2) = data(Index + 1)
        d(3) = data(Index)
        src = BitConverter.ToSingle(d, 0)

    End Function
    ''' <summary>
    ''' Eight-byte counterpart of getFloat: decodes data(Index) through data(Index + 7), most
    ''' significant first, into src as a Double, so bytes 3F F0 00 00 00 00 00 00 give 1.0. Index +
    ''' 7 must lie inside data.
    ''' </summary>
    Public Function getDouble(ByRef data() As Byte, ByRef Index As Short, ByRef indexNo As Short, ByRef src As Double) As Short
        Dim d(7) As Byte
        ' The last source byte goes to d(0), so BitConverter sees the least significant byte
        ' first, as it expects on a little-endian host.
        d(0) = data(Index + 7)
        d(1) = data(Index + 6)
        d(2) = data(Index + 5)
        d(3) = data(Index + 4)
        d(4) = data(Index + 3)
        d(5) = data(Index + 2)
        d(6) = data(Index + 1)
        d(7) = data(Index)
        src = BitConverter.ToDouble(d, 0)


    End Function
    ''' <summary>
    ''' Combines a high byte u and a low byte l into a signed 16-bit value by laying them out low
    ''' byte first for BitConverter on a little-endian host. u = &amp;H12, l = &amp;H34 gives
    ''' &amp;H1234 = 4660, and u = &amp;HFF, l = &amp;HFE gives -2, because the top bit is the sign.
    ''' </summary>
    Public Function ByteToInt16(ByRef u As Byte, ByRef l As Byte) As Int16
        Dim byteAry As Byte()
        Dim d(1) As Byte
        d(0) = l
        d(1) = u
        byteAry = d
        ByteToInt16 = BitConverter.ToInt16(byteAry, 0)
    End Function
    ''' <summary>
    ''' Unsigned counterpart of ByteToInt16: the same bytes &amp;HFF and &amp;HFE give 65534 instead
    ''' of -2.
    ''' </summary>
    Public Function ByteToUInt16(ByRef u As Byte, ByRef l As Byte) As UInt16
        Dim byteAry As Byte()
        Dim d(1) As Byte
        d(0) = l
        d(1) = u
        byteAry = d
        ByteToUInt16 = BitConverter.ToUInt16(byteAry, 0)
    End Function
    ''' <summary>
    ''' Builds a signed 32-bit value from four bytes given most significant first (u1, l1, u2, l2),
    ''' that is, two high/low pairs with the upper pair first. Bytes 00 01 00 02 give &amp;H00010002
    ''' = 65538, and a first byte of &amp;H80 or above makes the result negative.
    ''' </summary>
    Public Function ByteToInt32(ByRef u1 As Byte, ByRef l1 As Byte, ByRef u2 As Byte, ByRef l2 As Byte) As Int32
        Dim byteAry As Byte()
        Dim d(3) As Byte
        ' d is filled lowest byte first, the order BitConverter expects on a little-endian host.
        d(0) = l2
        d(1) = u2
        d(2) = l1
        d(3) = u1
        byteAry = d
        ByteToInt32 = BitConverter.ToInt32(byteAry, 0)
    End Function
    ''' <summary>
    ''' Appends the two bytes to strRtn as characters, high byte first. strRtn is ByRef, so the
    ''' caller's string grows by two characters on each call. Chr maps values 128 to 255 through the
    ''' system ANSI code page, so the character for such a byte depends on that code page.
    ''' </summary>
    Public Sub byte2str(ByRef strRtn As String, ByRef u As Byte, ByRef l As Byte)
        strRtn &= Chr(u) & Chr(l)
    End Sub
    ''' <summary>
    ''' Writes the big-endian bytes of a signed 16-bit value into bytData and replaces the caller's
    ''' array. It is the inverse of ByteToInt16: 4660 becomes {&amp;H12, &amp;H34} and -2 becomes
    ''' {&amp;HFF, &amp;HFE}.
    ''' </summary>
    Public Sub Int16ToByte(ByVal lngVal As Int16, ByRef bytData() As Byte)

        ' 下位バイトから上位バイトへ変換
        bytData = BitConverter.GetBytes(lngVal)
        ' After the reversal bytData(0) holds the high byte, matching the u argument order of
        ' ByteToInt16.
        Array.Reverse(bytData)

    End Sub
    ''' <summary>
    ''' Unsigned counterpart: 65534 becomes {&amp;HFF, &amp;HFE}, the pair ByteToUInt16 turns back
    ''' into 65534.
    ''' </summary>
    Public Sub Int16ToByte2(ByVal lngVal As UInt16, ByRef bytData() As Byte)

        ' 下位バイトから上位バイトへ変換
        bytData = BitConverter.GetBytes(lngVal)
        Array.Reverse(bytData)

    End Sub
    ''' <summary>
    ''' Four-byte big-endian form of a signed 32-bit value, the inverse of ByteToInt32: 65538
    ''' becomes {0, 1, 0, 2}.
    ''' </summary>
    Public Sub Int32ToByte(ByVal lngVal As Int32, ByRef bytData() As Byte)

        ' 下位バイトから上位バイトへ変換
        bytData = BitConverter.GetBytes(lngVal)
        Array.Reverse(bytData)

    End Sub

    '''<summary>
    '''四捨五入を行う
    '''</summary>
    '''<param name="X">四捨五入を行う値</param>
    '''<param name="digits">四捨五入する桁数</param>
    '''<returns>関数の値：四捨五入された値</returns>
    Public Function FncHalfAdjust(X As Double, digits As Short) As Double

        Dim bx As Double

        ' bx scales X so that the digit being rounded lands in the ones place: digits 1 gives bx =
        ' 10, digits 0 gives 1 and rounds to an integer, and a negative digits value rounds to
        ' tens, hundreds and so on.
        bx = 10 ^ digits

        ' Positive values add 0.5 and take the floor; zero and negative values subtract 0.5 and
        ' truncate toward zero. Halves therefore round away from zero on both sides: X = 1.25,
        ' digits 1 gives 12.5 + 0.5 = 13, so 1.3, and X = -1.25 gives -12.5 - 0.5 = -13, so -1.3.
        If X > 0 Then
            FncHalfAdjust = Int(X * bx + 0.5) / bx
        Else
            ' Fix drops the fraction toward zero, so -12.7 - 0.5 = -13.2 becomes -13. For X = 0
            ' the sum is -0.5, which Fix turns back into 0.
            FncHalfAdjust = Fix(X * bx - 0.5) / bx
        End If

    End Function

    '''<summary>
    '''小数点以下の切り捨てを行う
    '''</summary>
    '''<param name="X">切り捨てを行う値</param>
    '''<param name="digits">切り捨てる桁数</param>
    '''<returns>関数の値：切り捨てられた値</returns>
    Public Function FncRoundDown(X As Double, digits As Short) As Double

        Dim bx As Double

        ' Same scaling as FncHalfAdjust: digits is the number of places after the point to keep.
        bx = 10 ^ digits

        ' The scaled value passes through its string form before Fix turns it back into a number
        ' under Option Strict Off. Fix truncates toward zero, so X = 1.29, digits 1 gives 12.9 →
        ' 12 → 1.2, and X = -1.27 gives -12.7 → -12 → -1.2. No half is added before truncating,
        ' unlike FncHalfAdjust.
        FncRoundDown = Fix(CStr(X * bx)) / bx

    End Function

    ''' <summary>
    ''' Entry point for list labels: intItemCode 1 to 34 picks the lookup that decodes lngVal, and
    ''' any other code returns an empty string, so "" means either an unknown item code or an
    ''' unknown value. Codes 7 and 11 follow UNIT_FLAG, while codes 31 to 34 pick the metric or the
    ''' other unit table directly, whatever UNIT_FLAG holds. Several lookups are Private, and this
    ''' dispatch is the only way callers outside the module reach them.
    ''' </summary>
    Public Function getComboData(ByVal intItemCode As Short, ByVal lngVal As Integer) As String
        Select Case intItemCode
            Case 1
                getComboData = getHaikanZaiComboData(lngVal)
            Case 2
                getComboData = getLiningZaiComboData(lngVal)
            Case 3
                getComboData = getRyutaiShuComboData(lngVal)
            Case 4
                getComboData = getSensorToritsukeComboData(lngVal)
            Case 5
                getComboData = getSoushinDenatsuComboData(lngVal)
            Case 6
                getComboData = getSensorShuComboData(lngVal)
            Case 7
                getComboData = getRyuryoUnitComboData(lngVal)
            Case 8
                getComboData = getRangeTypeComboData(lngVal)
            Case 9
                getComboData = getRangeBurnOutComboData(lngVal)
            Case 10
                getComboData = getSekisanModeComboData(lngVal)
            Case 11
                getComboData = getSekisanUnitComboData(lngVal)
            Case 12
                getComboData = getPulseWidthComboData(lngVal)
            Case 13
                getComboData = getSekisanBurnOutComboData(lngVal)
            Case 14
                getComboData = getOutputDOComboData(lngVal)
            Case 15
                getComboData = getAlarmComboData(lngVal)
            Case 16
                getComboData = getSettenDousaComboData(lngVal)
            Case 17
                getComboData = getInputDIComboData(lngVal)
            Case 18
                getComboData = getSelectComboData(lngVal)
            Case 19
                getComboData = getDecimalPointComboData(lngVal)
            Case 20
                getComboData = getSystemLangComboData(lngVal)
            Case 21
                getComboData = getSystemUnitComboData(lngVal)
            Case 22
                getComboData = getSystemModeComboData(lngVal)
            Case 23
                getComboData = getSendPatternComboData(lngVal)
            Case 24
                getComboData = getSendCountComboData(lngVal)
            Case 25
                getComboData = getMeasMethodComboData(lngVal)

            Case 26
                getComboData = getSignalPeekComboData(lngVal)
            Case 27
                getComboData = getAutoManualData(lngVal)
            Case 28
                getComboData = getFlowSWData(lngVal)
            Case 29
                getComboData = getOpeModeData(lngVal)
            Case 30
                getComboData = getPVDispComboData(lngVal)
            Case 31
                getComboData = getMetricRyuryoUnitData(lngVal)
            Case 32
                getComboData = getEnglishRyuryoUnitData(lngVal)

            Case 33
                getComboData = getMetricSekisanUnitData(lngVal)
            Case 34
                getComboData = getEnglishSekisanUnitData(lngVal)
            Case Else
                getComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps 0 to 12 to resource strings. Each key is "str" followed by BASE plus the offset written
    ''' in decimal, so the text fetched depends on BASE at call time. Offsets step by ten except
    ''' index 11, which uses 2861. Values outside 0 to 12 return an empty string, and a key missing
    ''' from the resources makes ResourceManager.GetString return Nothing.
    ''' </summary>
    Public Function getHaikanZaiComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2760))
            Case 1
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2770))
            Case 2
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2780))
            Case 3
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2790))
            Case 4
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2800))
            Case 5
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2810))
            Case 6
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2820))
            Case 7
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2830))
            Case 8
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2840))
            Case 9
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2850))
            Case 10
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2860))
            Case 11
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2861))
            Case 12
                ' Offset 2870 is also the last entry of getLiningZaiComboData and index 16 of
                ' getRyutaiShuComboData, so editing that resource changes all three lists.
                getHaikanZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2870))
            Case Else
                getHaikanZaiComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' A 0 to 8 table that reuses some offsets of getHaikanZaiComboData in a different arrangement.
    ''' Indexes 0, 3, 4 and 5 match that table, indexes 6 and 7 reuse its offsets 2860 and 2780, and
    ''' indexes 1, 2 and 8 use offsets it lacks. An index from one list therefore does not name the
    ''' same label in the other.
    ''' </summary>
    Public Function getHaikanZaiAtusaComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2760))
            Case 1
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7629))
            Case 2
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7630))
            Case 3
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2790))
            Case 4
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2800))
            Case 5
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2810))
            Case 6
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2860))
            Case 7
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2780))
            Case 8
                ' Offset 5200 is also index 2 of getOpeComboData.
                getHaikanZaiAtusaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200))
            Case Else
                getHaikanZaiAtusaComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps 0 to 7: offsets 2890 to 2940 in steps of ten, then 4460, then the shared 2870. Anything
    ''' else returns an empty string.
    ''' </summary>
    Public Function getLiningZaiComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2890))
            Case 1
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2900))
            Case 2
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2910))
            Case 3
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2920))
            Case 4
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2930))
            Case 5
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2940))
            Case 6
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4460))
            Case 7
                getLiningZaiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2870))
            Case Else
                getLiningZaiComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps 0 to 17. Indexes 0 to 15 follow 2950 + 10 × index (index 7 → 3020), index 16 uses the
    ''' shared 2870, and index 17 uses 2200.
    ''' </summary>
    Public Function getRyutaiShuComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2950))
            Case 1
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2960))
            Case 2
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2970))
            Case 3
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2980))
            Case 4
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2990))
            Case 5
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3000))
            Case 6
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3010))
            Case 7
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3020))
            Case 8
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3030))
            Case 9
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3040))
            Case 10
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3050))
            Case 11
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3060))
            Case 12
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3070))
            Case 13
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3080))
            Case 14
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3090))
            Case 15
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3100))
            Case 16
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2870))
            Case 17
                getRyutaiShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2200))
            Case Else
                getRyutaiShuComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps 0 to 3 to offsets 3140, 3150, 3151 and 3152; only the first two are ten apart.
    ''' </summary>
    Public Function getSensorToritsukeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSensorToritsukeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3140))
            Case 1
                getSensorToritsukeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3150))
            Case 2
                getSensorToritsukeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3151))
            Case 3
                getSensorToritsukeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3152))
            Case Else
                getSensorToritsukeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal labels that double with each index, 20 × 2^index, so 0 → "20" and 3 → "160". They do
    ''' not depend on BASE, and anything outside 0 to 3 gives an empty string.
    ''' </summary>
    Public Function getSoushinDenatsuComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSoushinDenatsuComboData = "20"
            Case 1
                getSoushinDenatsuComboData = "40"
            Case 2
                getSoushinDenatsuComboData = "80"
            Case 3
                getSoushinDenatsuComboData = "160"
            Case Else
                getSoushinDenatsuComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Chooses between two 17-entry tables (0 to 16) by the shared g_strUF string. When it equals
    ''' "D219" the keys are "str8000" to "str8160", ten apart. Otherwise the keys are BASE-shifted
    ''' offsets between 5201 and 5222. The comparison is exact and case-sensitive, so any other text
    ''' selects the second table.
    ''' </summary>
    Public Function getSensorShuComboData(ByVal lngVal As Integer) As String
        If g_strUF = "D219" Then
            Select Case lngVal
                Case 0
                    ' CStr(8000) adds no BASE, so this key is the same whatever BASE holds.
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8000))
                Case 1
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8010))
                Case 2
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8020))
                Case 3
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8030))
                Case 4
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8040))
                Case 5
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8050))
                Case 6
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8060))
                Case 7
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8070))
                Case 8
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8080))
                Case 9
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8090))
                Case 10
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8100))
                Case 11
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8110))
                Case 12
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8120))
                Case 13
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8130))
                Case 14
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8140))
                Case 15
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8150))
                Case 16
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(8160))
                Case Else
                    getSensorShuComboData = ""
            End Select
        Else
            ' The order here does not follow the offsets: index 2 is 5215 while index 5 is 5206,
            ' so a new entry cannot be placed by counting offsets.
            Select Case lngVal
                Case 0
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5201))
                Case 1
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5202))
                Case 2
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5215))
                Case 3
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5216))
                Case 4
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5217))
                Case 5
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5206))
                Case 6
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5207))
                Case 7
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5218))
                Case 8
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5221))
                Case 9
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5222))
                Case 10
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5208))
                Case 11
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5219))
                Case 12
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5220))
                Case 13
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5209))
                Case 14
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5210))
                Case 15
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5211))
                Case 16
                    getSensorShuComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5212))
                Case Else
                    getSensorShuComboData = ""
            End Select
        End If
    End Function

    ''' <summary>
    ''' Volume-per-time labels chosen by the shared UNIT_FLAG: 0 selects the litre and cubic-metre
    ''' table, and any other value the gallon and cubic-foot table. Indexes 12 to 17 are the same
    ''' BBL labels in both, so only indexes 0 to 11 change with the flag. These literals do not come
    ''' from resources, and they match getMetricRyuryoUnitData and getEnglishRyuryoUnitData entry
    ''' for entry.
    ''' </summary>
    Public Function getRyuryoUnitComboData(ByVal lngVal As Integer) As String
        If UNIT_FLAG = 0 Then
            Select Case lngVal
                Case 0
                    getRyuryoUnitComboData = "L/s"
                Case 1
                    getRyuryoUnitComboData = "L/min"
                Case 2
                    getRyuryoUnitComboData = "L/h"
                Case 3
                    getRyuryoUnitComboData = "L/d"
                Case 4
                    getRyuryoUnitComboData = "kL/d"
                Case 5
                    getRyuryoUnitComboData = "ML/d"
                Case 6
                    getRyuryoUnitComboData = "m3/s"
                Case 7
                    getRyuryoUnitComboData = "m3/min"
                Case 8
                    getRyuryoUnitComboData = "m3/h"
                Case 9
                    getRyuryoUnitComboData = "m3/d"
                Case 10
                    getRyuryoUnitComboData = "km3/d"
                Case 11
                    getRyuryoUnitComboData = "Mm3/d"
                Case 12
                    getRyuryoUnitComboData = "BBL/s"
                Case 13
                    getRyuryoUnitComboData = "BBL/min"
                Case 14
                    getRyuryoUnitComboData = "BBL/h"
                Case 15
                    getRyuryoUnitComboData = "BBL/d"
                Case 16
                    getRyuryoUnitComboData = "kBBL/d"
                Case 17
                    getRyuryoUnitComboData = "MBBL/d"
                Case Else
                    getRyuryoUnitComboData = ""
            End Select
        Else
            Select Case lngVal
                Case 0
                    getRyuryoUnitComboData = "gal/s"
                Case 1
                    getRyuryoUnitComboData = "gal/min"
                Case 2
                    getRyuryoUnitComboData = "gal/h"
                Case 3
                    getRyuryoUnitComboData = "gal/d"
                Case 4
                    getRyuryoUnitComboData = "kgal/d"
                Case 5
                    getRyuryoUnitComboData = "Mgal/d"
                Case 6
                    getRyuryoUnitComboData = "ft3/s"
                Case 7
                    getRyuryoUnitComboData = "ft3/min"
                Case 8
                    getRyuryoUnitComboData = "ft3/h"
                Case 9
                    getRyuryoUnitComboData = "ft3/d"
                Case 10
                    getRyuryoUnitComboData = "kft3/d"
                Case 11
                    getRyuryoUnitComboData = "Mft3/d"
                Case 12
                    getRyuryoUnitComboData = "BBL/s"
                Case 13
                    getRyuryoUnitComboData = "BBL/min"
                Case 14
                    getRyuryoUnitComboData = "BBL/h"
                Case 15
                    getRyuryoUnitComboData = "BBL/d"
                Case 16
                    getRyuryoUnitComboData = "kBBL/d"
                Case 17
                    getRyuryoUnitComboData = "MBBL/d"
                Case Else
                    getRyuryoUnitComboData = ""
            End Select
        End If
    End Function

    ''' <summary>
    ''' Private; reached through item code 8 of getComboData. Maps 0 to 3 to offsets 2700 to 2730 in
    ''' steps of ten.
    ''' </summary>
    Private Function getRangeTypeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getRangeTypeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2700))
            Case 1
                getRangeTypeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2710))
            Case 2
                getRangeTypeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2720))
            Case 3
                getRangeTypeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2730))
            Case Else
                getRangeTypeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps 0 to 4. Indexes 0 and 1 use the shared offsets 2420 and 2670, which also open
    ''' getSekisanBurnOutComboData and getBurnOutComboData, and index 4 uses offset 750.
    ''' </summary>
    Public Function getRangeBurnOutComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getRangeBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getRangeBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2670))
            Case 2
                getRangeBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2740))
            Case 3
                getRangeBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2750))
            Case 4
                getRangeBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 750))
            Case Else
                getRangeBurnOutComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 10. Index 0 uses offset 690, and indexes 1 and 2 use 2630 and 2640.
    ''' </summary>
    Private Function getSekisanModeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSekisanModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 690))
            Case 1
                getSekisanModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2630))
            Case 2
                getSekisanModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2640))
            Case Else
                getSekisanModeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Volume labels chosen by UNIT_FLAG. 0 gives eight entries (0 to 7), and any other value gives
    ''' nine (0 to 8, ending with "ACRf"). Index 8 therefore returns an empty string when UNIT_FLAG
    ''' is 0, and indexes 5 to 7 are the same BBL labels in both tables.
    ''' </summary>
    Public Function getSekisanUnitComboData(ByVal lngVal As Integer) As String
        If UNIT_FLAG = 0 Then
            Select Case lngVal
                Case 0
                    getSekisanUnitComboData = "mL"
                Case 1
                    getSekisanUnitComboData = "L"
                Case 2
                    getSekisanUnitComboData = "m3"
                Case 3
                    getSekisanUnitComboData = "km3"
                Case 4
                    getSekisanUnitComboData = "Mm3"
                Case 5
                    getSekisanUnitComboData = "mBBL"
                Case 6
                    getSekisanUnitComboData = "BBL"
                Case 7
                    getSekisanUnitComboData = "kBBL"
                Case Else
                    getSekisanUnitComboData = ""
            End Select
        Else
            Select Case lngVal
                Case 0
                    getSekisanUnitComboData = "gal"
                Case 1
                    getSekisanUnitComboData = "kgal"
                Case 2
                    getSekisanUnitComboData = "ft3"
                Case 3
                    getSekisanUnitComboData = "kft3"
                Case 4
                    getSekisanUnitComboData = "Mft3"
                Case 5
                    getSekisanUnitComboData = "mBBL"
                Case 6
                    getSekisanUnitComboData = "BBL"
                Case 7
                    getSekisanUnitComboData = "kBBL"
                Case 8
                    getSekisanUnitComboData = "ACRf"
                Case Else
                    getSekisanUnitComboData = ""
            End Select
        End If
    End Function

    ''' <summary>
    ''' Private; item code 12. Literal labels with one decimal place that do not depend on BASE.
    ''' </summary>
    Private Function getPulseWidthComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getPulseWidthComboData = "5.0"
            Case 1
                getPulseWidthComboData = "10.0"
            Case 2
                getPulseWidthComboData = "50.0"
            Case 3
                getPulseWidthComboData = "100.0"
            Case 4
                getPulseWidthComboData = "200.0"
            Case Else
                getPulseWidthComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 13. The same two offsets as indexes 0 and 1 of getRangeBurnOutComboData,
    ''' and identical to the Public getBurnOutComboData.
    ''' </summary>
    Private Function getSekisanBurnOutComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSekisanBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getSekisanBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2670))
            Case Else
                getSekisanBurnOutComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 14. Maps 0 to 9. Index 0 uses the shared 2420, and indexes 4 to 6 use the
    ''' three-digit offsets 242 to 244, while the rest are four-digit offsets.
    ''' </summary>
    Private Function getOutputDOComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2380))
            Case 2
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2390))
            Case 3
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2480))
            Case 4
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 242))
            Case 5
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 243))
            Case 6
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 244))
            Case 7
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2490))
            Case 8
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2500))
            Case 9
                getOutputDOComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2510))
            Case Else
                getOutputDOComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 15. Three consecutive offsets, 2519 to 2521.
    ''' </summary>
    Private Function getAlarmComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAlarmComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2519))
            Case 1
                getAlarmComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2520))
            Case 2
                getAlarmComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2521))
            Case Else
                getAlarmComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 16. Two labels, offsets 2540 and 2550; other values give an empty string.
    ''' </summary>
    Private Function getSettenDousaComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSettenDousaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2540))
            Case 1
                getSettenDousaComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2550))
            Case Else
                getSettenDousaComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 17. Index 0 shares offset 2420 with the other lists that start with it,
    ''' and indexes 1 and 2 use 1591 and 760.
    ''' </summary>
    Private Function getInputDIComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getInputDIComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getInputDIComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1591))
            Case 2
                getInputDIComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 760))
            Case Else
                getInputDIComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 18. Seven labels, 0 to 6. getPVDispComboData uses the same seven offsets
    ''' in the same order and adds an eighth, and getShowSelectComboData uses the first two, so
    ''' index meanings line up across the three lists. Indexes 4 and 5 are offsets 2380 then 2370,
    ''' out of ascending order.
    ''' </summary>
    Private Function getSelectComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2180))
            Case 1
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2220))
            Case 2
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2230))
            Case 3
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2360))
            Case 4
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2380))
            Case 5
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2370))
            Case 6
                getSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2390))
            Case Else
                getSelectComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Display patterns for the decimal-point format index: index n shows n digits before the point
    ''' and 9 - n after it, ten digits in all. The same index drives setDecimalPoint and is what
    ''' getDecimalPointFigures returns, so "+12.345" yields 6, shown here as "xxxxxx.xxx".
    ''' </summary>
    Public Function getDecimalPointComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getDecimalPointComboData = ".xxxxxxxxx"
            Case 1
                getDecimalPointComboData = "x.xxxxxxxx"
            Case 2
                getDecimalPointComboData = "xx.xxxxxxx"
            Case 3
                getDecimalPointComboData = "xxx.xxxxxx"
            Case 4
                getDecimalPointComboData = "xxxx.xxxxx"
            Case 5
                getDecimalPointComboData = "xxxxx.xxxx"
            Case 6
                getDecimalPointComboData = "xxxxxx.xxx"
            Case 7
                getDecimalPointComboData = "xxxxxxx.xx"
            Case 8
                getDecimalPointComboData = "xxxxxxxx.x"
            Case 9
                getDecimalPointComboData = "xxxxxxxxx."
            Case Else
                getDecimalPointComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 20. Five labels, 0 to 4. Index 1 uses offset 3890, while the others run
    ''' from 2280 to 2310.
    ''' </summary>
    Private Function getSystemLangComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSystemLangComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2280))
            Case 1
                getSystemLangComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3890))
            Case 2
                getSystemLangComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2290))
            Case 3
                getSystemLangComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2300))
            Case 4
                getSystemLangComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2310))
            Case Else
                getSystemLangComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 21. Same two offsets as the Public getSystemUnit2ComboData.
    ''' </summary>
    Private Function getSystemUnitComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSystemUnitComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
            Case 1
                getSystemUnitComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
            Case Else
                getSystemUnitComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 22. Offsets 4950 and 4951.
    ''' </summary>
    Private Function getSystemModeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSystemModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4950))
            Case 1
                getSystemModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4951))
            Case Else
                getSystemModeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Eight labels on offsets 3440 to 3510 in steps of ten. getSendPattenComboData reuses offset
    ''' 3440 as its index 8.
    ''' </summary>
    Public Function getSendPatternComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3440))
            Case 1
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3450))
            Case 2
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3460))
            Case 3
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3470))
            Case 4
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3480))
            Case 5
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3490))
            Case 6
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3500))
            Case 7
                getSendPatternComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3510))
            Case Else
                getSendPatternComboData = ""
        End Select
    End Function


    ''' <summary>
    ''' Private; item code 24. The labels depend on the shared gintOpeMode. When it is 1, index n
    ''' gives 4 × 2^n (0 → "4", 5 → "128"). Any other mode shifts the index down by one before the
    ''' lookup, so 1 → "8" through 6 → "256", and 0 gives an empty string. The same index 1 yields
    ''' "8" in both modes, while index 0 is valid only in mode 1.
    ''' </summary>
    Private Function getSendCountComboData(ByVal lngVal As Integer) As String
        If gintOpeMode = 1 Then
            Select Case lngVal
                Case 0
                    getSendCountComboData = "4"
                Case 1
                    getSendCountComboData = "8"
                Case 2
                    getSendCountComboData = "16"
                Case 3
                    getSendCountComboData = "32"
                Case 4
                    getSendCountComboData = "64"
                Case 5
                    getSendCountComboData = "128"
                Case Else
                    getSendCountComboData = ""
            End Select
        Else
            ' Subtracting one moves the valid range to 1 to 6.
            Select Case lngVal - 1
                Case 0
                    getSendCountComboData = "8"
                Case 1
                    getSendCountComboData = "16"
                Case 2
                    getSendCountComboData = "32"
                Case 3
                    getSendCountComboData = "64"
                Case 4
                    getSendCountComboData = "128"
                Case 5
                    getSendCountComboData = "256"
                Case Else
                    getSendCountComboData = ""
            End Select
        End If
    End Function

    ''' <summary>
    ''' Private; item code 25. Offsets 3400 to 3420 in steps of ten.
    ''' </summary>
    Private Function getMeasMethodComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeasMethodComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3400))
            Case 1
                getMeasMethodComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3410))
            Case 2
                getMeasMethodComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3420))
            Case Else
                getMeasMethodComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal labels padded with spaces so that every entry is exactly twelve characters long;
    ''' they do not depend on BASE.
    ''' </summary>
    Public Function getSignalPeekComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSignalPeekComboData = "0.125V(1024)"
            Case 1
                getSignalPeekComboData = "0.25V (2048)"
            Case 2
                getSignalPeekComboData = "0.375V(3072)"
            Case 3
                getSignalPeekComboData = "0.5V  (4096)"
            Case Else
                getSignalPeekComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 27. Same offsets, 550 and 1050, as the Public getAutoManComboData.
    ''' </summary>
    Private Function getAutoManualData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAutoManualData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550))
            Case 1
                getAutoManualData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050))
            Case Else
                getAutoManualData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 28. Offsets 2460 and 2470.
    ''' </summary>
    Private Function getFlowSWData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getFlowSWData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2460))
            Case 1
                getFlowSWData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2470))
            Case Else
                getFlowSWData = ""
        End Select
    End Function

    ''' <summary>
    ''' Turns a status bit position from 0 to 31, as produced by getRAS, into its message. Many
    ''' positions share a message: offset 5017 serves fifteen positions, 5025 covers 20 to 23, and
    ''' 5007 and 5016 each cover two. The result starts as an empty string, so a position outside 0
    ''' to 31 returns "".
    ''' </summary>
    Public Function getRASMsg(ByVal lngVal As Integer) As String
        getRASMsg = ""
        Select Case lngVal
            Case 0 '0
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5007))
            Case 1 '1
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5007))
            Case 2 '2
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 3 '3
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 4 '4
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 5 '5
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5012))
            Case 6 '6
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5013))
            Case 7 '7
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5014))
            Case 8 '8
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5016))
            Case 9 '9
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5016))
            Case 10 '10
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 11 '11
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 12 '12
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 13 '13
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7613))
            Case 14 '14
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5020))
            Case 15 '15
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5021))
            Case 16 '16
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 17 '17
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5022))
            Case 18 '18
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5028))
            Case 19 '19
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 20 '20
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5025))
            Case 21 '21
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5025))
            Case 22 '22
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5025))
            Case 23 '23
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5025))
            Case 24 '24
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 25 '25
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 26 '26
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 27 '27
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 28 '28
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 29 '29
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 30 '30
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5017))
            Case 31 '31
                getRASMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5027))
        End Select
    End Function

    ''' <summary>
    ''' Returns "" for anything but 0 or 1, because the result is set before the Select. Offset 1962
    ''' is also index 0 of getMeasModeComboData.
    ''' </summary>
    Public Function getOpeModeData(ByVal lngVal As Integer) As String
        getOpeModeData = ""
        Select Case lngVal
            Case 0
                getOpeModeData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1962))
            Case 1
                getOpeModeData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1963))
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 30. The first seven entries repeat getSelectComboData exactly, and index
    ''' 7 adds offset 450.
    ''' </summary>
    Private Function getPVDispComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2180))
            Case 1
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2220))
            Case 2
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2230))
            Case 3
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2360))
            Case 4
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2380))
            Case 5
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2370))
            Case 6
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2390))

            Case 7
                getPVDispComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 450))
            Case Else
                getPVDispComboData = ""
        End Select

    End Function

    ''' <summary>
    ''' Item code 31. The same eighteen literals as the UNIT_FLAG = 0 table of
    ''' getRyuryoUnitComboData, but fixed whatever the flag holds.
    ''' </summary>
    Public Function getMetricRyuryoUnitData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMetricRyuryoUnitData = "L/s"
            Case 1
                getMetricRyuryoUnitData = "L/min"
            Case 2
                getMetricRyuryoUnitData = "L/h"
            Case 3
                getMetricRyuryoUnitData = "L/d"
            Case 4
                getMetricRyuryoUnitData = "kL/d"
            Case 5
                getMetricRyuryoUnitData = "ML/d"
            Case 6
                getMetricRyuryoUnitData = "m3/s"
            Case 7
                getMetricRyuryoUnitData = "m3/min"
            Case 8
                getMetricRyuryoUnitData = "m3/h"
            Case 9
                getMetricRyuryoUnitData = "m3/d"
            Case 10
                getMetricRyuryoUnitData = "km3/d"
            Case 11
                getMetricRyuryoUnitData = "Mm3/d"
            Case 12
                getMetricRyuryoUnitData = "BBL/s"
            Case 13
                getMetricRyuryoUnitData = "BBL/min"
            Case 14
                getMetricRyuryoUnitData = "BBL/h"
            Case 15
                getMetricRyuryoUnitData = "BBL/d"
            Case 16
                getMetricRyuryoUnitData = "kBBL/d"
            Case 17
                getMetricRyuryoUnitData = "MBBL/d"
            Case Else
                getMetricRyuryoUnitData = ""
        End Select

    End Function
    ''' <summary>
    ''' Item code 32. The same eighteen literals as the non-zero UNIT_FLAG table of
    ''' getRyuryoUnitComboData, fixed whatever the flag holds.
    ''' </summary>
    Public Function getEnglishRyuryoUnitData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getEnglishRyuryoUnitData = "gal/s"
            Case 1
                getEnglishRyuryoUnitData = "gal/min"
            Case 2
                getEnglishRyuryoUnitData = "gal/h"
            Case 3
                getEnglishRyuryoUnitData = "gal/d"
            Case 4
                getEnglishRyuryoUnitData = "kgal/d"
            Case 5
                getEnglishRyuryoUnitData = "Mgal/d"
            Case 6
                getEnglishRyuryoUnitData = "ft3/s"
            Case 7
                getEnglishRyuryoUnitData = "ft3/min"
            Case 8
                getEnglishRyuryoUnitData = "ft3/h"
            Case 9
                getEnglishRyuryoUnitData = "ft3/d"
            Case 10
                getEnglishRyuryoUnitData = "kft3/d"
            Case 11
                getEnglishRyuryoUnitData = "Mft3/d"
            Case 12
                getEnglishRyuryoUnitData = "BBL/s"
            Case 13
                getEnglishRyuryoUnitData = "BBL/min"
            Case 14
                getEnglishRyuryoUnitData = "BBL/h"
            Case 15
                getEnglishRyuryoUnitData = "BBL/d"
            Case 16
                getEnglishRyuryoUnitData = "kBBL/d"
            Case 17
                getEnglishRyuryoUnitData = "MBBL/d"
            Case Else
                getEnglishRyuryoUnitData = ""
        End Select
    End Function
    ''' <summary>
    ''' Private; item code 33. Entries 0 to 7 match the UNIT_FLAG = 0 table of
    ''' getSekisanUnitComboData.
    ''' </summary>
    Private Function getMetricSekisanUnitData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMetricSekisanUnitData = "mL"
            Case 1
                getMetricSekisanUnitData = "L"
            Case 2
                getMetricSekisanUnitData = "m3"
            Case 3
                getMetricSekisanUnitData = "km3"
            Case 4
                getMetricSekisanUnitData = "Mm3"
            Case 5
                getMetricSekisanUnitData = "mBBL"
            Case 6
                getMetricSekisanUnitData = "BBL"
            Case 7
                getMetricSekisanUnitData = "kBBL"
            Case 8
                getMetricSekisanUnitData = "mL"
            Case Else
                getMetricSekisanUnitData = ""
        End Select
    End Function

    ''' <summary>
    ''' Private; item code 34. The same nine literals as the non-zero UNIT_FLAG table of
    ''' getSekisanUnitComboData, including "ACRf" at index 8.
    ''' </summary>
    Private Function getEnglishSekisanUnitData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getEnglishSekisanUnitData = "gal"
            Case 1
                getEnglishSekisanUnitData = "kgal"
            Case 2
                getEnglishSekisanUnitData = "ft3"
            Case 3
                getEnglishSekisanUnitData = "kft3"
            Case 4
                getEnglishSekisanUnitData = "Mft3"
            Case 5
                getEnglishSekisanUnitData = "mBBL"
            Case 6
                getEnglishSekisanUnitData = "BBL"
            Case 7
                getEnglishSekisanUnitData = "kBBL"
            Case 8
                getEnglishSekisanUnitData = "ACRf"
            Case Else
                getEnglishSekisanUnitData = ""
        End Select
    End Function


    Public Function getIntegerFigures(dblVal As Double) As Integer

        ' Counts the characters in the text of the truncated value, so a minus sign counts as a
        ' figure: 123.9 → "123" → 3, -12.7 → "-12" → 3, and 0.5 → "0" → 1. A magnitude large
        ' enough for CStr to use exponent notation is counted as that text.
        getIntegerFigures = Len(CStr(Fix(dblVal)))

    End Function

    ''' <summary>
    ''' Returns the format index, nine minus the number of decimals, for the numeric text strVal;
    ''' this is the value setDecimalPoint and getDecimalPointComboData expect. strVal is ByRef and
    ''' is trimmed in place when the value is positive, so the caller's string changes. CDbl throws
    ''' on text that is not a number. For example, "+12.345" with intLen 7 becomes "12.345", has
    ''' three decimals, and returns 6.
    ''' </summary>
    Public Function getDecimalPointFigures(ByRef strVal As String, intLen As Integer) As Integer
        Dim decimalPosition As Integer
        Dim decimalFig As Integer

        ' 符号を除去
        If CDbl(strVal) > 0 Then
            ' For a positive value a leading "+" is removed, and the remainder is cut to intLen -
            ' 1 characters. Zero and negative values skip this step, and a leading "-" does not
            ' affect the count after the point.
            If Mid(strVal, 1, 1) = "+" Then
                strVal = Mid(strVal, 2, intLen - 1)
            Else
                ' Without a leading "+", the text is cut to its first intLen - 1 characters.
                strVal = Mid(strVal, 1, intLen - 1)
            End If
        End If

        ' 小数点の位置
        decimalPosition = InStr(strVal, ".")

        ' 小数点以下の桁数
        decimalFig = Len(strVal) - decimalPosition

        ' 小数点以下の桁数を０～９の範囲にする
        If decimalPosition = 0 Then
            ' No point means no decimals: position 0 falls through to the Select and returns 9.
            decimalPosition = 0
        ElseIf decimalFig <= 9 Then
            ' From here decimalPosition holds the decimal count rather than the character
            ' position. For "1.5" the point is at 2 and Len is 3, so decimalFig is 1,
            ' decimalPosition becomes 1, and the Select returns 8.
            decimalPosition = decimalFig
        End If


        ' 少数点表示桁数をセレクト
        Select Case decimalPosition
            ' The Select maps n decimals to 9 - n, so 0 decimals → 9 and 9 decimals → 0; any other
            ' value falls to 0.
            Case 0
                Return 9
            Case 1
                Return 8
            Case 2
                Return 7
            Case 3
                Return 6
            Case 4
                Return 5
            Case 5
                Return 4
            Case 6
                Return 3
            Case 7
                Return 2
            Case 8
                Return 1
            Case 9
                Return 0
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Formats dblVal with the number of decimals the index selects (9 - lngFormat). The value is
    ''' first truncated by FncRoundDown to that same count, so the format pattern has no further
    ''' digit to round. lngFormat is an Object and is compared late-bound under Option Strict Off.
    ''' Example: 1.23456 with index 6 → FncRoundDown to 1.234 → "1.234".
    ''' </summary>
    Public Function setDecimalPoint(dblVal As Double, lngFormat As Object) As String

        Select Case lngFormat
            Case 0
                ' Indexes 0 and 1 put "0" before the point, so values below one still show a
                ' leading zero. From index 2 on, the extra "#" places print only digits that
                ' exist, so the text is not padded to a fixed width.
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 9), "0.000000000")
            Case 1
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 8), "0.00000000")

            Case 2
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 7), "#0.0000000")

            Case 3
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 6), "##0.000000")

            Case 4
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 5), "###0.00000")

            Case 5
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 4), "####0.0000")

            Case 6
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 3), "#####0.000")

            Case 7
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 2), "######0.00")

            Case 8
                setDecimalPoint = VB6.Format(FncRoundDown(dblVal, 1), "#######0.0")

            Case 9
                ' Index 9 skips FncRoundDown, so the whole-number format rounds the fraction,
                ' while every other index truncates it.
                setDecimalPoint = VB6.Format(dblVal, "#########0")

            Case Else
                ' Any index outside 0 to 9 returns CStr(dblVal), neither truncated nor formatted.
                setDecimalPoint = CStr(dblVal)

        End Select

    End Function

    ''' <summary>
    ''' Decodes two status words into a two-element array. Element 1 is the 32-character bit string,
    ''' upper word first and most significant bit first. Element 0 is the message for the leftmost
    ''' set bit, or the all-clear message when every bit is zero. Each word is expected to lie in 0
    ''' to 65535, so that its binary form fits the 16-character field.
    ''' </summary>
    Public Function getRAS(ByVal lngUpper As Integer, ByVal lngLower As Integer) As String()

        Dim intIndex As Int16
        Dim lngVal(1) As Integer
        Dim i As Integer
        Dim strWorkVal(1) As String
        Dim strworkRAS As String
        Dim strVal As String
        Dim strRAS() As String = New String(1) {}

        lngVal(0) = lngUpper
        lngVal(1) = lngLower
        strworkRAS = ""
        strWorkVal(0) = ""
        strWorkVal(1) = ""

        ' Each pass builds one word's binary digits by repeated division by two, putting each
        ' remainder in front: 5 gives "1", then "01", then "101". The Do...Loop While runs at
        ' least once, so 0 gives "0" rather than an empty string.
        For i = 0 To UBound(lngVal)
            Do
                strWorkVal(i) = lngVal(i) Mod 2 & strWorkVal(i)
                lngVal(i) = Fix(lngVal(i) / 2)
            Loop While lngVal(i) > 0

            ' The sixteen-zero pattern treats the digit string as a number and left-pads it, so
            ' "101" becomes "0000000000000101". The two padded words joined together make the 32
            ' positions scanned below.
            strworkRAS = strworkRAS & VB6.Format(strWorkVal(i), "0000000000000000")
        Next i
        strVal = strworkRAS
        ' Element 1 carries the raw bit string so the caller can show or test individual bits.
        strRAS(1) = strVal
        ' A string of 32 zeros means no bit is set in either word.
        If strVal <> "00000000000000000000000000000000" Then
            ' Scans from the left and stops at the first "1", so only the most significant set bit
            ' gets a message and lower bits are ignored. Position p maps to getRASMsg(p - 1):
            ' upper = 32768 sets position 1 → message 0, while upper = 0 and lower = 1 set only
            ' position 32 → message 31.
            For intIndex = 1 To 32
                If Mid(strworkRAS, intIndex, 1) = "1" Then
                    strRAS(0) = getRASMsg(intIndex - 1) 'メッセージを編集
                    Exit For
                End If
            Next
        Else
            ' Offset 4880 supplies the message for the all-clear case.
            strRAS(0) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4880))
        End If


        ' VB6.CopyArray returns a copy of strRAS as the result.
        getRAS = VB6.CopyArray(strRAS)

    End Function

    ''' <summary>
    ''' Labels chosen by UNIT_FLAG: 0 gives "℃" or "K", and any other value gives "F" or "K". Index
    ''' 1 is "K" in both cases, so only index 0 changes with the flag.
    ''' </summary>
    Public Function getTempraComboData(ByVal lngVal As Integer) As String
        If UNIT_FLAG = 0 Then

            Select Case lngVal
                Case 0
                    getTempraComboData = "℃"
                Case 1
                    getTempraComboData = "K"


                Case Else
                    getTempraComboData = ""
            End Select
        Else

            Select Case lngVal
                Case 0
                    getTempraComboData = "F"
                Case 1
                    getTempraComboData = "K"
                Case Else
                    getTempraComboData = ""
            End Select
        End If
    End Function

    ''' <summary>
    ''' Offsets 7615 to 7617 for indexes 0 to 2.
    ''' </summary>
    Public Function getModeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7615))
            Case 1
                getModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7616))
            Case 2
                getModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7617))
            Case Else
                getModeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal time labels in 30-minute steps: index n shows (n + 1) × 30 minutes as hh:mm, so 0 →
    ''' "00:30" and 5 → "03:00".
    ''' </summary>
    Public Function getQuickComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getQuickComboData = "00:30"
            Case 1
                getQuickComboData = "01:00"
            Case 2
                getQuickComboData = "01:30"
            Case 3
                getQuickComboData = "02:00"
            Case 4
                getQuickComboData = "02:30"
            Case 5
                getQuickComboData = "03:00"

            Case Else
                getQuickComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 5801 and 5802.
    ''' </summary>
    Public Function getStopStartComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getStopStartComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5801))
            Case 1
                getStopStartComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5802))
            Case Else
                getStopStartComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Same two labels as getSekisanBurnOutComboData, callable from outside the module.
    ''' </summary>
    Public Function getBurnOutComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getBurnOutComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2670))
            Case Else
                getBurnOutComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 5402 to 5404.
    ''' </summary>
    Public Function getRangeSpecComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getRangeSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5402))
            Case 1
                getRangeSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5403))
            Case 2
                getRangeSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5404))
            Case Else
                getRangeSpecComboData = ""
        End Select
    End Function
    ''' <summary>
    ''' Index 0 uses 5407, and index 1 reuses 2720, which is index 2 of getRangeTypeComboData.
    ''' </summary>
    Public Function getRangeType2ComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getRangeType2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5407))
            Case 1
                getRangeType2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2720))

            Case Else
                getRangeType2ComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal date-order patterns that depend neither on resources nor on BASE.
    ''' </summary>
    Public Function getDaySetComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getDaySetComboData = "YYYY/MM/DD"
            Case 1
                getDaySetComboData = "DD/MM/YYYY"
            Case 2
                getDaySetComboData = "MM/DD/YYYY"
            Case Else
                getDaySetComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Public copy of the private getSystemUnitComboData, with the same offsets, 2260 and 2270.
    ''' </summary>
    Public Function getSystemUnit2ComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSystemUnit2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
            Case 1
                getSystemUnit2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
            Case Else
                getSystemUnit2ComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 7508 and 7509.
    ''' </summary>
    Public Function getPrintKeyComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getPrintKeyComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7508))
            Case 1
                getPrintKeyComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7509))
            Case Else
                getPrintKeyComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Two-entry list on offsets 7579 and 7580, separate from getMeasMethodComboData, which has
    ''' three entries on other offsets.
    ''' </summary>
    Public Function getMeasMeshodComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeasMeshodComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7579))
            Case 1
                getMeasMeshodComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7580))
            Case Else
                getMeasMeshodComboData = ""
        End Select
    End Function
    ''' <summary>
    ''' Index 0 shares offset 2420, and index 1 uses 3200.
    ''' </summary>
    Public Function getAnalogONOFFComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAnalogONOFFComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getAnalogONOFFComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3200))
            Case Else
                getAnalogONOFFComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Four labels. Indexes 0 and 1 match getAnalogCH2ComboData, while indexes 2 and 3 use 5656 and
    ''' 5657 where that function uses 5658 and 5659.
    ''' </summary>
    Public Function getAnalogCH1ComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAnalogCH1ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getAnalogCH1ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5655))
            Case 2
                getAnalogCH1ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5656))
            Case 3
                getAnalogCH1ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5657))
            Case Else
                getAnalogCH1ComboData = ""
        End Select
    End Function
    ''' <summary>
    ''' Counterpart of getAnalogCH1ComboData that differs only at indexes 2 and 3.
    ''' </summary>
    Public Function getAnalogCH2ComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAnalogCH2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420))
            Case 1
                getAnalogCH2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5655))
            Case 2
                getAnalogCH2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5658))
            Case 3
                getAnalogCH2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5659))
            Case Else
                getAnalogCH2ComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 5660, 5661 and 5200; the last is also index 8 of getHaikanZaiAtusaComboData.
    ''' </summary>
    Public Function getOpeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getOpeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5660))
            Case 1
                getOpeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5661))
            Case 2
                getOpeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200))
            Case Else
                getOpeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 5662 and 5663.
    ''' </summary>
    Public Function getMeasureComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeasureComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5662))
            Case 1
                getMeasureComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5663))
            Case Else
                getMeasureComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Index 1 uses offset 5665, shared with getSendTemp2ComboData; only index 0 differs (5664
    ''' here, 5666 there).
    ''' </summary>
    Public Function getSendTempComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSendTempComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5664))
            Case 1
                getSendTempComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5665))
            Case Else
                getSendTempComboData = ""
        End Select
    End Function


    Public Function getSendTemp2ComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSendTemp2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5666))
            Case 1
                getSendTemp2ComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5665))
            Case Else
                getSendTemp2ComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Same offsets as the private getAutoManualData, reachable from outside the module.
    ''' </summary>
    Public Function getAutoManComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getAutoManComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550))
            Case 1
                getAutoManComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050))
            Case Else
                getAutoManComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 6809 and 6810.
    ''' </summary>
    Public Function getSampleComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSampleComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6809))
            Case 1
                getSampleComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6810))
            Case Else
                getSampleComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Index 0 shares offset 1962 with getOpeModeData, and index 1 uses 6811. Both functions return
    ''' an empty string for other values, this one through Case Else.
    ''' </summary>
    Public Function getMeasModeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeasModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1962))
            Case 1
                getMeasModeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6811))
            Case Else
                getMeasModeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 6812 and 6813.
    ''' </summary>
    Public Function getMeashousikiComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeashousikiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6812))
            Case 1
                getMeashousikiComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6813))
            Case Else
                getMeashousikiComboData = ""
        End Select
    End Function


    ''' <summary>
    ''' Index 0 is offset 2340 and index 1 is 2330, in descending order.
    ''' </summary>
    Public Function getSignalComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSignalComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2340))
            Case 1
                getSignalComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2330))
            Case Else
                getSignalComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Nine labels: indexes 0 to 7 use the consecutive offsets 6814 to 6821, and index 8 reuses
    ''' 3440, which is index 0 of getSendPatternComboData.
    ''' </summary>
    Public Function getSendPattenComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6814))
            Case 1
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6815))
            Case 2
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6816))
            Case 3
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6817))
            Case 4
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6818))
            Case 5
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6819))
            Case 6
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6820))
            Case 7
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6821))
            Case 8
                getSendPattenComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3440))

            Case Else
                getSendPattenComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 7586 to 7588.
    ''' </summary>
    Public Function getSensorSpecComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSensorSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7586))
            Case 1
                getSensorSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7587))
            Case 2
                getSensorSpecComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7588))
            Case Else
                getSensorSpecComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 7528, 7529 and 7582.
    ''' </summary>
    Public Function getSensorConnectComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSensorConnectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7528))
            Case 1
                getSensorConnectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7529))
            Case 2
                getSensorConnectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7582))
            Case Else
                getSensorConnectComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' The first two entries of getSelectComboData, so indexes 0 and 1 read the same in both lists.
    ''' </summary>
    Public Function getShowSelectComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getShowSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2180))
            Case 1
                getShowSelectComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2220))
            Case Else
                getShowSelectComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal powers of two: index n gives 2^n, so 0 → "1" and 6 → "64".
    ''' </summary>
    Public Function getSendPulseComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSendPulseComboData = "1"
            Case 1
                getSendPulseComboData = "2"
            Case 2
                getSendPulseComboData = "4"
            Case 3
                getSendPulseComboData = "8"
            Case 4
                getSendPulseComboData = "16"
            Case 5
                getSendPulseComboData = "32"
            Case 6
                getSendPulseComboData = "64"

            Case Else
                getSendPulseComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Literal multiples of sixteen: index n gives 16 × (n + 1), so 0 → "16" and 7 → "128".
    ''' </summary>
    Public Function getCannelComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getCannelComboData = "16"
            Case 1
                getCannelComboData = "32"
            Case 2
                getCannelComboData = "48"
            Case 3
                getCannelComboData = "64"
            Case 4
                getCannelComboData = "80"
            Case 5
                getCannelComboData = "96"
            Case 6
                getCannelComboData = "112"
            Case 7
                getCannelComboData = "128"
            Case Else
                getCannelComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Offsets 3730 to 3750 in steps of ten.
    ''' </summary>
    Public Function getMeasRangeComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getMeasRangeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3730))
            Case 1
                getMeasRangeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3740))
            Case 2
                getMeasRangeComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3750))

            Case Else
                getMeasRangeComboData = ""
        End Select
    End Function

    ''' <summary>
    ''' Indexes 0, 1 and 3 use 3760, 3770 and 3780, while index 2 uses 4650.
    ''' </summary>
    Public Function getIsouSiftComboData(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getIsouSiftComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3760))
            Case 1
                getIsouSiftComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3770))
            Case 2
                getIsouSiftComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4650))
            Case 3
                getIsouSiftComboData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3780))

            Case Else
                getIsouSiftComboData = ""
        End Select
    End Function
    ''' <summary>
    ''' Index 0 is a resource label (offset 7626). Indexes 1 to 9 return the index itself as text,
    ''' and anything else returns an empty string.
    ''' </summary>
    Public Function getSpecification(ByVal lngVal As Integer) As String
        Select Case lngVal
            Case 0
                getSpecification = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7626))
            Case 1
                getSpecification = "1"
            Case 2
                getSpecification = "2"
            Case 3
                getSpecification = "3"
            Case 4
                getSpecification = "4"
            Case 5
                getSpecification = "5"
            Case 6
                getSpecification = "6"
            Case 7
                getSpecification = "7"
            Case 8
                getSpecification = "8"
            Case 9
                getSpecification = "9"
            Case Else
                getSpecification = ""
        End Select
    End Function

    ''' <summary>
    ''' Seven labels, 0 to 6, on offsets 5651, 5652, 5688 to 5690, 5693 and 5694. The result is set
    ''' to String.Empty first, so values outside 0 to 6 return an empty string without a Case Else.
    ''' </summary>
    Public Function getNetuRyoSekisan(ByVal lngVal As Integer) As String
        getNetuRyoSekisan = System.String.Empty
        Select Case lngVal
            Case 0
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5651))
            Case 1
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5652))
            Case 2
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5688))
            Case 3
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5689))
            Case 4
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5690))
            Case 5
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5693))
            Case 6
                getNetuRyoSekisan = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5694))
        End Select
    End Function

End Module

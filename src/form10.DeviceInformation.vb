' Reads operating information from the connected device with two Modbus register-read requests and
' fills DataGridView1 with the results, one row per item, with its unit label in column 1 and its
' value in column 2. ReadInfButton_Click opens the device and sends the first request. It then
' decodes 32-bit integers, doubles and 16-bit integers from fixed byte offsets of the reply, and
' sends the second request only if the first succeeded. Each displayed value is also copied into
' the shared g_tDopKado(1, row + 1).sData. Only a run where both requests succeed stamps
' g_sGetTime and sets gintIsReadD1 to 1.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class form10
    Inherits System.Windows.Forms.Form

#Region "ﾌｫｰﾑ ﾃﾞｨｰﾌﾟｲﾝﾀで生成されたｺｰﾄﾞ "
#End Region

    ''' <summary>
    ''' Both replies are decoded by position, so every offset below depends on the start register
    ''' and count built into its request. Changing a count means shifting the later offsets and
    ''' resizing bytRcv to match.
    ''' </summary>
    Private Sub ReadInfButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadInfButton.Click
        ' 2007/09/20
        Dim blRet As Boolean
        Dim bytSnd(), bytRcv() As Byte
        Dim bytsndSize, bytRcvSize As Short
        Dim str_unit As String
        Dim strCmd(27) As String
        ''''''2010/02/04
        Dim str As String
        Dim iStart As Short
        Dim iEnd As Short
        Dim dbWork As Double

        ' 送信する字数を計算
        bytsndSize = 7
        ' ReDim bytSnd(7) gives eight elements, indices 0 to 7. Only 0 to 5 are filled here, and
        ' bytsndSize passes the length on to execProcess.
        ReDim bytSnd(bytsndSize)

        ' ｺﾏﾝﾄﾞ作成
        bytSnd(0) = CByte(CShort(gstrCommStaitionNo))
        ' Function code 4 reads input registers. Bytes 2-3 give start register &H013C and bytes
        ' 4-5 the count &H0036, which is 54 registers or 108 data bytes.
        bytSnd(1) = &H4S
        bytSnd(2) = &H1S
        bytSnd(3) = &H3CS
        bytSnd(4) = &H0S
        bytSnd(5) = &H36S

        ' An upper bound of 112 gives 113 bytes: 3 header bytes (address, function, byte count),
        ' 108 data bytes and two trailing bytes. That is why data offsets start at 3.
        bytRcvSize = 112
        ReDim bytRcv(bytRcvSize)

        ' Buttons stay disabled during the exchange and are re-enabled on both the early exit and
        ' the normal end.
        modifyStateButtonCtrl(Me, ButtonStat.BUTTON_DISABLE)

        Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4019))

        '通信をオープンする　旧ﾋｽﾄ:19980728
        If Not Device_Open() Then
            ' If the open fails, nothing is sent. The form is restored and the failure text goes
            ' to the main MDI form's status bar instead of StatusBar2.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, ButtonStat.BUTTON_ENABLE)
            Cursor.Current = System.Windows.Forms.Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            Exit Sub
        End If

        'ｺﾏﾝﾄﾞの実行
        blRet = execProcess(bytSnd, bytsndSize, bytRcv, bytRcvSize, 0)
        ' When the first exchange fails, no second request is sent and the grid is left untouched.
        If blRet Then
            ' 本体ユニット取得
            ' 2007/09/13
            Call getSystemUnit()
            Call setBlankForm1UnitLabel()
            ' 残塩用ユニットの取得
            str_unit = getRyusokuUnit()
            ' レンジ用ユニットの取得
            ' 2007/09/22
            Call getRangeKind()
            Call get6Unit()
            ' str_unit is overwritten here, so row 31 shows the range-kind unit rather than the
            ' value from getRyusokuUnit. getRangeKind runs before gintRangeKind is read.
            str_unit = getRangeKindUnit(gintRangeKind)
            ' 温度用単位取得
            ' 2007/10/23
            Dim str_tunit As String
            str_tunit = getTempUnitString(gintTempUnit)

            ' mUnitForm10 is read right after this call for the unit labels below.
            Call SubGetUnitForm10(UNIT_FLAG, INI_LANG_FLAG)

            Call SubKadoJoho_Init()

            ' Row r's value is stored in g_tDopKado(1, r + 1), so the second index always runs one
            ' ahead of the grid row, from row 0 to 1 up to row 31 to 32.
            With DataGridView1
                '単位セット
                .Item(1, 0).Value = "[" & mUnitForm10(0) & "]"
                .Item(1, 1).Value = "[" & mUnitForm10(3) & "]"
                .Item(1, 2).Value = "[" & mUnitForm10(0) & "]"
                .Item(1, 3).Value = "[" & mUnitForm10(3) & "]"
                .Item(1, 4).Value = "[" & mUnitForm10(0) & "]"
                .Item(1, 5).Value = "[" & mUnitForm10(3) & "]"
                .Item(1, 6).Value = "[" & mUnitForm10(0) & "]"
                .Item(1, 7).Value = "[" & str_tunit & "]"
                .Item(1, 8).Value = "[" & mUnitForm10(3) & "]"
                .Item(1, 20).Value = "[" & mUnitForm10(1) & "]"
                .Item(1, 21).Value = "[" & mUnitForm10(1) & "]"
                .Item(1, 31).Value = "[" & str_unit & "]"

                ' Data bytes 3 to 6 are read as a 32-bit integer and kept as text for both the
                ' grid and g_tDopKado.
                str = ByteToInt32(bytRcv(3), bytRcv(4), bytRcv(5), bytRcv(6))
                .Item(2, 0).Value = str
                g_tDopKado(1, 1).sData = str

                iStart = 7
                iEnd = 8
                ' Each double occupies 8 bytes from iStart, and iEnd is 8 in every call. The
                ' layout is a double at 7, an integer at 15 to 18, a double at 19, an integer at
                ' 27 to 30, then doubles every 8 bytes from 31 to 94.
                getDouble(bytRcv, iStart, iEnd, dbWork)
                ' The digit count given to FncRoundDown matches the decimals in the format string.
                ' Row 7 uses 2 digits, rows 9 to 11 use 3, and the other double rows in this block
                ' use 1.
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 1).Value = str
                g_tDopKado(1, 2).sData = str

                str = ByteToInt32(bytRcv(15), bytRcv(16), bytRcv(17), bytRcv(18))
                .Item(2, 2).Value = str
                g_tDopKado(1, 3).sData = str

                iStart = 19
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 3).Value = str
                g_tDopKado(1, 4).sData = str

                str = ByteToInt32(bytRcv(27), bytRcv(28), bytRcv(29), bytRcv(30))
                .Item(2, 4).Value = str
                g_tDopKado(1, 5).sData = str

                iStart = 31
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 5).Value = str
                g_tDopKado(1, 6).sData = str

                iStart = 39
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 6).Value = str
                g_tDopKado(1, 7).sData = str

                iStart = 47
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                .Item(2, 7).Value = str
                g_tDopKado(1, 8).sData = str

                iStart = 55
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 8).Value = str
                g_tDopKado(1, 9).sData = str

                iStart = 63
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 3), "0.000")
                .Item(2, 9).Value = str
                g_tDopKado(1, 10).sData = str

                iStart = 71
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 3), "0.000")
                .Item(2, 10).Value = str
                g_tDopKado(1, 11).sData = str

                iStart = 79
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 3), "0.000")
                .Item(2, 11).Value = str
                g_tDopKado(1, 12).sData = str

                iStart = 87
                iEnd = 8
                getDouble(bytRcv, iStart, iEnd, dbWork)
                str = VB6.Format(FncRoundDown(dbWork, 1), "0.0")
                .Item(2, 12).Value = str
                g_tDopKado(1, 13).sData = str

                ' From offset 95 the reply switches to 2-byte integers, one per row, ending at
                ' offset 108. Bytes 109 and 110 of the data are not read.
                str = ByteToInt16(bytRcv(95), bytRcv(96))
                .Item(2, 13).Value = str
                g_tDopKado(1, 14).sData = str

                str = ByteToInt16(bytRcv(97), bytRcv(98))
                .Item(2, 14).Value = str
                g_tDopKado(1, 15).sData = str

                str = ByteToInt16(bytRcv(99), bytRcv(100))
                .Item(2, 15).Value = str
                g_tDopKado(1, 16).sData = str

                str = ByteToInt16(bytRcv(101), bytRcv(102))
                .Item(2, 16).Value = str
                ' Row 16 first receives the raw code, which is then replaced by a resource label.
                ' Codes 0, 1 and 2 each map to one, and any other code leaves the cell and
                ' g_tDopKado empty.
                Select Case CShort(str)
                    Case 0
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3730))
                    Case 1
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3740))
                    Case 2
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3750))
                    Case Else
                        str = ""
                End Select
                .Item(2, 16).Value = str
                g_tDopKado(1, 17).sData = str

                str = ByteToInt16(bytRcv(103), bytRcv(104))
                ' Codes 0 to 3 map to labels, and code 2 takes its key from outside the 37xx block
                ' the others use. Any other code shows an empty cell.
                Select Case CShort(str)
                    Case 0
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3760))
                    Case 1
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3770))
                    Case 2
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1560))
                    Case 3
                        str = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3780))
                    Case Else
                        str = ""
                End Select
                .Item(2, 17).Value = str
                g_tDopKado(1, 18).sData = str

                str = ByteToInt16(bytRcv(105), bytRcv(106))
                .Item(2, 18).Value = str
                g_tDopKado(1, 19).sData = str

                str = ByteToInt16(bytRcv(107), bytRcv(108))
                .Item(2, 19).Value = str
                g_tDopKado(1, 20).sData = str
            End With

            ' The second request also uses function 4, with start register &H01A8 and count &H002A
            ' (42 registers, 84 data bytes). A bound of 88 gives 89 bytes: 3 header, 84 data and 2
            ' trailing.
            bytsndSize = 7
            ReDim bytSnd(bytsndSize)

            bytSnd(0) = CByte(CShort(gstrCommStaitionNo))
            bytSnd(1) = &H4S
            bytSnd(2) = &H1S
            bytSnd(3) = &HA8S
            bytSnd(4) = &H0S
            bytSnd(5) = &H2AS
            bytRcvSize = 88

            ReDim bytRcv(bytRcvSize)

            ' If this request fails, rows 0 to 19 already hold new values but rows 20 to 31 keep
            ' their earlier ones, and g_sGetTime and gintIsReadD1 are not updated.
            blRet = execProcess(bytSnd, bytsndSize, bytRcv, bytRcvSize, 0)
            If blRet Then
                With DataGridView1
                    ' 2009/12/21
                    iStart = 3
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    ' Rows 20 and 21 show 3 decimals when UNIT_FLAG is 0 and 4 otherwise, matching
                    ' the unit label taken from mUnitForm10(1).
                    If UNIT_FLAG = 0 Then
                        str = VB6.Format(FncRoundDown(dbWork, 3), "0.000")
                    Else
                        str = VB6.Format(FncRoundDown(dbWork, 4), "0.0000")
                    End If

                    .Item(2, 20).Value = str
                    g_tDopKado(1, 21).sData = str

                    ' 2009/12/21
                    iStart = 11
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    If UNIT_FLAG = 0 Then
                        str = VB6.Format(FncRoundDown(dbWork, 3), "0.000")
                    Else
                        str = VB6.Format(FncRoundDown(dbWork, 4), "0.0000")
                    End If

                    .Item(2, 21).Value = str
                    g_tDopKado(1, 22).sData = str

                    ' Two 2-byte integers sit at 19 to 22, between the first two doubles and the
                    ' run of doubles that starts at 23 and steps by 8 up to offset 86.
                    str = ByteToInt16(bytRcv(19), bytRcv(20))
                    .Item(2, 22).Value = str
                    g_tDopKado(1, 23).sData = str
                    str = ByteToInt16(bytRcv(21), bytRcv(22))
                    .Item(2, 23).Value = str
                    g_tDopKado(1, 24).sData = str

                    iStart = 23
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 4), "0.0000")
                    .Item(2, 24).Value = str
                    g_tDopKado(1, 25).sData = str

                    iStart = 31
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 25).Value = str
                    g_tDopKado(1, 26).sData = str

                    iStart = 39
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 26).Value = str
                    g_tDopKado(1, 27).sData = str

                    iStart = 47
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 27).Value = str
                    g_tDopKado(1, 28).sData = str

                    iStart = 55
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 28).Value = str
                    g_tDopKado(1, 29).sData = str

                    iStart = 63
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 29).Value = str
                    g_tDopKado(1, 30).sData = str

                    iStart = 71
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 2), "0.00")
                    .Item(2, 30).Value = str
                    g_tDopKado(1, 31).sData = str

                    iStart = 79
                    iEnd = 8
                    getDouble(bytRcv, iStart, iEnd, dbWork)
                    str = VB6.Format(FncRoundDown(dbWork, 4), "0.0000")
                    .Item(2, 31).Value = str
                    g_tDopKado(1, 32).sData = str

                End With
                ' In this VB6 format string, "nn" is minutes and "mm" after "yyyy/" is the month.
                g_sGetTime = VB6.Format(Now, "yyyy/mm/dd hh:nn:ss")

                ' This flag is set only after both exchanges succeed.
                gintIsReadD1 = 1
            Else
            End If
        Else
        End If
        ' Reached whether or not either exchange succeeded; only the open failure returns earlier.
        modifyStateButtonCtrl(Me, ButtonStat.BUTTON_ENABLE)
        Cursor.Current = System.Windows.Forms.Cursors.Default
        ' gstrModbusErr is appended on success and failure alike, so the finishing message carries
        ' whatever it currently holds.
        StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4029)) & " " & gstrModbusErr
    End Sub

    ''' <summary>
    ''' Returns 0 without reading either argument. With no declared return type, the value comes
    ''' back as Object.
    ''' </summary>
    Private Function getInfData(ByRef sMeasureLine As String, ByRef sRnzk_Data() As String)

        getInfData = 0
        Exit Function

    End Function

End Class

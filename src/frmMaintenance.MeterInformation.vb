' Reads meter information from the device over Modbus and saves it as a CSV file.
' ReadInfButton_Click sends two read-input-register requests in turn. It decodes fixed-offset
' fields from each reply into DataGridView1 and into row 1 of g_tDenKado, stamps g_sGetTime(1),
' and sets gReadChk_F_1 to 1 only when both replies are acknowledged. SaveInfButton_Click refuses
' to save until that flag is 1, asks for a target file and passes it to SetInfData. SetInfData
' writes a heading, the read time and items 9 to 26 of g_tDenKado, so a read must come first and
' the file holds whatever g_tDenKado contains when saving.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form

	' データ読込み
	Private Sub ReadInfButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadInfButton.Click
		' Holds the outgoing request frame; bGetData below receives the reply.
		Dim bRetData() As Byte 'データバッファ
		Dim sTmp As String
		Dim iCnt As Short 'ブロックのカウント
		Dim bRetacknak As Boolean 'ackのbool値
		Dim sGetStr() As String
		Dim uSendLen As Short
		Dim uRcvLen As Short
		Dim fResult As Double
		Dim uOfset As Short
		Dim uSize As Short
		Dim nLen As Short
		Dim bGetData() As Byte 'データバッファ
		Dim sValue As String
		
		ReDim sGetStr(27)
		
		'modbusフレームの設定
		uSendLen = 7 'パケットの送信サイズ
		' ReDim bRetData(7) gives 8 bytes, indices 0 to 7; only 0 to 5 are filled here, and 6 and
		' 7 stay zero when the buffer goes to execProcess with uSendLen 7.
		ReDim bRetData(uSendLen) '送信パケット数を設定
		' modbusフレームを作成
		bRetData(0) = CByte(CShort(gstrCommStaitionNo)) 'IDアドレス
		' Function code 4 is the Modbus read-input-registers request; it asks for 0x2C = 44
		' registers starting at register 0x8C (140).
		bRetData(1) = &H4 'ファンクションコード
		bRetData(2) = &H0 'スタートアドレス(Hi)
		bRetData(3) = &H8C 'スタートアドレス(Low)
		bRetData(4) = &H0 'リードデータ長(Hi)
		bRetData(5) = &H2C 'リードデータ長(Low)
		
		' 44 registers are 88 data bytes; with the 3-byte reply header (address, function, byte
		' count) and 2-byte CRC the reply is 93 bytes, which ReDim bGetData(92) provides as
		' indices 0 to 92, with data at 3 through 90.
		uRcvLen = 92 '受信データ長
		ReDim bGetData(uRcvLen) 'データ格納サイズ再定義
		
		'処理中メッセージは無し
		Call modifyStateButtonCtrl(Me, 0)        ' フォーム上のボタンコントロールのイネーブル制御
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4019))
		
        ' Device_Open is checked before each of the two requests; on failure the buttons and
        ' cursor are restored, the error goes to the MDI parent's status bar rather than
        ' StatusBar2, and the handler returns without touching gReadChk_F_1.
        If Not Device_Open() Then
            MsgBox((My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))), MsgBoxStyle.Critical)
            '読込み失敗
            Call modifyStateButtonCtrl(Me, 1)        ' フォーム上のボタンコントロールのイネーブル制御
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            Exit Sub
        End If
		
		'modbus電文送信
        bRetacknak = execProcess(bRetData, uSendLen, bGetData, uRcvLen, 0)
		
		' Everything below, including the second request, runs only if the first reply was
		' acknowledged; otherwise control drops to the common cleanup with bRetacknak False.
		If bRetacknak = True Then
			'単位文字1を設定
			Call getSystemUnit() 'ｼｽﾃﾑ設定単位を取得
			
			Call setBlankForm1UnitLabel() 'form1の単位ラベル消去
			sTmp = getRyusokuUnit() '流速単位を取得
			Call setBlankRyuryoUnitLabel() '流量単位ラベル消去
			Call setBlankSekisanUnitLabel() '積算単位ラベル消去
			
			' SubGetUnitForm11 fills mUnitForm11; entries 0 and 3 are the two unit strings used
			' below, each wrapped in brackets.
			SubGetUnitForm11(UNIT_FLAG, INI_LANG_FLAG) '単位の取得
			
            With DataGridView1
                ' Grid column 1 holds unit labels and column 2 holds values; only rows 5, 8 and 15
                ' get a unit here.
                DataGridView1.Item(1, 5).Value = "[" & mUnitForm11(3) & "]"
                DataGridView1.Item(1, 15).Value = "[" & mUnitForm11(0) & "]"
                DataGridView1.Item(1, 8).Value = "[" & mUnitForm11(0) & "]"
            
			    ' Items 1 to 8 alternate: odd items, decoded as 4-byte integers, take
			    ' mUnitForm11(0), and even items, decoded as doubles, take mUnitForm11(3).
			    g_tDenKado(1, 1).sUnit = "[" & mUnitForm11(0) & "]"
			    g_tDenKado(1, 2).sUnit = "[" & mUnitForm11(3) & "]"
			    g_tDenKado(1, 3).sUnit = "[" & mUnitForm11(0) & "]"
			    g_tDenKado(1, 4).sUnit = "[" & mUnitForm11(3) & "]"
			    g_tDenKado(1, 5).sUnit = "[" & mUnitForm11(0) & "]"
			    g_tDenKado(1, 6).sUnit = "[" & mUnitForm11(3) & "]"
			    g_tDenKado(1, 7).sUnit = "[" & mUnitForm11(0) & "]"
			    g_tDenKado(1, 8).sUnit = "[" & mUnitForm11(3) & "]"
			    g_tDenKado(1, 16).sUnit = "[" & mUnitForm11(3) & "]"
			    g_tDenKado(1, 17).sUnit = "[" & mUnitForm11(0) & "]"
			    g_tDenKado(1, 20).sUnit = "[" & mUnitForm11(0) & "]"
			
			    '受信データのﾃﾞｰﾀ部をそれぞれの変数に格納
			    sValue = ByteToInt32(bGetData(3), bGetData(4), bGetData(5), bGetData(6))
			    ' First reply layout: four pairs of a 4-byte integer and an 8-byte double
			    ' (3-6/7-14, 15-18/19-26, 27-30/31-38, 39-42/43-50) fill items 1 to 8, which are
			    ' stored but not shown in the grid; then integers at 51 and 55 and doubles at 59,
			    ' 67, 75 and 83.
			    g_tDenKado(1, 1).sData = sValue
			
			    uOfset = 7
			    uSize = 8
                ' getDouble decodes uSize bytes from uOfset into fResult; offset 7 with size 8
                ' covers bytes 7 to 14, right after the integer at 3 to 6.
                Call getDouble(bGetData, uOfset, uSize, fResult)
			    ' FncRoundDown receives the same digit count that the format string shows, here 1
			    ' digit with "0.0".
			    sValue = VB6.Format(FncRoundDown(fResult, 1), "0.0")
			    g_tDenKado(1, 2).sData = sValue
			
			    sValue = ByteToInt32(bGetData(15), bGetData(16), bGetData(17), bGetData(18))
			    g_tDenKado(1, 3).sData = sValue
			
			    uOfset = 19
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
			    sValue = VB6.Format(FncRoundDown(fResult, 1), "0.0")
			    g_tDenKado(1, 4).sData = sValue
			
			    sValue = ByteToInt32(bGetData(27), bGetData(28), bGetData(29), bGetData(30))
			    g_tDenKado(1, 5).sData = sValue
			
			    uOfset = 31
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
			    sValue = VB6.Format(FncRoundDown(fResult, 1), "0.0")
			    g_tDenKado(1, 6).sData = sValue
			
			    sValue = ByteToInt32(bGetData(39), bGetData(40), bGetData(41), bGetData(42))
			    g_tDenKado(1, 7).sData = sValue
			
			    uOfset = 43
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
			    sValue = VB6.Format(FncRoundDown(fResult, 1), "0.0")
			    g_tDenKado(1, 8).sData = sValue
			
			    sValue = ByteToInt32(bGetData(51), bGetData(52), bGetData(53), bGetData(54))
			    ' The integers at bytes 51 and 55 go to grid rows 16 and 17 and to items 9 and 10.
			    DataGridView1.Item(2, 16).Value = sValue
			    g_tDenKado(1, 9).sData = sValue
			
			    sValue = ByteToInt32(bGetData(55), bGetData(56), bGetData(57), bGetData(58))
			    DataGridView1.Item(2, 17).Value = sValue
			    g_tDenKado(1, 10).sData = sValue
			
			    uOfset = 59
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
                sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
			    ' Item numbers do not follow byte order here: offset 59 goes to item 13, 67 to
			    ' item 11 and 75 to item 12, and any change to offsets must keep this mapping.
			    DataGridView1.Item(2, 0).Value = sValue
			    g_tDenKado(1, 13).sData = sValue
			
			    uOfset = 67
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
                sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
			    DataGridView1.Item(2, 1).Value = sValue
			    g_tDenKado(1, 11).sData = sValue
			
			    uOfset = 75
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
                sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
			    DataGridView1.Item(2, 2).Value = sValue
			    g_tDenKado(1, 12).sData = sValue
			
			    uOfset = 83
			    uSize = 8
                Call getDouble(bGetData, uOfset, uSize, fResult)
			    ' The last field, bytes 83 to 90, ends just before the CRC at 91 and 92, and it
			    ' keeps four decimal places.
			    sValue = VB6.Format(FncRoundDown(fResult, 4), "0.0000")
			    DataGridView1.Item(2, 3).Value = sValue
			    g_tDenKado(1, 14).sData = sValue
            End With
			
			'変数の再定義
			
            '受信パケットの送信サイズを設定
            uSendLen = 7 'パケットの送信サイズ
            ' The second request reuses both buffers, resized for its own lengths.
            ReDim bRetData(uSendLen) '送信パケット数を設定
            '   modbus作成
            bRetData(0) = CByte(CShort(gstrCommStaitionNo))
            bRetData(1) = &H4
            bRetData(2) = &H0
            ' Second request: start register 0xE4 (228), 0x24 = 36 registers.
            bRetData(3) = &HE4
            bRetData(4) = &H0
            bRetData(5) = &H24
            ' 36 registers are 72 data bytes; 3 + 72 + 2 = 77 bytes, indices 0 to 76, with data at
            ' 3 through 74.
            uRcvLen = 76 '受信データ長
            ReDim bGetData(uRcvLen) 'データ格納サイズ再定義
            If Not Device_Open() Then
                MsgBox((My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))), MsgBoxStyle.Critical)
                Call modifyStateButtonCtrl(Me, 1)        ' フォーム上のボタンコントロールのイネーブル制御
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MDIForm1.StatusBar1.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
                Exit Sub
            End If
            bRetacknak = execProcess(bRetData, uSendLen, bGetData, uRcvLen, 0)
            If bRetacknak = True Then
                With DataGridView1
                    ' Second reply layout: seven doubles at 3, 11, 19, 27, 35, 43 and 51 fill grid
                    ' rows 4 to 10; then unsigned 16-bit values at 59 and 61, signed ones at 63
                    ' and 65, and a final double at 67 to 74.
                    uOfset = 3
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
                    DataGridView1.Item(2, 4).Value = sValue
                    g_tDenKado(1, 15).sData = sValue
            
                    uOfset = 11
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
                    DataGridView1.Item(2, 5).Value = sValue
                    g_tDenKado(1, 16).sData = sValue
            
                    uOfset = 19
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    ' Rounded to zero digits and converted with CStr, so no fixed format is
                    ' applied; a result of 12 shows as "12".
                    sValue = CStr(FncRoundDown(fResult, 0))
                    DataGridView1.Item(2, 6).Value = sValue
                    g_tDenKado(1, 18).sData = sValue
            
                    uOfset = 27
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 4), "0.0000")
                    DataGridView1.Item(2, 7).Value = sValue
                    g_tDenKado(1, 19).sData = sValue
            
                    uOfset = 35
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 3), "0.000")
                    DataGridView1.Item(2, 8).Value = sValue
                    g_tDenKado(1, 20).sData = sValue
            
                    uOfset = 43
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 2), "0.00")
                    DataGridView1.Item(2, 9).Value = sValue
                    g_tDenKado(1, 21).sData = sValue
            
                    uOfset = 51
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 2), "0.00")
                    DataGridView1.Item(2, 10).Value = sValue
                    g_tDenKado(1, 22).sData = sValue
                    
                    ' The signed pair at 63 to 66 goes to rows 13 and 14 and items 23 and 24,
                    ' while the unsigned pair at 59 to 62, read afterwards, goes to rows 11 and 12
                    ' and items 25 and 26.
                    sValue = CStr(ByteToInt16(bGetData(63), bGetData(64)))
                    DataGridView1.Item(2, 13).Value = sValue
                    g_tDenKado(1, 23).sData = sValue
            
                    sValue = CStr(ByteToInt16(bGetData(65), bGetData(66)))
                    DataGridView1.Item(2, 14).Value = sValue
                    g_tDenKado(1, 24).sData = sValue
                    
                    sValue = CStr(ByteToUInt16(bGetData(59), bGetData(60)))
                    DataGridView1.Item(2, 11).Value = sValue
                    g_tDenKado(1, 25).sData = sValue
            
                    sValue = CStr(ByteToUInt16(bGetData(61), bGetData(62)))
                    DataGridView1.Item(2, 12).Value = sValue
                    g_tDenKado(1, 26).sData = sValue
            
                    uOfset = 67
                    uSize = 8
                    Call getDouble(bGetData, uOfset, uSize, fResult)
                    sValue = VB6.Format(FncRoundDown(fResult, 1), "0.0")
                    DataGridView1.Item(2, 15).Value = sValue
                    ' The final double goes to grid row 15 and item 17; both already carry the
                    ' mUnitForm11(0) unit set above.
                    g_tDenKado(1, 17).sData = sValue
                End With
            
			    ' The read time is set only when both replies succeed; SetInfData writes it as the
			    ' second line of the file.
			    g_sGetTime(1) = VB6.Format(VB.Now, "yyyy/mm/dd hh:nn:ss")
            End If
			
		End If
		
		' Reached after every attempt that got past Device_Open, whether it succeeded or not.
		Call modifyStateButtonCtrl(Me, 1) ' フォーム上のボタンコントロールのイネーブル制御
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		
		' gstrModbusErr is appended whatever the outcome of the requests.
		StatusBar2.Items(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4029)) & " " & gstrModbusErr
		' Saving is unlocked only when both replies were acknowledged.
		If bRetacknak = True Then gReadChk_F_1 = 1
    End Sub

    'Form11のデータを返す
    Private Function getInfData(ByRef sMeasureLine As String, ByRef sRnzk_Data() As String)
        ' Returns rinf; neither argument is read or changed.
        Return rinf
    End Function

    Private Sub SaveInfButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveInfButton.Click
        Dim LoopVar As Object
        On Error GoTo SaveInfButton_Click_Error
        ' Only a read with both replies acknowledged sets gReadChk_F_1 to 1.
        If gReadChk_F_1 <> 1 Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3540)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3130)))
            Exit Sub
        End If

        Dim PathName As String
        Dim CNT As Long
        Dim TP As String

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        CommonDialog1Save.Title = "" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4060))
        CommonDialog1Save.Filter = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & "(*.csv)|*.csv|" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4550)) & "(*.*)|*.*"
        CommonDialog1Save.FilterIndex = 1
        CommonDialog1Save.OverwritePrompt = True
        CommonDialog1Save.CheckPathExists = False
        '============2012/11/16   パス表示の変更============
        Dim strFolderName As String
        ' This default path is used only to derive the dialog's starting folder; it is not offered
        ' as the file name.
        strFolderName = gstrDataDir1 & CASE_FILE_NAME_RTU & "_METER_PARAM.csv"
        CNT = 0
        ' Scans the whole string and keeps the position of the last backslash; for
        ' "D:\logs\X_METER_PARAM.csv" CNT ends at 8, and Mid(…, 1, 7) gives "D:\logs".
        For LoopVar = 1 To Len(strFolderName)
            '1バイトずつ文字を取得する
            TP = Mid(strFolderName, CShort(LoopVar), 1)
            If TP = "\" Then
                CNT = CShort(LoopVar)
            End If
        Next
        ' Without any backslash, InitialDirectory is left as it was.
        If CNT <> 0 Then
            PathName = Mid(strFolderName, 1, CNT - 1)
            CommonDialog1Save.InitialDirectory = PathName
        End If
        '=================================================================
        Dim result As DialogResult = CommonDialog1Save.ShowDialog()

        If result = System.Windows.Forms.DialogResult.Cancel Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        gStrDataFile = CommonDialog1Save.FileName

        If gStrDataFile = "" Then
            Exit Sub
        End If
        ' Choosing exactly the path held in INI_FILENAME is refused with a message.
        If gStrDataFile = INI_FILENAME Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4510)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If

        '書込み処理(計器定数_Form11)
        Call SetInfData(gStrDataFile)

' Reached on normal completion too, and by any runtime error, including a failed file open or
' write in SetInfData. The cursor is reset, and a runtime error is reported to the user.
SaveInfButton_Click_Error:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        If Err.Number <> 0 Then MsgBox(Err.Description, MsgBoxStyle.Critical, MSG_TITLE)
    End Sub


    Private Sub SetInfData(ByRef strFileName As String)
        Dim i As Short
        Dim sData As String

        ' FileNumber is not declared in this method, so the handle FreeFile returns is kept in a
        ' variable shared beyond it.
        FileNumber = FreeFile()

        '書込みモード
        FileOpen(FileNumber, strFileName, OpenMode.Output)
        ' FileOpen sits before Try, so an open failure goes straight to the caller's error
        ' handler; once the file is open, Finally closes it even if a PrintLine fails, and that
        ' error still reaches SaveInfButton_Click.
        Try

        '製品型式
        sData = "[" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2000)) & "]"
        ' The first line is the bracketed product-type heading from resources.
        PrintLine(FileNumber, sData)

        '取得時刻
        sData = "<" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3540)) & ">," & g_sGetTime(1)
        ' The second line is "<label>," followed by g_sGetTime(1) in yyyy/mm/dd hh:nn:ss form.
        PrintLine(FileNumber, sData)

        ' Writes 18 rows, items 9 to 26, each as "sKomoku,sData,sUnit"; items 1 to 8 are not
        ' written, and ReadInfButton_Click sets sUnit only for items 16, 17 and 20 within this
        ' range.
        For i = 9 To 26
            sData = g_tDenKado(1, CShort(i)).sKomoku & ","
            sData = sData & g_tDenKado(1, CShort(i)).sData & ","
            sData = sData & g_tDenKado(1, CShort(i)).sUnit
            PrintLine(FileNumber, sData)
        Next i

        Finally
        ' Closes the handle on both normal and error exits.
        FileClose(FileNumber)
        End Try

    End Sub

End Class

' Reads one block of measurements from a device, shows each value on the form, passes chosen
' values to two chart series, and appends one CSV row per read to a numbered file. getData sends
' the request and decodes fixed 8-byte fields from the reply. It then calls Check_CSV_Record,
' which, when the current file is full, closes it, has SetRawData write two header lines to the
' next numbered file, and reopens that file for append through Open_CSV_Record. Set_CSV_Record
' then writes the row. All writing goes through file number 1, and Csv_Counter, Csv_Rec_Counter
' and Now_FileName carry the file state between calls.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Chart
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form9
    Inherits System.Windows.Forms.Form

#Region "データのセット(RAWGRAPH,RAWDATA)"
    ''' <summary>
    ''' Has no members; the With block in SetRawData uses a variable of this type but reads none of
    ''' its members.
    ''' </summary>
    Private Class RawDataRecord
    End Class

    ''' <summary>
    ''' Creates or truncates the named file and writes exactly two lines to it, then closes it: a
    ''' bracketed resource line, then a row of column headings. It returns True only when both lines
    ''' were written; a disk-space refusal or any runtime error returns False. The caller must close
    ''' file number 1 first, and must reopen the file in append mode to add rows.
    ''' </summary>
    Private Function SetRawData(ByRef strFileName As String) As Boolean
        Dim rtn As Boolean
        Dim intCount As ULong
        Dim udtRawDataRecord As RawDataRecord
        Dim CsvDataRecord As String

        On Error GoTo ErrRtn
        rtn = False
        ' Set before any check, so Now_FileName names the new file even when this function then
        ' fails.
        Now_FileName = strFileName
        ' The amount returned here is compared with the character count of each line, so a
        ' 20-character line needs a result of at least 21.
        intCount = Check_DiskSize()

        CsvDataRecord = "<" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & ">"
        If intCount > CsvDataRecord.Length Then
            ' Output mode empties an existing file of the same name.
            FileOpen(1, strFileName, OpenMode.Output)
            '<区画Ａ1-1>ＣＳＶファイルの１行目にシステム情報をセーブする。
            With udtRawDataRecord
                PrintLine(1, "<" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & ">")
            End With
        Else
            ' No file has been opened on this path, and the function value is still False.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7581)), MsgBoxStyle.Critical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Function
        End If

        ' Checked again before the longer heading line, since the first line has already used
        ' space.
        intCount = Check_DiskSize()

        ' Sixteen headings, in the same order as the sixteen fields Set_CSV_Record writes: first
        ' the timestamp heading, then the measurements, then the status text last. Unit text comes
        ' from the form's unit labels as they are at this moment, so a file created during getData
        ' carries the units that call has just set.
        CsvDataRecord = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 991)) & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2180)) & lblRyusokuUnit.Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2220)) & lblRyuryoUnit.Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2221)) & lblPerUnit(0).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2360)) & lblSekisanUnit(0).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2370)) & lblSekisanUnit(1).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6200)) & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6201)) & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5404)) & lblNetsuRyuryoUnit.Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6203)) & lblPerUnit(1).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6204)) & NetsuSekisanUnit(0).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6205)) & NetsuSekisanUnit(1).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5681)) & lblTempUnit(0).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5683)) & lblTempUnit(1).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6202)) & lblTempUnit(2).Text & ",'" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1965)) & ","
        If intCount > CsvDataRecord.Length Then
            '<区画 A1-2->ＣＳＶファイルの２行目に項目行を書き込む。
            PrintLine(1, CsvDataRecord)
        Else
            ' The file now holds only the first line; it is closed so that file number 1 is free
            ' again.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7581)), MsgBoxStyle.Critical)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            On Error Resume Next
            FileClose(1)
            Exit Function
        End If

        ' The file is left closed, so the caller must reopen it before rows can be written.
        FileClose(1)

        rtn = True
        SetRawData = rtn
        Exit Function
' Every runtime error after the handler was set ends here, with the function value still False.
ErrRtn:
        On Error Resume Next
        FileClose(1)
        MsgBox(ErrorToString(Err.Number), MsgBoxStyle.Critical, MSG_TITLE)

        Exit Function
    End Function
#End Region

#Region "データ取込み(USBデータ取込み,Y軸取込み)"

    '---------------------------------------------------------------------------
    '機能  : 測定データの読込み～表示
    '
    '入力  : なし
    '出力  : なし
    '
    '---------------------------------------------------------------------------
    '2007/04/28
    'BMP専用
    Private Function getData() As Integer
        Dim Data() As Byte
        Dim rtn As Boolean
        Dim SendData() As Byte
        Dim AnzDoubleData As Double
        Dim ErrCode As Integer
        Dim strRAS() As String
        Dim Length As Short
        Dim RecvLength As Short
        Dim DiffPTemp As Integer
        Dim DiffATemp As Integer
        Dim ReadADInBuffer(10) As Byte
        Dim blnSet As Boolean ' 20071018CI ADD

        blnSet = False ' 20071018CI ADD

        'コマンド記成
        Length = 7
        ReDim SendData(Length)
        ' The station number text must parse as a number from 0 to 255, or the conversion throws;
        ' getData has no error handler, so the exception reaches its caller.
        SendData(0) = CByte(CShort(gstrCommStaitionNo))
        SendData(1) = 4
        SendData(2) = 0    'SLAVE_ANA_INPUT(2)DATA
        SendData(3) = 0    'SLAVE_ANA_INPUT(2)DATA
        SendData(4) = 0    'データ数
        ' ReDim zero-fills the array, so bytes 6 and 7 of the 8-byte frame stay 0.
        SendData(5) = &H3E 'コマンド

        'レスポンス用
        RecvLength = 128

        ' ReDim with 128 gives indices 0 to 128; the highest byte read below is 126.
        ReDim Data(RecvLength)
        ' When this returns False, nothing on the form changes and no row is written; the result
        ' is -7000 with no message shown here.
        rtn = execProcess(SendData, Length, Data, RecvLength, 0)

        If rtn = True Then
            Dim i As Short
            Dim j As Short

            '-----------------------------------------------------
            '1. 流速段落
            '-----------------------------------------------------
            '2007/04/12
            'BMPは4バイトデータで取り込む
            getDouble(Data, 3, 8, AnzDoubleData)
            ' The reply holds fifteen 8-byte values, the k-th starting at byte 3 + 8k: flow
            ' velocity at 3, flow at 11, and the temperature difference at 115. Form fields and
            ' the CSV use the FncRoundDown result, but the chart values msngMeasData and
            ' msngMeasData2 take the unrounded AnzDoubleData.
            mdblRyusoku = FncRoundDown(AnzDoubleData, 3)
            txtRyusoku.Text = CStr(mdblRyusoku)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 2 Then
                ' The index of cmbSelect(0) picks which field feeds series 0, and cmbSelect(1)
                ' does the same for series 1. The mapping is 0 flow, 1 flow %, 2 velocity, 3 and 4
                ' analog inputs, 5 to 7 temperatures, 8 heat flow, 9 heat %, 10 energy. Only
                ' velocity on series 0 and flow on series 1 add DumCount. If an index matches no
                ' field, the previous value is kept.
                msngMeasData = AnzDoubleData + DumCount
            End If

            If cmbSelect(1).SelectedIndex = 2 Then
                msngMeasData2 = AnzDoubleData
            End If

            'サイクル時間のみの時はシステムの単位を読まない
            If blnSet = False Then
                ' blnSet is a local that is set to False at the start of each call, so both unit
                ' reads run on every successful read.
                Call getSystemUnit()
                blnSet = True
                Call get6Unit()
            End If
            lblRyusokuUnit.Text = "[" & getRyusokuUnit() & "]"

            '-----------------------------------------------------
            '2. 流量段落
            '-----------------------------------------------------
            getDouble(Data, 11, 8, AnzDoubleData)
            ' Flow is the only value passed 4 digits instead of 3.
            mdblRyuryo = FncRoundDown(AnzDoubleData, 4)
            txtRyuryo.Text = CStr(mdblRyuryo)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 0 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 0 Then
                msngMeasData2 = AnzDoubleData + DumCount
            End If

            lblRyuryoUnit.Text = "[" & getRangeKindUnit(1) & "]"

            '-----------------------------------------------------
            '3. 流量％段落
            '-----------------------------------------------------
            getDouble(Data, 19, 8, AnzDoubleData)
            mdblRyuryoPer = FncRoundDown(AnzDoubleData, 3)
            txtRyuryoPer.Text = CStr(mdblRyuryoPer)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 1 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 1 Then
                msngMeasData2 = AnzDoubleData
            End If


            '-----------------------------------------------------
            '4. 熱量段落
            '-----------------------------------------------------
            getDouble(Data, 27, 8, AnzDoubleData)
            mdblNRyuryo = FncRoundDown(AnzDoubleData, 3)
            txtNetsuRyuryo.Text = CStr(mdblNRyuryo)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 8 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 8 Then
                msngMeasData2 = AnzDoubleData
            End If

            lblNetsuRyuryoUnit.Text = "[" & getRangeKindUnit(2) & "]"

            '-----------------------------------------------------
            '5. 熱量％段落
            '-----------------------------------------------------
            getDouble(Data, 35, 8, AnzDoubleData)
            mdblNRyuryoPer = FncRoundDown(AnzDoubleData, 3)
            txtNetsuRyuryoPer.Text = CStr(mdblNRyuryoPer)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 9 Then
                msngMeasData = AnzDoubleData
            End If


            If cmbSelect(1).SelectedIndex = 9 Then
                msngMeasData2 = AnzDoubleData
            End If

            '-----------------------------------------------------
            '5. エネルギー
            '-----------------------------------------------------
            '2007/04/12
            'BMP コマンドを追加する。
            getDouble(Data, 43, 8, AnzDoubleData)
            ' Energy has no text box and is not among the fields Set_CSV_Record writes; it only
            ' feeds the chart.
            mdblEnergy = FncRoundDown(AnzDoubleData, 3)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 10 Then
                msngMeasData = CSng(AnzDoubleData)
            End If

            If cmbSelect(1).SelectedIndex = 10 Then
                msngMeasData2 = CSng(AnzDoubleData)
            End If

            '-----------------------------------------------------
            '5. 積算段落
            '-----------------------------------------------------
            'PLUS
            getDouble(Data, 51, 8, AnzDoubleData)
            mdblPlusSekisan = FncRoundDown(AnzDoubleData, 3)
            txtPlusSekisan.Text = CStr(mdblPlusSekisan)

            ' Both the plus and minus totals take their unit from the same table entry,
            ' g_SekisanUnt_Tab(gintSekisanUnit).
            lblSekisanUnit(0).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]"

            'MINUS
            getDouble(Data, 59, 8, AnzDoubleData)
            mdblMinusSekisan = FncRoundDown(AnzDoubleData, 3)
            txtMinusSekisan.Text = CStr(mdblMinusSekisan)

            lblSekisanUnit(1).Text = "[" & g_SekisanUnt_Tab(gintSekisanUnit) & "]"

            '-----------------------------------------------------
            '6. 熱量積算段落
            '-----------------------------------------------------

            'PLUS熱量積算
            getDouble(Data, 67, 8, AnzDoubleData)
            mdblPNRyoSeki = FncRoundDown(AnzDoubleData, 3)
            txtPNetsuSekisan.Text = CStr(mdblPNRyoSeki)

            NetsuSekisanUnit(0).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"

            'MINUS熱量積算
            getDouble(Data, 75, 8, AnzDoubleData)
            mdblMNRyoSeki = FncRoundDown(AnzDoubleData, 3)
            txtMNetsuSekisan.Text = CStr(mdblMNRyoSeki)

            NetsuSekisanUnit(1).Text = "[" & fm9_SubNSekisannT_Tab(gintNSekisanUnit) & "]"

            '-----------------------------------------------------
            '7. アナログ入力１段落
            '-----------------------------------------------------
            getDouble(Data, 83, 8, AnzDoubleData)
            mdblAnalog1 = FncRoundDown(AnzDoubleData, 3)
            txtPlusSekisanPulse.Text = CStr(mdblAnalog1)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 3 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 3 Then
                msngMeasData2 = AnzDoubleData
            End If

            '-----------------------------------------------------
            '8. アナログ入力２段落
            '-----------------------------------------------------
            getDouble(Data, 91, 8, AnzDoubleData)
            mdblAnalog2 = FncRoundDown(AnzDoubleData, 3)
            txtMinusSekisanPulse.Text = CStr(mdblAnalog2)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 4 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 4 Then
                msngMeasData2 = AnzDoubleData
            End If

            '-----------------------------------------------------
            '9. アナログ入力３段落(往温度)
            '-----------------------------------------------------
            getDouble(Data, 99, 8, AnzDoubleData)
            mdblSendTemp = FncRoundDown(AnzDoubleData, 3)
            txtSTemp.Text = CStr(mdblSendTemp)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 5 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 5 Then
                msngMeasData2 = AnzDoubleData
            End If

            'FCと表示単位グループが異なるので
            'MOD20140313T 取得時に変換
            lblTempUnit(0).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"

            '-----------------------------------------------------
            '10. アナログ入力４段落(戻温度)
            '-----------------------------------------------------
            getDouble(Data, 107, 8, AnzDoubleData)
            mdblRetTemp = FncRoundDown(AnzDoubleData, 3)
            txtRTemp.Text = CStr(mdblRetTemp)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 6 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 6 Then
                msngMeasData2 = AnzDoubleData
            End If

            'FCと表示単位グループが異なるので
            'MOD20140313T 取得時に変換
            lblTempUnit(1).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"

            '-----------------------------------------------------
            '11. アナログ入力５段落(温度差)
            '-----------------------------------------------------
            getDouble(Data, 115, 8, AnzDoubleData)
            mdblTempSa = FncRoundDown(AnzDoubleData, 3)
            txtDiffTemp.Text = CStr(mdblTempSa)

            'XY軸データ設定
            If cmbSelect(0).SelectedIndex = 7 Then
                msngMeasData = AnzDoubleData
            End If

            If cmbSelect(1).SelectedIndex = 7 Then
                msngMeasData2 = AnzDoubleData
            End If

            'FCと表示単位グループが異なるので
            'MOD20140313T 取得時に変換
            lblTempUnit(2).Text = "[" & fm9_SubTemp_Tab(gintTempUnit) & "]"


            DiffPTemp = ModConvert.ByteToInt32(Data(123), Data(124), Data(125), Data(126))
            DiffATemp = ModConvert.ByteToUInt16(Data(125), Data(126))
            ' DiffPTemp ends up holding bytes 123 to 124, and DiffATemp holds bytes 125 to 126.
            ' getRAS turns the pair into two strings: element 0 is shown on the form, and element
            ' 1 becomes the last CSV field.
            DiffPTemp = ByteToUInt16(Data(123), Data(124))

            strRAS = getRAS(DiffPTemp, DiffATemp)
            txtRAS.Text = strRAS(0)
            mstrRASInfo = strRAS(1)

            '##Start : 20110106T の追加
            ErrCode = 0
            ' Check_CSV_Record returns False only when making a new file failed. By then
            ' SetRawData and Check_CSV_Record may each have shown a message, so this message can
            ' be the third, and the row for this read is dropped.
            If Check_CSV_Record = False Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7581)), MsgBoxStyle.Critical)
                ErrCode = -7000
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Else
                Set_CSV_Record()
            End If
            '##End : 20110106T
        Else
            ErrCode = -7000
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

        ' 0 means the reply was read and the row was written; -7000 covers both a failed exchange
        ' and a failed new file.
        getData = ErrCode
    End Function
#End Region

#Region "グラフの初期設定(INIT_GRAPH,CLEAR_GRAPH,SCROLL_GRAPH)"
    '---------------------------------------------------------------------------
    '機能  : グラフの初期設定
    '
    '入力  : なし
    '出力  : なし
    '
    '---------------------------------------------------------------------------
    Private Sub initGraph()
        Dim intCount As Integer

        ' Resets the plotting position counters so that a new run starts at the left of the chart.
        Row = 1
        NextX = 0
        NextPoint = 0

        ' CInt throws if the points text is not numeric.
        ArrySize = CInt(Trim(frmConfScale.PointText.Text)) '配列数
        ' The shift keeps 98% of the point count. For example, 1000 points give 1000 - 20 = 980.
        ' Below 50 points, 2% is under one point, so the shift becomes ArrySize - 1; 30 points
        ' give 29.
        If (ArrySize * 2 / 100) < 1 Then
            ShiftSize = ArrySize - 1
        Else
            ShiftSize = ArrySize - (ArrySize * 2 / 100) 'スライス

        End If

        'インスタンス 20091026
        Call gfMAXMIN_Range_Disp.Initialize(0, ArrySize, CDbl(Trim(frmConfScale.Min.Text)), CDbl(Trim(frmConfScale.Max.Text)))
        ' The range object is filled first because MAXMIN_Range applies that object to the chart.
        Call MAXMIN_Range(C1Chart1) 'MAXMIN_Rangeの最大最小

        Call Graph_Init(C1Chart1, 2) 'グラフの初期化

        'デフォルト設定
        '第１段の設定
        Call _cmbSelect_0_SelectedValueChanged(_cmbSelect_0, New System.EventArgs())
        ' gfSeries_Disp is one shared object, so each series must be initialized and applied with
        ' Series before the next one reuses it. Its own current Label is passed back in, and only
        ' the colour differs between the two series.
        Call gfSeries_Disp.Initialize(SymbolShapeEnum.Box, Color.Blue, 4, FitTypeEnum.Spline, 1, gfSeries_Disp.Label)
        Call Series(C1Chart1, 0)
        '第2段の設定
        Call _cmbSelect_1_SelectedIndexChanged(_cmbSelect_1, New System.EventArgs())
        Call gfSeries_Disp.Initialize(SymbolShapeEnum.Box, Color.Red, 4, FitTypeEnum.Spline, 1, gfSeries_Disp.Label)
        Call Series(C1Chart1, 1)
    End Sub
#End Region

#Region "ファイル作成(CSV 作成)"
    '-----------------------------------------------------------------------------
    '機能  : CSV 作成した時に行う処理.
    '
    '入力  : なし
    '出力  : String strCsvFileName
    '-----------------------------------------------------------------------------
    '2007/02/14
    Private Function Open_CSV_Record() As Object
        Dim strCsvFileName As String

        strCsvFileName = ""
        ' Below 65530 records, the current numbered file is reopened in append mode, for example
        ' fm9_PatCsv & "_007.csv" when Csv_Counter is 7.
        If Csv_Rec_Counter < 65530 Then
            Now_FileName = fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv"
            FileOpen(1, fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv", OpenMode.Append)
        Else
            ' This branch moves to the next numbered file and opens it in Output mode, which
            ' writes no header lines.
            FileClose(1)
            Csv_Rec_Counter = 0
            Csv_Counter = Csv_Counter + 1
            '   20071003CI ADD
            If Csv_Counter = 501 Then
                ' At 501, no file is opened, and Now_FileName still holds the previous name.
                GoTo rtn_Renamed
            End If
            '
            Now_FileName = fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv"
            FileOpen(1, fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv", OpenMode.Output)
        End If

rtn_Renamed:
        ' Always returns an empty string; the file state is carried in Now_FileName and file
        ' number 1.
        Return strCsvFileName
    End Function
#End Region


#Region "CSV レコード制御(CHECK_CSV_RECORD,SET_CSV_RECORD)"
    '-----------------------------------------------------------------------------
    '機能  : ＣＳＶ格納領域を確認する.
    '
    '入力  : なし
    '出力  : Boolean
    '-----------------------------------------------------------------------------
    '2007/02/14
    Private Function Check_CSV_Record() As Boolean
        Dim Check_CSV_Record_Renamed As Boolean
        Dim strCsvFileName As String

        ' Stays True unless making the new file fails.
        Check_CSV_Record_Renamed = True
        If Csv_Rec_Counter > 65528 Then
            On Error Resume Next

            ' The full file must be released before SetRawData reuses file number 1.
            FileClose(1)
            ' Moves to the next file name, for example from _004 to _005.
            Csv_Counter = Csv_Counter + 1

            ' Rotation happens once 65,529 records have gone into the current file. On failure the
            ' file number is put back and the record count is kept, so the next poll tries the
            ' same rotation again. On Error Resume Next stays active to the end of this function.
            If SetRawData(fm9_PatCsv & VB6.Format(Csv_Counter, "_000") & ".csv") = False Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4903)), MsgBoxStyle.Critical, MSG_TITLE)
                Check_CSV_Record_Renamed = False
                Csv_Counter = Csv_Counter - 1
                Exit Function
            End If

            Csv_Rec_Counter = 0
            ' The counter is reset to 0 here, so this always takes the Append branch and reopens
            ' the file that SetRawData just wrote its two header lines to.
            strCsvFileName = Open_CSV_Record()

        End If

        ' Also True when no rotation was needed, which is the usual case.
        Check_CSV_Record = Check_CSV_Record_Renamed
    End Function

    '-----------------------------------------------------------------------------
    '機能  : ＣＳＶデータレコードをセットする.
    '
    '入力  : なし
    '出力  : String strCsvDataRecord
    '-----------------------------------------------------------------------------
    '2007/02/14
    '2007/04/28
    Private Function Set_CSV_Record() As Object
        Dim strCsvFileName As String
        Dim strCsvDataRecord As String
        Dim intCount As ULong
        ' The file named by Now_FileName must already be open on file number 1 for the PrintLine
        ' below.
        Dim fs As New System.IO.FileInfo(Now_FileName)

        intCount = Check_DiskSize()

        ' In this format string nn is minutes. Using the invariant culture below keeps a decimal
        ' comma from splitting a field.
        strCsvDataRecord = VB6.Format(Now, "yyyy/mm/dd hh:nn:ss") & ","
        ' The numbers are turned into text with the invariant culture's number format.
        strCsvDataRecord = strCsvDataRecord & mdblRyusoku.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblRyuryo.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblRyuryoPer.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblPlusSekisan.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblMinusSekisan.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblAnalog1.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblAnalog2.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblNRyuryo.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblNRyuryoPer.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblPNRyoSeki.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblMNRyoSeki.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblSendTemp.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblRetTemp.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        strCsvDataRecord = strCsvDataRecord & mdblTempSa.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
        ' The status text is the sixteenth and last field. It has an apostrophe before it and no
        ' trailing comma, unlike the heading row, which ends with a comma.
        strCsvDataRecord = strCsvDataRecord & "'" & mstrRASInfo

        PrintLine(1, strCsvDataRecord)

        ' This count is compared with the rotation threshold in Check_CSV_Record on the next call.
        Csv_Rec_Counter = Csv_Rec_Counter + 1

        ' Always returns an empty string.
        Set_CSV_Record = ""
    End Function
#End Region

#Region "イベント(Form9が関わるイベント)"

    ''' <summary>
    ''' Each tick copies gstrTime to the fifth status bar item; the status bar must have at least
    ''' five items.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        StatusBar2.Items(4).Text = gstrTime

    End Sub

    ''' <summary>
    ''' Only a right click opens the chart's property editor; other buttons are ignored.
    ''' </summary>
    Private Sub C1Chart1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles C1Chart1.MouseClick
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            C1Chart1.ShowProperties()
        End If
    End Sub
#End Region

End Class

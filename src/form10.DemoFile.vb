' Demo-mode playback for the form. Demo_IniData_Read parses a one-line settings file into the
' *_Demo globals, such as channel count, channel spacing, units and pipe sizes. Demo_GetData then
' parses a comma-separated recording into gdblDemoData, gsFlowDemoData and gsRasDemoData, showing
' a progress window that can be cancelled. Demo_CycleDisp replays one recorded row per call,
' drawing the profile and showing the flow and RAS text. The row layout depends on
' glChannelNo_Demo, so the settings must be read before the data, and Demo_CycleDisp relies on the
' g_GetDataCnt filled from Demo_GetData. Demo_Graph_Init builds two chart series from the same
' settings, Demo_DispOFF locks the parameter inputs, and two Select Case helpers turn code strings
' into list indexes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports System.Runtime.InteropServices
Imports System.Timers
Imports C1.Win.C1Chart

Partial Friend Class form10
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで必要です。"
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

#End Region

    '**********************************************************************
    '* 機能      : "チャンネルサイズ定数"をインデックス値に変換する
    '* 引数　　　: (I ) sData : Pfcのチャンネルサイズ定数
    '* 戻り値　　: インデックス値(デフォルト = -1)
    '**********************************************************************
    Private Function CSIndex_ChannelSu(ByRef sData As String) As Double

        ' Maps the channel-count strings 16 through 128, in steps of 16, to indexes 0 through 7,
        ' so "80" gives 4; any other text, including an empty string or "8", gives -1, returned as
        ' a Double.
        Select Case sData
            Case "16"    'points
                CSIndex_ChannelSu = 0
            Case "32"    'points
                CSIndex_ChannelSu = 1
            Case "48"    'points
                CSIndex_ChannelSu = 2
            Case "64"    'points
                CSIndex_ChannelSu = 3
            Case "80"    'points
                CSIndex_ChannelSu = 4
            Case "96"    'points
                CSIndex_ChannelSu = 5
            Case "112"    'points
                CSIndex_ChannelSu = 6
            Case "128"    'points
                CSIndex_ChannelSu = 7
            Case Else
                CSIndex_ChannelSu = -1
        End Select
    End Function

    '**********************************************************************
    '* 機能      : "超音波パルス定数"をインデックス値に変換する
    '* 引数　　　: (I ) sData : Pfcのチャンネルサイズ定数
    '* 戻り値　　: インデックス値(デフォルト = -1)
    '**********************************************************************
    Private Function CSIndex_SendPulse(ByRef sData As String) As Double

        ' The pulse codes are 0 followed by powers of two (1, 2, 4 … 64), mapped in order to
        ' indexes 0 through 7, so "8" gives 4 and "3" gives -1.
        Select Case sData
            Case "0"    '1.5MHz
                CSIndex_SendPulse = 0
            Case "1"    '500KHz
                CSIndex_SendPulse = 1
            Case "2"    '1MHz/500/250-Outer
                CSIndex_SendPulse = 2
            Case "4"    '1MHz/500/250-Inner
                CSIndex_SendPulse = 3
            Case "8"    '230K
                CSIndex_SendPulse = 4
            Case "16"   '1MHz
                CSIndex_SendPulse = 5
            Case "32"   '2MHz
                CSIndex_SendPulse = 6
            Case "64"   '300kHz
                CSIndex_SendPulse = 7
            Case Else
                CSIndex_SendPulse = -1
        End Select
    End Function
    '**********************************************************************
    '*  機能        : DemoモードのRep_MOD_SENDのメインルーチン
    '*  戻り値      : TRUE--成功、FALSE--失敗
    '**********************************************************************
    Private Function Demo_CycleDisp() As Boolean
        '[VProfileCalendar1_Click内で'Call VProfileCalendar1_Click()関数を
        '呼ぶとスタックオーバーフローで落ちてしまう為]
        Dim dblData(256) As Double
        Dim iDataTraceCount As Short
        Dim iDispDataCount As Object

        'カウント
        g_CycleCnt = g_CycleCnt + 1
        '**取得データ終了
        If g_CycleCnt > g_GetDataCnt Then
            '最初から繰り返し
            If g_DemoRep = 1 Then
                ' Repeat mode rewinds to row 1 and also clears the trace history (rows 0–1000,
                ' points 0–256), the per-point sums and the trace count, so the next pass starts
                ' from an empty history instead of adding to the last one.
                g_CycleCnt = 1
                For iDataTraceCount = 0 To 1000
                    For iDispDataCount = 0 To 256
                        gdblDataTrace(iDataTraceCount, iDispDataCount) = 0
                    Next iDispDataCount
                Next iDataTraceCount
                For iDispDataCount = 0 To 256
                    gdblDataSum(iDispDataCount) = 0
                Next
                gintDataTraceCount = 0
            End If
        End If

        ' Without repeat, g_CycleCnt stays past g_GetDataCnt and the Else branch stops playback.
        ' dblData is allocated fresh on each call, so every slot not written here stays 0.
        If g_CycleCnt <= g_GetDataCnt Then
            ' For 128 channels a row holds 252 values. Columns 1–126 go to slots 1–126, slot 127
            ' is set to 0 and slot 128 stays 0. Columns 127–252 go to slots 129–254 (slot minus
            ' 2), and slot 255 is zeroed once the second loop leaves the counter at 255.
            If glChannelNo_Demo = 128 Then
                For iDataTraceCount = 1 To 126
                    dblData(iDataTraceCount) = gdblDemoData(g_CycleCnt, iDataTraceCount)
                Next iDataTraceCount
                '0 point
                dblData(iDataTraceCount) = 0
                For iDataTraceCount = 129 To 254
                    dblData(iDataTraceCount) = gdblDemoData(g_CycleCnt, iDataTraceCount - 2)
                Next iDataTraceCount
                dblData(iDataTraceCount) = 0
            Else
                ' Other channel counts copy 2 × channels values straight across, so 64 channels
                ' fill slots 1–128 and slot 0 keeps its 0.
                For iDataTraceCount = 1 To glChannelNo_Demo * 2
                    ' 0 ポイントは後から入れる
                    dblData(iDataTraceCount) = gdblDemoData(g_CycleCnt, iDataTraceCount)
                Next iDataTraceCount
            End If

            'グラフ表示
            Demo_dispGraph(dblData)
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '流量表示
            If (gsFlowUnit_Demo = "[m/s]") Or (gsFlowUnit_Demo = "[ft/s]") Then
                ' Velocity units ([m/s], [ft/s]) get three decimals and every other flow unit gets
                ' four. CDbl raises an error if the stored flow text is not numeric.
                txtRyuryo_Disp.Text = VB6.Format(CDbl(gsFlowDemoData(g_CycleCnt)), "0.000")
            Else
                txtRyuryo_Disp.Text = VB6.Format(CDbl(gsFlowDemoData(g_CycleCnt)), "0.0000")
            End If
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '通過時間表示
            RAS.Text = binary2RASMsg(VB.Mid(gsRasDemoData(g_CycleCnt), 2))
        Else
            'データ終了時ストップ
            VProfileStopButton_Click(VProfileStopButton, New System.EventArgs())
        End If
    End Function


    '**********************************************************************
    '*  機能        : Demoモードの初期化
    '**********************************************************************
    Private Sub Demo_DispOFF()
        '----- スタート
        VProfileStartButton.Enabled = False
        '----- セーブ
        VProfileSaveButton.Enabled = False
        '----- 入力パラメータ表示
        Frame1.Enabled = False 'UserInfo()
        ' Disabling a frame disables every control inside it, so these lines lock each group of
        ' parameter inputs at once.
        Frame2.Enabled = False '骨格配管
        Frame3.Enabled = False '流体情報
        Frame4.Enabled = False 'CH数 パルス
        Frame5.Enabled = False '入力センサ情報
        Frame6.Enabled = False '入力センサ情報
        Frame7.Enabled = False '伝搬路数補正条件
        _Frame8_10.Enabled = False 'デジタルIO
        Frame9.Enabled = False 'UserInfo()
        Frame10.Enabled = False 'UserInfo()
        Frame11.Enabled = False 'Mode Parameter
        Frame12.Enabled = False 'AOマスターゲイン / ゲインＣＨ
        Frame13.Enabled = False 'viscosity Parameter
        Frame14.Enabled = False 'ゲイン最大値
        Frame15.Enabled = False 'バーストパルス上下側伝搬路数
        Frame18.Enabled = False '変換関数 係数、補正条件
        Frame19.Enabled = False 'FlowProcessing
        Frame20.Enabled = False '流路形状
        '----- レジスタ設定、Set, Read, Save
        SetParameter.Enabled = False
        ReadParameter.Enabled = False
        SaveParameter.Enabled = False
        '----- パラメータ呼び出し、保存、
        ReadInfButton.Enabled = False
        SaveInfButton.Enabled = False
        '----- Sync
        fraSyunji.Enabled = False
        '----- デモOff
        chkDemo_Sel.Enabled = False
        ' Both demo check boxes are disabled as well, so demo mode cannot be switched from the
        ' form until code enables them again.
        chkDemo.Enabled = False
    End Sub

    '**********************************************************************
    '*  機能        : Demoモードのデータ読み込み
    '*  戻り値      : TRUE--成功、FALSE--失敗
    '*  機能説明    : Demoモードで、fileを読み込み。データはバイナリ形式
    '**********************************************************************
    Private Function Demo_GetData(ByRef sFileName As String, ByRef GetDataCnt As Integer) As Boolean
        ' Any runtime error, such as a missing file or non-numeric text reaching CDbl, jumps to
        ' errhandle. That handler reports the error, closes file 1 and returns False.
        On Error GoTo errhandle

        Dim iCount As Short
        Dim iChannelCnt As Short
        Dim sReadDataStr As String
        Dim iDataCount As Integer
        Dim sLineInput As Object
        Dim m_cnt As Object
        Dim EOFDelimPosition As Object
        Dim DelimPosition As Object

        Demo_GetData = False
        ' Clears the cancel flag so that a value left from an earlier wait cannot abort this read;
        ' the loop below polls it.
        g_iWait_Cancel_F = 0

        'WAIT画面　表示
        frmWait.lblMssg.Text = "Wait ...... DATA READ"
        ' The bar's maximum is the file length. Progress adds the length of each line without its
        ' line break, so the running count stays below the maximum.
        frmWait.pbWait.Maximum = FileLen(sFileName)
        frmWait.pbWait.Minimum = 0
        frmWait.Show()
        ' DoEvents lets the wait form paint and lets pending events run, including anything that
        ' sets g_iWait_Cancel_F.
        System.Windows.Forms.Application.DoEvents()

        'Read data Clear
        System.Array.Clear(gdblDemoData, 0, gdblDemoData.Length)

        ' File number 1 is fixed, so no other routine may hold file 1 open while this runs.
        FileOpen(1, sFileName, OpenMode.Input)
        '----- 読み飛ばし
        sLineInput = LineInput(1)   'Header Line 1
        sLineInput = LineInput(1)   'Header Line 2
        sLineInput = LineInput(1)   'Header Line 3
        sLineInput = LineInput(1)   'Header Line 4
        '----- データ読み込み
        m_cnt = 0
        iDataCount = 1
        While Not (EOF(1))
            sLineInput = LineInput(1)
            m_cnt = m_cnt + LenMbcs(CStr(sLineInput))
            ' The cancel flag is checked only while the running count is below the maximum.
            ' Cancelling returns False without setting GetDataCnt.
            If (frmWait.pbWait.Maximum > m_cnt) Then
                frmWait.pbWait.Value = m_cnt
                If (g_iWait_Cancel_F = 1) Then
                    FileClose(1)
                    frmWait.Close()
                    Exit Function
                End If
            End If
            System.Windows.Forms.Application.DoEvents()

            ' An empty line ends the data section, and rows read before it are kept.
            If sLineInput = "" Or IsDBNull(sLineInput) Then Exit While

            '----- ライン名
            EOFDelimPosition = InStr(1, sLineInput, ",")
            ' A line with no comma at all also ends reading.
            If EOFDelimPosition > 0 Then
                sReadDataStr = Mid(sLineInput, 1, EOFDelimPosition - 1)
            Else
                Exit While
            End If

            '----- Pass
            DelimPosition = InStr(EOFDelimPosition + 1, sLineInput, ",")
            '----- Flow
            If glChannelNo_Demo = 128 Then
                ' Number of fields after the name and pass columns. For 128 channels it is 253
                ' (252 values plus flow); otherwise it is 2 × channels + 1, so 32 channels give 65
                ' fields, 64 values plus flow.
                iChannelCnt = CShort(glChannelNo_Demo * 2 - 2 - 1)
            Else
                iChannelCnt = CShort(glChannelNo_Demo * 2 + 1)
            End If
            ' Each field must be closed by a comma. A missing comma stops the whole read, and the
            ' partly filled row is not counted because iDataCount is not advanced.
            For iCount = 1 To iChannelCnt
                EOFDelimPosition = InStr(DelimPosition + 1, sLineInput, ",")
                If EOFDelimPosition > 0 Then
                    '-----
                    sReadDataStr = Mid(sLineInput, DelimPosition + 1, EOFDelimPosition - DelimPosition - 1)
                    ' The last counted field is the flow, kept as text for Demo_CycleDisp to
                    ' format. The fields before it go into gdblDemoData columns 1 upward for the
                    ' current row.
                    If iCount = iChannelCnt Then
                        gsFlowDemoData(iDataCount) = sReadDataStr
                    Else
                        gdblDemoData(iDataCount, iCount) = CDbl(sReadDataStr)
                    End If
                Else
                    Exit While
                End If
                DelimPosition = EOFDelimPosition
                System.Windows.Forms.Application.DoEvents()
            Next iCount
            '----- 通過時間
            sReadDataStr = Mid(sLineInput, DelimPosition + 1)
            ' Everything after the last field's comma, including any further commas, becomes the
            ' RAS text for the row.
            gsRasDemoData(iDataCount) = sReadDataStr

            '-----
            iDataCount = iDataCount + 1
        End While
        ' iDataCount points one past the last complete row, so three complete rows give GetDataCnt
        ' = 3. Zero rows make the function return False.
        GetDataCnt = iDataCount - 1
        '-----
        If GetDataCnt = 0 Then
            Demo_GetData = False
        Else
            Demo_GetData = True
        End If
        FileClose(1)

        frmWait.Close()
        Exit Function
        '----- エラー処理 -----
errhandle:
        VB.MsgBox(ErrorToString(VB.Err.Number), MsgBoxStyle.Critical, MSG_TITLE)
        FileClose(1)
        frmWait.Close()
        Exit Function
    End Function

    '**********************************************************************
    '*  機能        : Demoモードの初期化データの読み込み
    '*  戻り値      : TRUE--成功、FALSE--失敗
    '*  機能説明    : Demoモードで、fileを読み込み
    '**********************************************************************
    Private Function Demo_IniData_Read(ByRef sFileName As String) As Boolean
        Dim sLineInput As Object
        Dim sReadDataStr As String
        Dim iCount1 As Short
        Dim EOFDelimPosition As Object
        Dim DelimPosition As Object
        Dim sReadDataAry(14) As String
        Dim MyFriend As Object

        On Error GoTo errhandle

        Demo_IniData_Read = False
        Array.Clear(sReadDataAry, 0, sReadDataAry.Length)

        ''ファイルオープン（ヘッダー）
        FileOpen(1, sFileName, OpenMode.Input)
        ' Only the first line is read, because the whole settings record sits on it.
        sLineInput = LineInput(1)

        If sLineInput = "" Or IsDBNull(sLineInput) Then
            GoTo Demo_IniData_Read_1
        End If

        '先頭文字
        EOFDelimPosition = InStr(1, sLineInput, ",")
        ' The first field must be "<" + one of the resource strings + ">". Otherwise the function
        ' returns False and changes no *_Demo global.
        If EOFDelimPosition > 0 Then
            sReadDataStr = Mid(sLineInput, 1, EOFDelimPosition - 1)
            If sReadDataStr <> "<" & My.Resources.ResourceManager.GetString("str" & 19890) & ">" And _
                sReadDataStr <> "<" & My.Resources.str4890 & ">" And _
                sReadDataStr <> "<" & My.Resources.ResourceManager.GetString("str" & 19890) & ">" Then
                GoTo Demo_IniData_Read_1
            End If
        Else
            GoTo Demo_IniData_Read_1
        End If

        '----- 個別ファイルの読み込み
        DelimPosition = InStr(EOFDelimPosition + 1, sLineInput, ",")

        ' Each of the 14 values follows its label (as SetRawData writes them) and must be followed
        ' by a comma, so the line needs a separator after value 14.
        For iCount1 = 1 To 14
            ' The line layout is marker, one skipped field, then label/value pairs. Each pass
            ' steps over the comma after the label and takes the text up to the next comma, so
            ' value n lies between commas 2n+1 and 2n+2, for example value 1 between commas 3 and
            ' 4.
            DelimPosition = InStr(DelimPosition + 1, sLineInput, ",")
            MyFriend = InStr(DelimPosition + 1, sLineInput, ",")
            If MyFriend > 0 Then
                sReadDataStr = Mid(sLineInput, DelimPosition + 1, MyFriend - DelimPosition - 1)
            Else
                GoTo Demo_IniData_Read_1
            End If
            DelimPosition = MyFriend
            sReadDataAry(iCount1) = sReadDataStr
        Next iCount1

        'Data確認
        For iCount1 = 1 To 9
            ' Values 1–9 and 12–14 must be non-empty and numeric, while 10 and 11 are unit texts
            ' and are not checked. Any failure returns False before a global is assigned, so a bad
            ' file leaves the earlier settings in place.
            If sReadDataAry(iCount1) = "" Or Not IsNumeric(sReadDataAry(iCount1)) Then GoTo Demo_IniData_Read_1
        Next iCount1

        If sReadDataAry(12) = "" Or Not IsNumeric(sReadDataAry(12)) Then GoTo Demo_IniData_Read_1
        If sReadDataAry(13) = "" Or Not IsNumeric(sReadDataAry(13)) Then GoTo Demo_IniData_Read_1
        If sReadDataAry(14) = "" Or Not IsNumeric(sReadDataAry(14)) Then GoTo Demo_IniData_Read_1

        gdStartDistance_Demo = CDbl(sReadDataAry(1))
        gdChDistance_Demo = CDbl(sReadDataAry(2))
        ' glChannelNo_Demo sets both the row layout Demo_GetData expects and how Demo_CycleDisp
        ' unpacks each row.
        glChannelNo_Demo = CInt(sReadDataAry(3))
        glStartChannel_Demo = CInt(sReadDataAry(4))
        glEndChannel_Demo = CInt(sReadDataAry(5))

        ' Value 6 passed the numeric check but is stored as text.
        gsIntegral_Demo = sReadDataAry(6)
        gdblOuterDiameter_Demo = CDbl(sReadDataAry(7))
        gdblWallThickness_Demo = CDbl(sReadDataAry(8))
        mdblLiningThickness_Demo = CDbl(sReadDataAry(9))
        g_sDemo_Unit = sReadDataAry(10)
        gsFlowUnit_Demo = sReadDataAry(11)

        mlngSernsorMode_Demo = CLng(sReadDataAry(12))
        mlngXUnit_Demo = CLng(sReadDataAry(13))
        mlngKind_Demo = CLng(sReadDataAry(14))

        Demo_IniData_Read = True

Demo_IniData_Read_1:
        ' Success falls through to this label and every failure jumps here, so file 1 is closed on
        ' each path out.
        FileClose(1)
        Exit Function

errhandle:
        VB.MsgBox(ErrorToString(VB.Err.Number), MsgBoxStyle.Critical, MSG_TITLE)
        GoTo Demo_IniData_Read_1
    End Function

    '**********************************************************************
    '* 機能      : Demoモードのグラフ初期化
    '*  戻り値      : TRUE
    '**********************************************************************
    Private Function Demo_Graph_Init() As Object
        ' The result is set to True here and nothing later changes it.
        Demo_Graph_Init = True
        '----- 計測ラインNo.の設定
        gsMeasureLine = "1"

        '実測データ
        gfSeries_Disp.Initialize(SymbolShapeEnum.Box, Color.Red, 6, FitTypeEnum.Spline, 1, g_sDemo_Unit)
        Call Series(C1Chart1, 0)

        '流速分布
        gfSeries_Disp.Initialize(SymbolShapeEnum.Box, Color.Lime, 6, FitTypeEnum.Spline, 1, "")
        Call Series(C1Chart1, 1)
        ' Passes the channel spacing and the start and end channels taken from the settings file,
        ' so Demo_IniData_Read must have succeeded before this call.
        Call Demo_Prot_Init(gdChDistance_Demo, glStartChannel_Demo, glEndChannel_Demo)
    End Function
End Class

' Prepares a demo measurement run and turns raw device data into plottable series for the form.
' Demo_IniFlag_Set clears the shared sums and counters, checks the display count, locks the setup
' controls and then raises the run flags. getRyuryo sends one request through ModUSBProc and
' writes the decoded flow value and RAS text both to the form and to gDop_Ryuryo. The Get*_Index
' helpers turn setting text into list positions and return -1 when nothing matches. MakeGraphData
' and Demo_MakeGraphData copy a channel window out of a two-half array; the first reads the
' Module1 settings and the second the _Demo ones.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support

Partial Friend Class form10
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
#End Region

    '本スレッドの開始フラグ

    'デモ用

    Private Sub Demo_IniFlag_Set()

        '計測データの加算(初期化）
        Dim I As Short

        ' The counters and the 257 sums in gdblDataSum (indices 0 to 256) are reset before the
        ' display count is checked, so a start that is rejected below still leaves them cleared.
        Module1.gintDopplerSensorCalib = 0
        Module1.gintDataTraceCount = 0

        ' 計測データの加算(初期化）
        For I = 0 To 256
            gdblDataSum(I) = 0
        Next I


        If VProfileAverageOption.Checked = True Then
            gintDispMode_Demo = 0
            ' Val reads the leading number of the text and gives 0 when there is none, so
            ' non-numeric input lands in the error branch below. CInt then rounds, so "12.6"
            ' becomes 13.
            Module1.gintDispCount = CInt(Val(VProfileAverageCountText.Text))
            If Module1.gintDispCount <= 0 Then
                ' A zero, negative or over-1000 count returns here before any control is disabled.
                ' g_DemoFlag and lstartFlag then stay unchanged, so the run does not start.
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4580)), MsgBoxStyle.Critical, Module1.MSG_TITLE)
                Exit Sub
            ElseIf Module1.gintDispCount > 1000 Then
                ' Taken together, the accepted range is 1 to 1000 inclusive: 1000 passes and 1001
                ' stops here.
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 4600)), MsgBoxStyle.Critical, Module1.MSG_TITLE)
                Exit Sub
            End If
        Else
            ' If neither option is checked, gintDispMode_Demo and gintDispCount keep their earlier
            ' values, and the run still starts below.
            If VProfileSpotOption.Checked = True Then
                gintDispMode_Demo = 1
                ' Spot mode always uses 1000, the upper limit that average mode accepts.
                Module1.gintDispCount = 1000
            End If
        End If


        '　ナビゲートの変更（Ｇ５０とＧ３０の切替）不可とする。
        chkDemo_Sel.Enabled = False

        'デモボタン不可とする
        chkDemo.Enabled = False
        cmdDemo.Enabled = False

        ' 「ちょっと待ってください」コントロールの使用を不可
        Frame18.Enabled = False
        Frame20.Enabled = False
        chkOffset.Enabled = False
        '　表示設定ボタン不可とする。
        CmdGraphSet.Enabled = False
        'スタートボタン不可に設定
        VProfileStartButton.Enabled = False

        ' The run flags are set only after validation has passed and every setup control is
        ' disabled.
        g_DemoFlag = 1

        g_CycleCnt = 0

        lstartFlag = 1

    End Sub


#Region "文字→データ変換"

    ''' <summary>
    ''' Maps the text "16" to "128", in steps of 16, onto 0 to 7 (value / 16 - 1), so "64" gives 3.
    ''' The comparison is on exact text, so " 64", "064" or any other text gives -1.
    ''' </summary>
    Private Function GetCH_Index(ByRef sData As String) As Double

        Select Case sData
            Case "16"
                GetCH_Index = 0
            Case "32"
                GetCH_Index = 1
            Case "48"
                GetCH_Index = 2
            Case "64"
                GetCH_Index = 3
            Case "80"
                GetCH_Index = 4
            Case "96"
                GetCH_Index = 5
            Case "112"
                GetCH_Index = 6
            Case "128"
                GetCH_Index = 7
            Case Else
                GetCH_Index = -1
        End Select

    End Function


    ''' <summary>
    ''' Requests the current flow value from the device and shows it. When the exchange fails it
    ''' returns False and leaves the form and gDop_Ryuryo untouched.
    ''' </summary>
    Public Function getRyuryo() As Boolean

        Const rsize As Short = 128
        Dim sendData(7) As Byte
        Dim receiveData(128) As Byte

        Dim Ryuryoutmp As Double
        Const RYR_START1 As Short = 11
        Const RYR_END1 As Short = 8
        Const RYR_START2 As Short = 3
        Const RYR_END2 As Short = 8


        Dim RasChouonpa As Integer

        Dim rasTime As Integer


        '送信バッファのセット
        sendData(0) = CByte(CShort(Module1.gstrCommStaitionNo))
        sendData(1) = &H4S       '流量取得
        sendData(2) = &H0S
        sendData(3) = &H0S       '伝送長上位
        sendData(4) = &H0S       '　  〃    下位
        sendData(5) = &H3ES


        ' sendData has eight slots, and slots 6 and 7 stay zero. receiveData has 129 slots, and
        ' rsize 128 is passed with it.
        If ModUSBProc.execProcess(sendData, 7, receiveData, rsize, 0) = True Then

            ' g_Ryuryo_F chooses between two decodings of the same reply. A value of 1 calls
            ' getDouble with 11 and 8 and keeps four decimals; any other value calls it with 3 and
            ' 8 and keeps three.
            If g_Ryuryo_F = 1 Then

                Call ModConvert.getDouble(receiveData, RYR_START1, RYR_END1, Ryuryoutmp)
                Ryuryoutmp = ModConvert.FncRoundDown(Ryuryoutmp, 4)

                txtRyuryo_Disp.Text = VB6.Format(Ryuryoutmp, "0.0000")


                ' The stored string is CStr of the rounded number, not the formatted text, so a
                ' value shown as 1.2000 is stored as "1.2".
                gDop_Ryuryo.Ryuryou = CStr(Ryuryoutmp)

            Else

                Call ModConvert.getDouble(receiveData, RYR_START2, RYR_END2, Ryuryoutmp)
                Ryuryoutmp = ModConvert.FncRoundDown(Ryuryoutmp, 3)

                txtRyuryo_Disp.Text = VB6.Format(Ryuryoutmp, "0.000")


                gDop_Ryuryo.Ryuryou = CStr(Ryuryoutmp)

            End If

            ' Bytes 123 to 126 hold two 16-bit values that getRAS turns into a string pair.
            ' Element 0 goes to the RAS label and element 1 to gDop_Ryuryo.RasJoho.
            RasChouonpa = ModConvert.ByteToUInt16(receiveData(123), receiveData(124))

            rasTime = ModConvert.ByteToUInt16(receiveData(125), receiveData(126))

            Dim fRas() As String
            fRas = ModConvert.getRAS(RasChouonpa, rasTime)

            RAS.Text = fRas(0)

            gDop_Ryuryo.RasJoho = fRas(1)

            getRyuryo = True
        Else
            getRyuryo = False
        End If

    End Function

    ''' <summary>
    ''' Maps "0", "1", "2", "4", and so on up to "64", onto 0 to 7. After "0", each doubling adds
    ''' one to the index, so "16" gives 5. Text outside this list, such as "3", gives -1.
    ''' </summary>
    Private Function GetSPls_Index(ByRef sData As String) As Double
        Select Case sData
            Case "0"
                GetSPls_Index = 0
            Case "1"
                GetSPls_Index = 1
            Case "2"
                GetSPls_Index = 2
            Case "4"
                GetSPls_Index = 3
            Case "8"
                GetSPls_Index = 4
            Case "16"
                GetSPls_Index = 5
            Case "32"
                GetSPls_Index = 6
            Case "64"
                GetSPls_Index = 7
            Case Else
                GetSPls_Index = -1
        End Select

    End Function

    ''' <summary>
    ''' Compares against three resource strings keyed by offsets from Module1.BASE. Select Case
    ''' takes the first match, so if two of those strings were equal, the later index could never be
    ''' returned.
    ''' </summary>
    Private Function GetSKHani_Index(ByRef sData As String) As Double
        Select Case sData
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3730))
                GetSKHani_Index = 0
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3740))
                GetSKHani_Index = 1
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3750))
                GetSKHani_Index = 2
            Case Else
                GetSKHani_Index = -1
        End Select

    End Function

    ''' <summary>
    ''' Follows the same pattern with four resource strings. The third candidate is read from offset
    ''' 1560 rather than from the 3760 to 3780 run.
    ''' </summary>
    Private Function GetIso_Index(ByRef sData As String) As Double
        Select Case sData
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3760))
                GetIso_Index = 0
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3770))
                GetIso_Index = 1
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 1560))
                GetIso_Index = 2
            Case My.Resources.ResourceManager.GetString("str" & CStr(Module1.BASE + 3780))
                GetIso_Index = 3
            Case Else
                GetIso_Index = -1
        End Select
    End Function
#End Region


    ''' <summary>
    ''' Treats argSetData as two halves: indices 1 to glChannelNo, and glChannelNo + 1 to its upper
    ''' bound. For each half it appends the elements inside the start-to-end channel window to
    ''' argDspData, growing it with ReDim Preserve. If no element qualifies, or gsIntegral is not
    ''' "0", "1" or "2", argDspData keeps its old length and contents.
    ''' </summary>
    Private Sub MakeGraphData(ByRef argSetData() As Double, ByRef argDspData() As Double)

        ' サブルーチン引数
        ' <入力> argSetData   : 計測データ（例 前回計測データ以前）
        '        argDispData  : 計測データ
        ' <出力> argDspData() : グラフ化するデータ

        ' ローカル変数

        Dim i As Short
        Dim iMax As Integer
        Dim channelRange As Short
        Dim startChannelNo As Short
        Dim endChannelNo As Short
        Dim idx1 As Short
        Dim idx2 As Short
        Dim idx3 As Short
        Dim idx4 As Short
        Dim idx5 As Short

        startChannelNo = CShort(Module1.glStartChannel)
        endChannelNo = CShort(Module1.glEndChannel)

        ' 描画するデータ数を求める
        channelRange = endChannelNo - startChannelNo + 1
        ' Output starts at index 1. The first ReDim Preserve to size 1 keeps the caller's element
        ' 0 and drops anything above index 1.
        i = 1

        If Module1.gsIntegral = "0" Then
        Print_channel_area:
            ' Mode "0" reads the first half in reverse. With glChannelNo 128, start 10 and end 20,
            ' it takes indices 108 to 118 here and 138 to 148 in the second half, filling
            ' argDspData(1 to 22).
            For idx1 = 1 To Module1.glChannelNo
                If (Module1.glChannelNo - startChannelNo >= idx1) And (idx1 >= Module1.glChannelNo - endChannelNo) Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx1)
                    i = i + 1
                End If
            Next idx1
            iMax = UBound(argSetData)
            For idx2 = Module1.glChannelNo + 1 To iMax
                If (Module1.glChannelNo + startChannelNo <= idx2) And (idx2 <= Module1.glChannelNo + endChannelNo) Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx2)
                    i = i + 1
                End If
            Next idx2

        Else
            If Module1.gsIntegral = "1" Then
            Print_length_area:
                ' Mode "1" reads the first half forward and the second half in reverse around
                ' twice glChannelNo. With 128, 10 and 20, it takes 10 to 20 and then 236 to 246.
                For idx3 = 1 To Module1.glChannelNo
                    If (startChannelNo <= idx3) And (idx3 <= endChannelNo) Then
                        ReDim Preserve argDspData(i)
                        argDspData(i) = argSetData(idx3)
                        i = i + 1
                    End If
                Next idx3
                iMax = UBound(argSetData)

                For idx4 = Module1.glChannelNo + 1 To iMax
                    If (Module1.glChannelNo + (Module1.glChannelNo - startChannelNo) >= idx4) And (idx4 >= Module1.glChannelNo + (Module1.glChannelNo - endChannelNo)) Then
                        ReDim Preserve argDspData(i)
                        argDspData(i) = argSetData(idx4)
                        i = i + 1
                    End If
                Next idx4

            Else
                If Module1.gsIntegral = "2" Then

                Print_area:
                    ' Mode "2" reads both halves forward. With the same numbers, it takes 10 to 20
                    ' and then 138 to 148.
                    For idx5 = 1 To Module1.glChannelNo
                        If (startChannelNo <= idx5) And (idx5 <= endChannelNo) Then
                            ReDim Preserve argDspData(i)
                            argDspData(i) = argSetData(idx5)
                            i = i + 1
                        End If
                    Next idx5

                    iMax = UBound(argSetData)

                    For idx5 = Module1.glChannelNo + 1 To iMax
                        If (Module1.glChannelNo + startChannelNo <= idx5) And (idx5 <= Module1.glChannelNo + endChannelNo) Then
                            ReDim Preserve argDspData(i)
                            argDspData(i) = argSetData(idx5)
                            i = i + 1
                        End If
                    Next idx5

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes the same selection as MakeGraphData but reads the _Demo channel settings.
    ''' gsIntegral_Demo is converted with CDbl, so text such as "1.0" selects mode 1 here, and
    ''' non-numeric text raises a conversion error.
    ''' </summary>
    Private Sub Demo_MakeGraphData(ByVal argSetData() As Double, ByRef argDspData() As Double)
        ' サブルーチン引数
        ' <入力> argSetData   : 計測データ（例 前回計測データ以前）
        '        argDispData  : 計測データ
        ' <出力> argDspData() : グラフ化するデータ

        ' ローカル変数
        Dim i As Short
        Dim iMax As Short
        Dim channelRange As Short
        Dim startChannelNo As Short
        Dim endChannelNo As Short
        Dim idx1 As Short
        Dim idx2 As Short
        Dim idx3 As Short
        Dim idx4 As Short
        Dim idx5 As Short

        startChannelNo = CShort(glStartChannel_Demo)
        endChannelNo = CShort(glEndChannel_Demo)

        ' 描画するデータ数を求める
        channelRange = endChannelNo - startChannelNo + 1

        ' As in MakeGraphData, output begins at index 1, and argDspData is left as it was when
        ' nothing is selected.
        i = 1
        If CDbl(gsIntegral_Demo) = 0 Then
            For idx1 = 1 To glChannelNo_Demo
                If glChannelNo_Demo - startChannelNo >= idx1 And idx1 >= glChannelNo_Demo - endChannelNo Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx1)
                    i = i + 1
                End If
            Next idx1

            iMax = UBound(argSetData)
            For idx2 = glChannelNo_Demo + 1 To iMax
                If glChannelNo_Demo + startChannelNo <= idx2 And idx2 <= glChannelNo_Demo + endChannelNo Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx2)
                    i = i + 1
                End If
            Next idx2

        ElseIf CDbl(gsIntegral_Demo) = 1 Then
            For idx3 = 1 To glChannelNo_Demo
                If startChannelNo <= idx3 And idx3 <= endChannelNo Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx3)
                    i = i + 1
                End If
            Next idx3

            iMax = UBound(argSetData)

            ' Uses the same reversed window as mode "1" above: with 128, 10 and 20, it takes
            ' indices 236 to 246.
            For idx4 = glChannelNo_Demo + 1 To iMax
                If glChannelNo_Demo + (glChannelNo_Demo - startChannelNo) >= idx4 And _
                   idx4 >= glChannelNo_Demo + (glChannelNo_Demo - endChannelNo) Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx4)
                    i = i + 1
                End If
            Next idx4

        ElseIf CDbl(gsIntegral_Demo) = 2 Then
            For idx5 = 1 To glChannelNo_Demo
                If startChannelNo <= idx5 And idx5 <= endChannelNo Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx5)
                    i = i + 1
                End If
            Next idx5

            iMax = UBound(argSetData)

            ' idx5 is reused for the second half. The first loop has already finished, so its
            ' final value is no longer needed.
            For idx5 = glChannelNo_Demo + 1 To iMax
                If glChannelNo_Demo + startChannelNo <= idx5 And idx5 <= glChannelNo_Demo + endChannelNo Then
                    ReDim Preserve argDspData(i)
                    argDspData(i) = argSetData(idx5)
                    i = i + 1
                End If
            Next idx5
        End If


        If CDbl(gsIntegral_Demo) = 0 Or CDbl(gsIntegral_Demo) = 1 Then

        ElseIf CDbl(gsIntegral_Demo) = 2 Then

        End If

    End Sub
End Class

' Writes captured raw data to a comma-separated text file, and fills the maintenance controls from
' a global settings structure. SetRawData writes a header row, a timestamp row built from
' gTdateBack, and a label row chosen by gsDispData. It then writes 1024 value rows from
' mlngDataBackRaw, with one column per capture slot. Every row stops at the first slot whose year
' is zero, so the rows line up column by column. SetteiHannei copies the string fields of
' gtDen_Syosai_Disp into combos, text boxes and option buttons. An empty combo value becomes index
' -1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Output mode replaces any existing file at strFileName. Each row has a label column followed
    ''' by one column per filled slot, up to 255 slots.
    ''' </summary>
    Private Sub SetRawData(ByRef strFileName As String)
        Dim strPrtData As String
        ' Serves as the column index into gTdateBack and mlngDataBackRaw. It works as Object only
        ' because Option Strict is off.
        Dim ii As Object
        Dim i As Integer
        Dim dt As Date
        Dim xd As Integer
        Dim kk As Integer


        ' FileNumber is a form-level field; FreeFile returns the next unused file number.
        FileNumber = FreeFile()
        FileOpen(FileNumber, strFileName, OpenMode.Output)
        ' The Try begins after FileOpen, so Finally only closes a file that was actually opened.
        Try
        ' The first row is a resource label in angle brackets, followed by two empty columns.
        strPrtData = "<" & _
                        My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4070)) & ">,,"

        PrintLine(FileNumber, strPrtData)
        'Print Date/time
        strPrtData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4080))

        ' Scanning stops at the first slot with year zero, so any later filled slot is never
        ' written.
        For ii = 0 To 254 Step 1
            If gTdateBack(ii).wYear <> 0 Then
                kk = gTdateBack(ii).wHour
                dt = DateSerial(gTdateBack(ii).wYear, gTdateBack(ii).wMonth, gTdateBack(ii).wDay)
                ' An hour above 24 is wrapped into the next day. For example, hour 26 is written
                ' as 02, and DateAdd moves the date forward one day, across month or year ends.
                ' The new date is only written to the file; the slot keeps its original values.
                If kk > 24 Then
                    ' An hour of exactly 24 is not wrapped and is written as 24.
                    kk = kk - 24
                    ' DateSerial gives a midnight date, so the OLE date has no fraction and fits
                    ' the Integer as a whole day number.
                    xd = dt.ToOADate()
                    dt = DateAdd(DateInterval.Day, 1, System.DateTime.FromOADate(xd))
                End If
                ' Each cell is year/MM/dd hh:mm:ss with zero-padded fields, so month 3 becomes 03.
                strPrtData = strPrtData & "," & CStr(dt.Year) & "/"
                strPrtData = strPrtData & VB6.Format(dt.Month, "00") & "/"
                strPrtData = strPrtData & VB6.Format(dt.Day, "00") & " "
                strPrtData = strPrtData & VB6.Format(kk, "00") & ":"
                strPrtData = strPrtData & VB6.Format(gTdateBack(ii).wMinute, "00") & ":"
                strPrtData = strPrtData & VB6.Format(gTdateBack(ii).wSecond, "00")
            Else
                Exit For
            End If
        Next

        PrintLine(FileNumber, strPrtData)


        ' The same resource label is repeated once per filled slot, chosen by gsDispData. Any
        ' value other than "1" to "5" adds no cells, which leaves this row shorter than the
        ' others.
        strPrtData = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2350))
        For ii = 0 To 254 Step 1
            If gTdateBack(ii).wYear = 0 Then
                Exit For
            End If
            Select Case gsDispData
                Case "1"
                    strPrtData = strPrtData & "," & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1580))
                Case "2"
                    strPrtData = strPrtData & "," & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1290))
                Case "3"
                    strPrtData = strPrtData & "," & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1570))
                Case "4"
                    strPrtData = strPrtData & "," & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1280))
                Case "5"
                    strPrtData = strPrtData & "," & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1710))
            End Select
        Next

        PrintLine(FileNumber, strPrtData)

        ' This row holds element 0 of the second dimension of mlngDataBackRaw.
        strPrtData = "FIFO COUNTER[1]"
        For ii = 0 To 254 Step 1
            If gTdateBack(ii).wYear = 0 Then
                Exit For
            End If
            strPrtData = strPrtData & ","
            ' The format "0" writes the whole number with no grouping separators.
            strPrtData = strPrtData & VB6.Format(mlngDataBackRaw(ii, 0), "0")
        Next
        PrintLine(FileNumber, strPrtData)


        ' Elements 1 to 1023 get labels [2] to [1024], so each label is the index plus one.
        ' Together with the FIFO COUNTER[1] row, this gives 1024 value rows.
        For i = 1 To 1023
            strPrtData = "[" & CStr(i + 1) & "]"
            For ii = 0 To 254 Step 1
                If gTdateBack(ii).wYear = 0 Then
                    Exit For
                End If
                strPrtData = strPrtData & ","
                strPrtData = strPrtData & VB6.Format(mlngDataBackRaw(ii, i), "0")
            Next
            PrintLine(FileNumber, strPrtData)

        Next

        Finally
        ' Runs even when a resource lookup or a write throws, so the file number is released.
        FileClose(FileNumber)
        End Try

    End Sub

    ''' <summary>
    ''' Combo fields hold the index as a string that converts implicitly to an integer. IIf
    ''' evaluates both branches, but both are plain field reads.
    ''' </summary>
    Public Sub SetteiHannei()

        '【2】「送信バースト数1」
        SendPatternCombo.SelectedIndex = VB.IIf(gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData = "", -1, gtDen_Syosai_Disp.Den_Sokusen1.Send_Patern.sData)

        '【3】「測定方式1」
        MeasureMethodCombo.SelectedIndex = VB.IIf(gtDen_Syosai_Disp.Den_Sokusen1.Sokutei_Hosiki.sData = "", -1, gtDen_Syosai_Disp.Den_Sokusen1.Sokutei_Hosiki.sData)

        '【4】「飽和レベル（％）」
        SaturateLevelInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.Houwa_Level.sData

        '【5】「受信バランス（％）」
        ReceiveBalanceInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.Rcv_Balance.sData

        '【6】「受波ピーク（％）」
        ReceivePeakCombo.SelectedIndex = VB.IIf(gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData = "", -1, gtDen_Syosai_Disp.Den_Sokusen1.Jyuha_Peek.sData)

        '【7】「トリガーレベル」
        If gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sAuto_Manual <> "1" Then
            ' Any value other than "1", including an empty one, selects automatic.
            TriggerLevelCtlAutoOption.Checked = True
            TriggerLevelCtlManualOption.Checked = False
        ElseIf gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sAuto_Manual = "1" Then
            TriggerLevelCtlAutoOption.Checked = False
            TriggerLevelCtlManualOption.Checked = True
        End If

        TriggerLevelInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.Trigger_Level.sData
        ' The value is shown read-only whichever option is selected, and the same applies to the
        ' window-time and AGC boxes below.
        TriggerLevelInput.Enabled = False

        '【8】「開口時間(μs)」の表示
        If gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sAuto_Manual <> "1" Then
            WindowTimeCtlAutoOption.Checked = True
            WindowTimeCtlManualOption.Checked = False

        ElseIf gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sAuto_Manual = "1" Then
            WindowTimeCtlAutoOption.Checked = False
            WindowTimeCtlManualOption.Checked = True

        End If

        OpenTimeFInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sStart
        OpenTimeFInput.Enabled = False
        OpenTimeRInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.Win_Time.sEnd
        OpenTimeRInput.Enabled = False
        '【9】「AGCゲイン」の表示
        If gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sAuto_Manual <> "1" Then
            AgcCtlAutoOption.Checked = True
            AgcCtlManualOption.Checked = False

        ElseIf gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sAuto_Manual = "1" Then
            AgcCtlAutoOption.Checked = False
            AgcCtlManualOption.Checked = True
        End If

        AgcForwardInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sStart
        AgcForwardInput.Enabled = False
        AgcReverseInput.Text = gtDen_Syosai_Disp.Den_Sokusen1.AGC_Gain.sEnd
        AgcReverseInput.Enabled = False
        '【10】「送信待機時間(ms)」
        txtTRWaitTim.Text = gtDen_Syosai_Disp.Den_Sokusen1.Send_Wait_Time.sData

        '--------電流計更正--------
        '【１】「電流Ｉn校正(mA)」
        If gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sUnit <> "" Then
            ' CH1 is chosen when its unit is set, otherwise CH2 when its unit is set. When neither
            ' unit is set, CH1 is the fallback and its value is shown.
            RdoCH2.Checked = False
            RdoCH1.Checked = True
            txtIInCheck.Text = gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sData
        ElseIf gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sUnit <> "" Then
            RdoCH2.Checked = True
            RdoCH1.Checked = False
            txtIInCheck.Text = gtDen_Syosai_Disp.Den_Plus.CH2I_Check.sData
        Else
            RdoCH2.Checked = False
            RdoCH1.Checked = True
            txtIInCheck.Text = gtDen_Syosai_Disp.Den_Plus.CH1I_Check.sData
        End If

        '【２】「電圧Ｄn校正(V)」
        txtDInCheck.Text = gtDen_Syosai_Disp.Den_Plus.CH1V_Check.sData
        '【３】「電流Ｉ出力校正(mA)」
        txtIOutCheck.Text = gtDen_Syosai_Disp.Den_Plus.I_Out_Check.sData

        '--------フルオートテスト--------
        '【１】「テストモード」
        cmbTestMode.SelectedIndex = VB.IIf(gtDen_Syosai_Disp.Den_Plus.Test_Mode.sData = "", -1, gtDen_Syosai_Disp.Den_Plus.Test_Mode.sData)
        '【２】「テストデータ」
        txtTestData.Text = gtDen_Syosai_Disp.Den_Plus.In_Data.sData
        '【３】「トラックデータ」
        txtTrac.Text = gtDen_Syosai_Disp.Den_Plus.Trac_Data.sData

        '--------演算処理オプション--------
        '【１】「流量演算処理」
        cmbFlowOpt.SelectedIndex = VB.IIf(gtDen_Syosai_Disp.Den_Plus.Flow_Option.sData = "", -1, gtDen_Syosai_Disp.Den_Plus.Flow_Option.sData)

        '--------バージョン--------
        '【１】「バージョン」
        txtVersion.Text = gtDen_Syosai_Disp.Den_Plus.Version.sData
        '【２】「全ファイル入力」
        txtAllReadFile.Text = gtDen_Syosai_Disp.Den_Plus.All_File.sData


    End Sub
End Class

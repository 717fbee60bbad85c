' Drives the profiler part of the maintenance form: check boxes and Auto/Manual radio pairs enable
' or disable their input fields, the start button reads the measuring method from the device and
' then loops redrawing the graph, and the save button writes the collected raw data to a CSV file.
' Start and stop work through the shared flag g_iRcv_Stop_F: start clears it and spins on DoEvents
' until the stop button, or closing the form, sets it to 1. While a session runs, start disables
' most of the form and calls setOpenFormCtrl(False); the stop handler re-enables other forms with
' setOpenFormCtrl(True), and the code after the loop restores this form's controls. Saving is
' allowed only once intDataTraceCountOK is 1, and each start resets it to 0.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

    'Name           :frmMaintenance (Form)
    'Description    :プロファイラ画面

    'バックグラウンド測定データ用に追加(2007/11/26)

    Private Sub frmMaintenance_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CheckDenso inspects this form, and a True result raises the stop flag before the cleanup
        ' below runs.
        Dim m_HikakuResult As Boolean
        'EEPROM書き込み時に「いいえ」ボタンが選択されている
        m_HikakuResult = CheckDenso(Me)
        If m_HikakuResult = True Then
            g_iRcv_Stop_F = 1
        End If

        '待避レジスタリセット
        Taihi_Form11()
        'ステータス文字初期化
        My.Forms.MDIForm1.StatusBar1.Items(0).Text = ""
        'ボタンの色をもとにもどす
        My.Forms.MDIForm1.CmdMaintenance.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)

        ' Whatever CheckDenso returned, this call sets g_iRcv_Stop_F to 1, so a measurement loop
        ' still spinning in ProfileStartButton_Click leaves its loop and runs its restore code.
        Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())

    End Sub

    ''' <summary>
    ''' Sets the shared measure-line selector to "1"; unlike MeasureLine1Option_Click it does not
    ''' call Set_SyusyuSyubetu.
    ''' </summary>
    Private Sub MeasureL11Option_Click()
        sMeasureLine = "1"
    End Sub

    Private Sub MeasureL22Option_Click()
        sMeasureLine = "2"
    End Sub

    ''' <summary>
    ''' Each single check below mirrors its state onto one companion control: checked enables it,
    ''' unchecked disables it, with no other condition.
    ''' </summary>
    Private Sub SendPatternCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SendPatternCheck.CheckStateChanged
        If SendPatternCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            SendPatternCombo.Enabled = True
        Else
            SendPatternCombo.Enabled = False
        End If
    End Sub

    Private Sub MeasureMethodCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MeasureMethodCheck.CheckStateChanged
        If MeasureMethodCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            MeasureMethodCombo.Enabled = True
        Else
            MeasureMethodCombo.Enabled = False
        End If
    End Sub

    Private Sub SaturateLevelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaturateLevelCheck.CheckStateChanged

        If SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            SaturateLevelInput.Enabled = True
        Else
            SaturateLevelInput.Enabled = False
        End If
    End Sub

    Private Sub ReceiveBalanceCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceiveBalanceCheck.CheckStateChanged
        If ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            ReceiveBalanceInput.Enabled = True
        Else
            ReceiveBalanceInput.Enabled = False
        End If
    End Sub

    Private Sub ReceivePeakCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceivePeakCheck.CheckStateChanged
        If ReceivePeakCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            ReceivePeakCombo.Enabled = True
        Else
            ReceivePeakCombo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Trigger level follows a three-way rule shared with window time and AGC: the feature check
    ''' enables the Auto/Manual pair, and the value box is enabled only if Manual is also selected;
    ''' unchecking disables all three whichever option is selected.
    ''' </summary>
    Private Sub TriggerLevelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TriggerLevelCheck.CheckStateChanged

        If TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            TriggerLevelCtlAutoOption.Enabled = True
            TriggerLevelCtlManualOption.Enabled = True
            ' With Auto selected the input is left as it is; the Auto option's handler is what
            ' disables it.
            If TriggerLevelCtlManualOption.Checked Then
                TriggerLevelInput.Enabled = True
            End If
        Else
            TriggerLevelCtlAutoOption.Enabled = False
            TriggerLevelCtlManualOption.Enabled = False
            TriggerLevelInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both radio buttons when the selection moves, so the test on
    ''' eventSender.Checked (late-bound under Option Strict Off) lets only the newly selected button
    ''' act. The box is enabled only if the feature check is also on, so picking Manual while the
    ''' check is off leaves it disabled.
    ''' </summary>
    Private Sub triggerlevelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TriggerLevelCtlManualOption.CheckedChanged
        If eventSender.Checked Then
            If TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked And TriggerLevelCtlManualOption.Checked Then
                TriggerLevelInput.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting Auto disables the input even while the feature check is off, which matches the
    ''' unchecked state anyway.
    ''' </summary>
    Private Sub triggerlevelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TriggerLevelCtlAutoOption.CheckedChanged
        If eventSender.Checked Then
            TriggerLevelInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Same rule as trigger level, except that Manual enables the R and F open-time inputs
    ''' together.
    ''' </summary>
    Private Sub WindowTimeCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WindowTimeCheck.CheckStateChanged

        If WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            WindowTimeCtlAutoOption.Enabled = True
            WindowTimeCtlManualOption.Enabled = True
            If WindowTimeCtlManualOption.Checked Then
                OpenTimeRInput.Enabled = True
                OpenTimeFInput.Enabled = True
            End If
        Else
            WindowTimeCtlAutoOption.Enabled = False
            WindowTimeCtlManualOption.Enabled = False
            OpenTimeRInput.Enabled = False
            OpenTimeFInput.Enabled = False
        End If
    End Sub


    Private Sub WindowTimeCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WindowTimeCtlManualOption.CheckedChanged
        If eventSender.Checked Then
            If WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked And WindowTimeCtlManualOption.Checked Then
                OpenTimeRInput.Enabled = True
                OpenTimeFInput.Enabled = True
            End If
        End If
    End Sub

    Private Sub WindowTimeCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WindowTimeCtlAutoOption.CheckedChanged
        If eventSender.Checked Then
            OpenTimeRInput.Enabled = False
            OpenTimeFInput.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Same rule again for AGC, with the forward and reverse inputs always switched together.
    ''' </summary>
    Private Sub AgcCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AgcCheck.CheckStateChanged
        If AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            AgcCtlAutoOption.Enabled = True
            AgcCtlManualOption.Enabled = True
            If AgcCtlManualOption.Checked Then
                AgcForwardInput.Enabled = True
                AgcReverseInput.Enabled = True
            End If
        Else
            AgcCtlAutoOption.Enabled = False
            AgcCtlManualOption.Enabled = False
            AgcForwardInput.Enabled = False
            AgcReverseInput.Enabled = False
        End If
    End Sub

    Private Sub AgcCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AgcCtlManualOption.CheckedChanged
        If eventSender.Checked Then
            If AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked And AgcCtlManualOption.Checked Then
                AgcForwardInput.Enabled = True
                AgcReverseInput.Enabled = True
            End If
        End If
    End Sub

    Private Sub AgcCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AgcCtlAutoOption.CheckedChanged
        If eventSender.Checked Then
            AgcForwardInput.Enabled = False
            AgcReverseInput.Enabled = False
        End If
    End Sub

    Private Sub ChkSpecification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSpecification.CheckedChanged
        If ChkSpecification.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbSpecification.Enabled = True
        Else
            cmbSpecification.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enables the window time, AGC and trigger inputs only under their check-plus-Manual rule.
    ''' SaturateLevelInput and ReceiveBalanceInput are enabled only when their check is on.
    ''' </summary>
    Public Sub Text_Box_Enable()
        ' These branches only ever enable: none of them disables a control, so a box that is
        ' already enabled stays enabled when its condition is false.
        If WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked And WindowTimeCtlManualOption.Checked Then
            OpenTimeFInput.Enabled = True
            OpenTimeRInput.Enabled = True
        End If
        If AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked And AgcCtlManualOption.Checked Then
            AgcForwardInput.Enabled = True
            AgcReverseInput.Enabled = True
        End If
        If SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            SaturateLevelInput.Enabled = True
        End If
        If ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            ReceiveBalanceInput.Enabled = True
        End If
        If TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked And TriggerLevelCtlManualOption.Checked Then
            TriggerLevelInput.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disables six input boxes unconditionally and leaves SaturateLevelInput and the Auto/Manual
    ''' options untouched; a later Text_Box_Enable call re-enables only the boxes whose conditions
    ''' still hold.
    ''' </summary>
    Public Sub Text_Box_Able()
        OpenTimeFInput.Enabled = False
        OpenTimeRInput.Enabled = False
        AgcForwardInput.Enabled = False
        AgcReverseInput.Enabled = False
        ReceiveBalanceInput.Enabled = False
        TriggerLevelInput.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs the whole measurement session synchronously on the UI thread: it prepares shared state
    ''' and the chart, locks the form, opens the device, reads the measuring method, loops until the
    ''' stop flag is set and then restores the form. The handler does not return until the session
    ''' ends, and other events run only through the DoEvents call inside the loop.
    ''' </summary>
    Private Sub ProfileStartButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProfileStartButton.Click
        Dim bRcvRes As Boolean

        Dim cSendW() As Byte
        Dim cRcvW() As Byte
        Dim RData As Integer

        Dim idx As Integer
        Dim iSoftCount As Short
        Dim iRcvCount As Short
        Dim i As Integer

        'フロー選択オプションを取得
        Dim strFlowOpt As String
        strFlowOpt = ""

        ' Cleared first so that a flag left at 1 by an earlier stop or by the form-closed handler
        ' does not end this session at once.
        g_iRcv_Stop_F = 0

        ' Cleared here so that execCollectionStop after the loop runs only if the flag has been
        ' set true during this session.
        mblnCollectionFlag = False

        '測定中フラグON
        gblnMeasProcessFlag = True

        'フロー選択オプション
        If ForwardReceiveOption.Checked = True Then
            gsDispData = "1"
            strFlowOpt = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1580))
        ElseIf ReverseReceiveOption.Checked = True Then
            gsDispData = "2"
            strFlowOpt = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1290))
        ElseIf ForwardFilterOption.Checked = True Then
            gsDispData = "3"
            strFlowOpt = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1570))
        ElseIf ReverseFilterOption.Checked = True Then
            gsDispData = "4"
            strFlowOpt = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1280))
        ElseIf CorrelationCalOption.Checked = True Then
            gsDispData = "5"
            strFlowOpt = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1710))
        End If

        'バックグラウンド測定データ用に追加(2007/11/26)
        For i = 0 To 254
            gTdateBack(i).wYear = 0
            For idx = 0 To 1023
                mlngDataBackRaw(i, idx) = 0
            Next
        Next

        glBackCount = 0
        ' Resetting this to 0 makes ProfileSaveButton_Click refuse to save until it is set back to
        ' 1.
        intDataTraceCountOK = 0

        gfStartTime.wYear = 0

        '２積分用にグラフ初期化を修正
        Call Graph_Init(C1Chart1, 2)

        ' 系列表示設定の初期化
        gfSeries_Disp.Initialize(C1.Win.C1Chart.SymbolShapeEnum.Box, System.Drawing.Color.Magenta, 3, C1.Win.C1Chart.FitTypeEnum.Line, 1, "No Select")

        Call Series(C1Chart1, 0)

        ' Paired with modifyStateButtonCtrl(Me, 1) after the restore label; both the device-open
        ' failure and the normal end reach that label, so the pair stays balanced.
        Call modifyStateButtonCtrl(Me, 0)

        ' Blocks opening other forms while measuring; only ProfileStopButton_Click reverses this,
        ' and the restore code does not, so other forms are re-enabled only if the stop handler
        ' has run.
        Call setOpenFormCtrl(False)

        ' Locks every group that could change parameters or start another action; the restore
        ' label re-enables exactly this list.
        ProfileStartButton.Enabled = False
        ProfileStopButton.Enabled = True
        ProfileSaveButton.Enabled = False
        Frame2.Enabled = False
        SetParameter.Enabled = False
        ReadParameter.Enabled = False
        SaveParameter.Enabled = False
        ReadInfButton.Enabled = False
        SaveInfButton.Enabled = False
        grpAnalogIn.Enabled = False
        grpAnalogOut.Enabled = False
        grpFlowOpt.Enabled = False
        Frame3.Enabled = False
        chkCheck.Enabled = False
        chkCheck2.Enabled = False

        'データ収集中のフラグを立てる：ここで停止ボタンが効く 
        lstartFlag = 1

        '取り込みエラー初期化
        lgatherErrCount = 0

        gintDataTraceCount = 0

        ' Modbusデバイスオープン
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            ' This stop sets the stop flag and resets buttons, then the handler skips the
            ' request below and goes straight to restoring the screen.
            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
            GoTo ProfileStartButton_Click_Restore
        End If

        ' 測定方法
        iSoftCount = 7
        ' ReDim with upper bound 7 gives eight bytes; only the first six are set below, and the
        ' last two stay zero when the buffer goes to execProcess with iSoftCount.
        ReDim cSendW(iSoftCount)
        cSendW(0) = CByte(CShort(gstrCommStaitionNo))   'Stationno
        cSendW(1) = &H3                                 'Functionコード
        cSendW(2) = &H1                                 'Functionコード
        cSendW(3) = &H2A                                '測定方法
        cSendW(4) = &H0                                 'ADSS
        cSendW(5) = &H1                                 'データ数

        iRcvCount = 6
        ' The receive buffer has bounds 0 to 6, and bytes 3 and 4 of the reply are combined into
        ' the value read.
        ReDim cRcvW(iRcvCount)

        bRcvRes = execProcess(cSendW, iSoftCount, cRcvW, iRcvCount, 0)
        If bRcvRes = True Then
            ' The reply value is used directly as the combo's list index and as the stored method,
            ' so it must lie within MeasureMethodCombo's items.
            RData = ByteToInt16(cRcvW(3), cRcvW(4))
            MeasureMethodCombo.SelectedIndex = RData
            mlngMeasMethod = RData
            Call Set_SyusyuSyubetu(RData)
        Else
            ' -1 marks a failed read: the check below skips the loop, and the stop handler called
            ' next has already set g_iRcv_Stop_F to 1.
            RData = -1
            mlngMeasMethod = -1
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            Call ProfileStopButton_Click(ProfileStopButton, New System.EventArgs())
        End If

        If mlngMeasMethod <> -1 Then
            StatusBar2.Items(0).Text = Now & " " & strFlowOpt & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1390))
            g_iRcv_Stop_F = 0
            g_RCV_RUN_F = 0
            ' Polling loop: DoEvents lets the stop button click and the FormClosed handler run
            ' between graph refreshes, and either of them sets g_iRcv_Stop_F to 1, ending the loop
            ' after the current dispGraph call.
            Do
                System.Windows.Forms.Application.DoEvents()
                dispGraph()
            Loop Until g_iRcv_Stop_F = 1
            ' The device is told to stop collecting only when collection was flagged during the
            ' loop.
            If mblnCollectionFlag Then
                bRcvRes = execCollectionStop()
            End If
        End If

' The flags cleared here mark the session as over for the rest of the program, whichever path led
' to this label.
ProfileStartButton_Click_Restore:
        mblnCollectionFlag = False
        gblnMeasProcessFlag = False
        lstartFlag = 0

        Call modifyStateButtonCtrl(Me, 1)

        Frame2.Enabled = True
        ProfileStartButton.Enabled = True
        ProfileSaveButton.Enabled = True
        ProfileStopButton.Enabled = False
        SetParameter.Enabled = True
        ReadParameter.Enabled = True
        SaveParameter.Enabled = True
        ReadInfButton.Enabled = True
        SaveInfButton.Enabled = True
        grpAnalogIn.Enabled = True
        grpAnalogOut.Enabled = True
        grpFlowOpt.Enabled = True
        Frame3.Enabled = True
        chkCheck.Enabled = True
        chkCheck2.Enabled = True
        ' The final status line appends gstrModbusErr after the resource message, so the last
        ' device error stays visible after the session.
        StatusBar2.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4690)) & " " & gstrModbusErr

        ' If the main MDI form was closed while the loop ran, End terminates the whole application
        ' at once instead of returning.
        If gblnMDIFormOpen = False Then
            End
        End If

    End Sub

    ''' <summary>
    ''' Stops nothing directly: it sets the flag that the start handler's loop polls, so the session
    ''' ends on that loop's next check, and it re-enables other forms. FormClosed and both failure
    ''' paths of the start handler call it too.
    ''' </summary>
    Private Sub ProfileStopButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProfileStopButton.Click
        g_iRcv_Stop_F = 1
        ProfileStopButton.Enabled = False
        Call setOpenFormCtrl(True)
    End Sub

    Private Sub ProfileSaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProfileSaveButton.Click
        ' Any error in the save path jumps to the label, which puts the cursor back, shows the
        ' error message if there was one, and exits. The normal path also falls through to the same label.
        On Error GoTo ProfileSaveButton_Click_Error

        ' Saving needs intDataTraceCountOK to be exactly 1; a new start sets it to 0, so a session
        ' that never sets it back leaves nothing to save.
        If intDataTraceCountOK <> 1 Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4120)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor

        CommonDialog1Save.Title = "" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4530))
        CommonDialog1Save.OverwritePrompt = True
        CommonDialog1Save.Filter = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & "(*.csv)|*.csv|" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4550)) & "(*.*)|*.*"
        CommonDialog1Save.FilterIndex = 1

        Dim strDir As String
        Dim seppos As Integer
        Dim temp1 As String
        Dim i As Integer

        ' Finds the last backslash of the previous file path to reuse its folder, e.g.
        ' "C:\data\run.csv" gives seppos 8 and strDir "C:\data"; with no backslash the dialog's
        ' initial folder is left as it was.
        seppos = 0
        For i = 1 To Len(gStrDataFile)
            temp1 = Mid(gStrDataFile, i, 1)
            If temp1 = "\" Then seppos = i
        Next i

        If seppos <> 0 Then
            strDir = Mid(gStrDataFile, 1, seppos - 1)
            CommonDialog1Save.InitialDirectory = strDir
        End If

        If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Cursor.Current = Cursors.Default
            Exit Sub
        Else
            ' The chosen name is stored before the checks below, so even a name refused as
            ' INI_FILENAME becomes the starting folder for the next save.
            gStrDataFile = CommonDialog1Save.FileName
        End If

        If gStrDataFile = "" Then Exit Sub
        If gStrDataFile = INI_FILENAME Then
            Cursor.Current = Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4510)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If

        '生データファイル書き出し
        SetRawData(gStrDataFile)

ProfileSaveButton_Click_Error:
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical, MSG_TITLE)
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Also passes the matching Hoshiki member to Set_SyusyuSyubetu, as the start handler does with
    ''' the method value read from the device.
    ''' </summary>
    Private Sub MeasureLine1Option_Click()
        sMeasureLine = "1"
        Call Set_SyusyuSyubetu(Hoshiki.Sokusen1_Hoshiki)
    End Sub

    Private Sub MeasureLine2Option_Click()
        sMeasureLine = "2"
        Call Set_SyusyuSyubetu(Hoshiki.Sokusen2_Hoshiki)
    End Sub

    Private Sub MeasureL1Option_Click()
        sMeasureLine = "1"
    End Sub

    Private Sub MeasureL2Option_Click()
        sMeasureLine = "2"
    End Sub
End Class

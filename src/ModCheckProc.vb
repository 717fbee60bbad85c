' Answers, for several settings screens, whether any of a given set of check boxes or option
' buttons is ticked. It also checks numeric input text and whether a measurement is running. The
' per-tab functions read fixed controls on the frmSystem, form10, frmMaintenance, Form2 and
' frmSiteSetting instances, while checkFormControl scans whatever form it is given. Each check
' returns as soon as it finds one ticked control, so callers get only a yes/no answer, not which
' controls were set. The module keeps no state of its own; CheckDenso reads the shared
' gblnMeasProcessFlag and the timers of other forms.
Option Explicit On
Friend Module ModCheckProc
    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（画面単位）
    '****************************************************************************
    Public Function checkFormControl(ByVal objForm As System.Windows.Forms.Form) As Boolean
        Dim objCont As System.Windows.Forms.Control
        Dim objRad As System.Windows.Forms.RadioButton
        Dim objChk As CheckBox

        ' Only the form's direct children are visited, so boxes placed inside a panel, group box
        ' or tab page are not examined here. TypeName gives the exact runtime class name, so a
        ' class derived from CheckBox or RadioButton matches neither branch.
        For Each objCont In objForm.Controls
            If TypeName(objCont) = "CheckBox" Then
                ' These names are left out of the test, so ticking one of them never makes the
                ' function return True.
                If (objCont.Name <> "chkCheck" _
                   And objCont.Name <> "chkDemo_Sel" _
                   And objCont.Name <> "chkOffset") Then
                    ' The cast is reached only after TypeName has confirmed the class; a box that
                    ' is checked but disabled is not counted.
                    objChk = objCont
                    If (objCont.Enabled And objChk.Checked) Then
                        '１つでもオンにあればそれで終わり
                        Return True
                    End If
                End If
            ElseIf TypeName(objCont) = "RadioButton" Then
                ' Option buttons with these names are skipped in the same way; any other option
                ' button that is enabled and selected counts.
                If (objCont.Name <> "ForwardReceiveOption" _
                    And objCont.Name <> "ReverseReceiveOption" _
                    And objCont.Name <> "ForwardFilterOption" _
                    And objCont.Name <> "ReverseFilterOption" _
                    And objCont.Name <> "CorrelationCalOption" _
                    And objCont.Name <> "DispdataFlowOption" _
                    And objCont.Name <> "DispdataSTDOption" _
                    And objCont.Name <> "DispdataPowerOption" _
                    And objCont.Name <> "VProfileSpotOption" _
                    And objCont.Name <> "optSyunji") Then
                    objRad = objCont
                    If (objCont.Enabled And objRad.Checked) Then
                        '１つでもオンにあればそれで終わり
                        Return True
                    End If
                End If
            End If

        Next

        ' Reached only when no eligible enabled control is ticked, which includes a form with no
        ' controls at all.
        Return False
    End Function
    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（システム設定［システムタブ］）
    '****************************************************************************
    Public Function checkSystemTab(ByVal objForm As System.Windows.Forms.Form, ByRef TabNo As Short) As Boolean

        ' TabNo picks which group of frmSystem boxes to test: 0, 1 and 2 each have their own list,
        ' and any other value falls through to False. objForm is not read; the frmSystem instance
        ' is used directly.
        If (TabNo = 0) Then
            With frmSystem
                If (.chkOffLight.Checked Or .chkTime.Checked _
                    Or .UNIT_SYSTEM.Checked Or .chkMeasMethod.Checked _
                    Or .chkPrint.Checked) Then

                    Return True
                End If

            End With
        ElseIf (TabNo = 1) Then
            With frmSystem
                ' Or on Boolean values does not short-circuit, so every Checked property in the
                ' list is read even after a True one.
                If (.chkAnalogIO.Checked Or .chkAI1.Checked Or .chkAI2.Checked Or .chkAdjust.Checked) Then

                    Return True
                End If

            End With
        ElseIf (TabNo = 2) Then
            With frmSystem
                If (.chkMode.Checked Or .chkOperate.Checked _
                    Or .chkNetsuKeisuu.Checked Or .chkMeasRyuryo.Checked Or .chkSendTemp.Checked _
                    Or .chkConfTemp1.Checked Or .chkReturnTemp.Checked Or .chkConfTemp2.Checked) Then

                    Return True
                End If
            End With
        End If


        Return False
    End Function
    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（Form10［調整処理　タブ］）
    '****************************************************************************
    Public Function checkForm10Tab(ByVal objForm As System.Windows.Forms.Form, ByRef TabNo As Short) As Boolean

        ' Only tab 1 has boxes to test; for any other TabNo the function returns False without
        ' reading form10.
        If (TabNo = 1) Then

            If (form10.WedgeVelCheck.Checked Or form10.LiningVelCheck.Checked _
                Or form10.PipeVelCheck.Checked Or form10.FldVelCheck.Checked _
                Or form10.SensorSendFCheck.Checked Or form10.SensorCyclePulseCheck.Checked _
                Or form10.SampleFCheck.Checked Or form10.IntegralCheck.Checked _
                Or form10.SdCheck.Checked Or form10.PhaseCheck.Checked _
                Or form10.PrfCheck.Checked Or form10.GainCheck.Checked _
                Or form10.ChannelCheck.Checked Or form10.RepeatPRFCheck.Checked) _
                Or form10.chkFluidTemp.Checked _
                Or form10.chkSensorMode.Checked _
                Or form10.chkSensorKind.Checked _
                Or form10.chkJudgment.Checked Or form10.SuccessRateCheck.Checked _
                Or form10.PowerCheck.Checked _
                Or form10.chkJudgment.Checked _
                Or form10.StandardDivCheck.Checked _
                Then
                Return True
            End If

        End If

        Return False
    End Function
    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（Form10［メンテナンス画面　タブ］）
    '****************************************************************************
    Public Function checkMainteTab(ByVal objForm As System.Windows.Forms.Form, ByRef TabNo As Short) As Boolean


        ' Tabs 1 and 2 both include chkTRWaitTim, so ticking it makes either tab report True; any
        ' other TabNo gives False.
        If (TabNo = 1) Then
            With frmMaintenance
                If (.SendPatternCheck.Checked Or .MeasureMethodCheck.Checked _
                    Or .SaturateLevelCheck.Checked Or .ReceiveBalanceCheck.Checked _
                    Or .ReceivePeakCheck.Checked _
                    Or .chkTRWaitTim.Checked _
                    Or .TriggerLevelCheck.Checked _
                    Or .WindowTimeCheck.Checked Or .AgcCheck.Checked) Then

                    Return True
                End If

            End With
        ElseIf (TabNo = 2) Then
            With frmMaintenance
                If (.chkIInCheck.Checked Or .chkDInCheck.Checked _
                   Or .chkFlowOpt.Checked _
                   Or .chkVersion.Checked Or .chkIOutCheck.Checked _
                   Or .chkTRWaitTim.Checked _
                   Or .chkTestMode.Checked _
                   Or .ChkSpecification.Checked _
                   Or False) Then

                    Return True
                End If

            End With


        End If



        Return False
    End Function

    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（フルスケール設定タブ）
    '****************************************************************************
    Public Function checkRangeTab(ByVal objForm As System.Windows.Forms.Form, ByRef TabNo As Short) As Boolean

        ' Neither TabNo nor objForm affects the outcome. The same Form2 boxes are tested for every
        ' tab, covering the unit, output limits and both channels' base and full scale.
        If (Form2.UNIT_SYSTEM.Checked Or Form2.TypeCheck.Checked Or Form2.FULL_SCALE1.Checked _
            Or Form2.OUTPUT_BURNOUT.Checked Or Form2.BURNOUT_TIMER.Checked _
            Or Form2.OUTPUT_LIMIT_High.Checked Or Form2.OUTPUT_LIMIT_Low.Checked) _
            Or Form2.chkCH1BaseScale.Checked Or Form2.chkCH1FullScale.Checked _
            Or Form2.chkCH2BaseScale.Checked Or Form2.chkCH2FullScale.Checked _
            Then

            Return True
        End If
        Return False
    End Function
    '****************************************************************************
    'チェックボックスがデフォルトと異なる設定となっているか否か（現場設定［流量タブ、熱量タブ］）
    '****************************************************************************
    Public Function checkSiteTab(ByVal objForm As System.Windows.Forms.Form, ByRef TabNo As Short) As Boolean
        ' Tab 1 covers the pipe, fluid and sensor boxes of frmSiteSetting. Tab 2 covers its flow,
        ' heat, damping, cut-off, zero and span boxes. Any other TabNo returns False.
        If (TabNo = 1) Then
            With frmSiteSetting
                If (.SENSOR_SPACINGCheck.Checked Or .SENSOR_SPACINGCheck2.Checked _
                    Or .OUTER_DIAMETER.Checked Or .PIPE_MATERIAL.Checked _
                    Or .TRANS_FREQUENCY.Checked Or .WALL_THICKNESS.Checked _
                    Or .KIND_OF_FLUID.Checked Or .FLUID_S_V.Checked _
                    Or .LINING_MATERIAL.Checked Or .LINING_S_V.Checked _
                    Or .LINING_THICKNESS.Checked Or .VISCOSITY.Checked _
                    Or .SENSOR_MOUNT.Checked Or .TRANS_VOLTAGE.Checked _
                    Or .SENSOR_TYPE.Checked) Then

                    Return True
                End If

            End With
        ElseIf (TabNo = 2) Then
            With frmSiteSetting
                If (.chkRyuryoUnit.Checked Or .chkRyuryoSekisan.Checked _
                    Or .chkTemp.Checked _
                    Or .chkNetsuRyuryo.Checked Or .chkNetsuSekisan.Checked _
                    Or .DAMPING.Checked Or .LOW_FLOW_OUTPUT_CUT.Checked _
                    Or .ZERO.Checked Or .SPAN.Checked Or False) Then

                    Return True
                End If
            End With
        End If


        Return False

    End Function
    '****************************************************************************
    '機能	  :	計測中チェック
    '戻り値	:	計測中:False　
    '          計測中以外：True
    'Form9,frmMaintenance が開かれており、それらの処理で開始／停止してる時のみFalseを返す
    '****************************************************************************
    Public Function CheckDenso(ByVal argForm As System.Windows.Forms.Form) As Boolean
        Dim iForm As Form
        Dim frmName As String
        ' Only MDI children of argForm are visited. For Form9 and Form10, the timer of the form's
        ' default instance is read rather than iForm. A running CycleTimer there returns False at
        ' once.
        For Each iForm In argForm.MdiChildren
            frmName = iForm.Name
            Select Case frmName
                Case "Form9"
                    If Form9.CycleTimer.Enabled = True Then
                        Return False
                    End If
                    Exit Select
                Case "frmMaintenance"
                    If gblnMeasProcessFlag Then
                        Return False
                    End If
                    Exit Select
                Case "Form10"
                    If form10.CycleTimer.Enabled Then
                        Return False
                    End If
                    Exit Select
            End Select
            '気持ちDoEvent
            System.Windows.Forms.Application.DoEvents()
        Next
        ' The shared flag is tested again after the loop, so a set flag gives False even when
        ' argForm has no MDI children or frmMaintenance is not open.
        If gblnMeasProcessFlag Then
            Return False
        End If

        Return True
    End Function



    '****************************************************************************
    '入力チェック（数字）
    '****************************************************************************
    Public Function chkNumeric(ByRef strInput As String, ByRef lngLEN As Integer) As Integer

        Dim i As Integer
        Dim str1 As String
        Dim flag As Boolean

        flag = False


        ' lngLEN comes from the caller and is not compared with Len(strInput). When it is zero or
        ' negative, the text is treated as empty and 1 is returned, which callers can tell apart
        ' from 0 (valid) and -1 (invalid).
        If lngLEN >= 1 Then
            If lngLEN = 1 Then
                '１文字で「.」「,」の場合
                If strInput = "." Or strInput = "," Or strInput = "-" Then
                    flag = False
                    Return -1
                End If
            End If


            ' Each position is checked on its own: digits are allowed anywhere, a sign only at
            ' position 1, and a point or comma only after position 1. For "-12.5" with lngLEN 5,
            ' every character passes and the result is 0; for "1a" the "a" fails and the result is
            ' -1. If lngLEN exceeds the text length, Mid returns an empty string for the extra
            ' positions, which matches no case, so the result is -1.
            For i = 1 To lngLEN
                str1 = Mid(strInput, i, 1)

                If (str1 >= "0") And (str1 <= "9") Then
                    flag = True
                Else
                    If (i = 1 And str1 = "+") Or (i = 1 And str1 = "-") _
                    Or (i <> 1 And str1 = ".") Or (i <> 1 And str1 = ",") Then
                        flag = True
                    Else
                        flag = False
                        ' Exiting leaves flag False. When the loop runs to the end, every position
                        ' has set it True, so flag after the loop tells whether any character was
                        ' rejected.
                        Exit For
                    End If
                End If
            Next

            If flag = False Then
                Return -1
            End If
        Else
            Return 1
        End If

        ' 0 means every one of the first lngLEN characters was accepted.
        Return 0

    End Function
End Module

' Drives the maintenance form's own control logic: unit label selection, mapping a correlation
' count to a list index, switching filter and correlation options by method, cascading a master
' checkbox to the per-parameter checkboxes, and gating the communication buttons. The Activated
' handler re-evaluates the button state each time the form gains focus, reading gblnUnderComm and
' CheckDenso(Me). The Deactivate handler returns the MDIForm1 menu button to bf_btn_color. Unit
' labels are written into the shared mUnitForm11 array, which other code on this form reads.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form

#Region "Windows Form デザイナで生成されたコード "
    Public WithEvents _StatusBar2_Panel5 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' CmdReleaseTestMode is enabled and disabled together with the second parameter button set in
    ''' the Activated handler.
    ''' </summary>
    Public WithEvents CmdReleaseTestMode As System.Windows.Forms.Button
#End Region 
	
	'変数宣言

	'******************************************************************************************************
	' 機能      : 単位文字列の設定
	'
	' 返り値    : なし
	'
	' 機能説明  : 流速・長さ・温度・角度の単位文字列を設定
	'
	' 備考      :
	'
	' 履歴      :
	'******************************************************************************************************
	Public Sub SubGetUnitForm11(ByRef iFlag As Short, ByRef lFlag As Short)
		
		' iFlag chooses speed and length units (0 gives m/s and mm, 1 gives ft/s and inch). lFlag
		' chooses the angle label (0 gives "°", 1 gives "deg"). Any other pairing, such as
		' iFlag=2, falls to the Else branch: m/s, mm, deg.
		Const msm_sな As Short = 0
		Const msm_deg As Short = 1
		
		If (iFlag = msm_sな) And (lFlag = msm_sな) Then
            mUnitForm11(0) = "m/s"
            mUnitForm11(1) = "mm"
            ' mUnitForm11 must have at least four slots: 0 speed, 1 length, 2 temperature, 3
            ' angle. The temperature label always comes from gintTempUnit, whatever the two flags
            ' are.
            mUnitForm11(2) = getTempUnitString(gintTempUnit)
            mUnitForm11(3) = "°"
		ElseIf (iFlag = msm_sな) And (lFlag = msm_deg) Then 
            mUnitForm11(0) = "m/s"
            mUnitForm11(1) = "mm"
            mUnitForm11(2) = getTempUnitString(gintTempUnit)
            mUnitForm11(3) = "deg"
		ElseIf (iFlag = msm_deg) And (lFlag = msm_sな) Then 
            mUnitForm11(0) = "ft/s"
            mUnitForm11(1) = "inch"
            mUnitForm11(2) = getTempUnitString(gintTempUnit)
            mUnitForm11(3) = "°"
		ElseIf (iFlag = msm_deg) And (lFlag = msm_deg) Then 
            mUnitForm11(0) = "ft/s"
            mUnitForm11(1) = "inch"
            mUnitForm11(2) = getTempUnitString(gintTempUnit)
            mUnitForm11(3) = "deg"
		Else
            mUnitForm11(0) = "m/s"
            mUnitForm11(1) = "mm"
            mUnitForm11(2) = getTempUnitString(gintTempUnit)
            mUnitForm11(3) = "deg"
		End If
		
	End Sub
	
	''' <summary>
	''' Maps the powers of two from 8 to 256 onto indexes 0 to 5, so index = log2(n) - 3. For
	''' example, "64" gives 3. Any other number returns -1. A non-numeric string, or one beyond the
	''' Short range such as "40000", makes CShort throw before any comparison runs.
	''' </summary>
	Function CSIndex_SendKaisu(ByRef sData As String) As Double
        Dim stmp As Short
		
		'相関回数インデックス
        stmp = CShort(sData)
        If stmp = 8 Then
            CSIndex_SendKaisu = 0
        ElseIf stmp = 16 Then
            CSIndex_SendKaisu = 1
        ElseIf stmp = 32 Then
            CSIndex_SendKaisu = 2
        ElseIf stmp = 64 Then
            CSIndex_SendKaisu = 3
        ElseIf stmp = 128 Then
            CSIndex_SendKaisu = 4
        ElseIf stmp = 256 Then
            CSIndex_SendKaisu = 5
        Else
            '上記以外（エラー）
            CSIndex_SendKaisu = -1
        End If
		
	End Function
	
	''' <summary>
	''' argHoushiki is compared as an Object. A value of 1 enables correlation and disables both
	''' filters, while 0 or 2 does the reverse. Any other value only re-enables the two receive
	''' options.
	''' </summary>
	Public Sub Set_SyusyuSyubetu(ByRef argHoushiki As Object)
		
        With Me
            .ForwardReceiveOption.Enabled = True
            .ReverseReceiveOption.Enabled = True

            Select Case argHoushiki
                Case 1
                    .ForwardFilterOption.Enabled = False
                    .ReverseFilterOption.Enabled = False
                    .CorrelationCalOption.Enabled = True
                    ' When an option that has just been disabled is still checked,
                    ' ForwardReceiveOption, which was enabled above, is checked instead.
                    If .ForwardFilterOption.Checked Or .ReverseFilterOption.Checked Then
                        .ForwardReceiveOption.Checked = True
                    End If
                Case 0, 2
                    .ForwardFilterOption.Enabled = True
                    .ReverseFilterOption.Enabled = True
                    .CorrelationCalOption.Enabled = False
                    If .CorrelationCalOption.Checked Then
                        .ForwardReceiveOption.Checked = True
                    End If
            End Select
        End With
	End Sub

    ''' <summary>
    ''' Setting each child CheckState raises that child's own CheckStateChanged handler. For
    ''' example, chkTRWaitTim enables or disables txtTRWaitTim. Text_Box_Enable or Text_Box_Able
    ''' runs only after all nine children have been updated.
    ''' </summary>
    Private Sub chkCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCheck.CheckStateChanged
        If chkCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            SendPatternCheck.CheckState = System.Windows.Forms.CheckState.Checked
            TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked
            MeasureMethodCheck.CheckState = System.Windows.Forms.CheckState.Checked
            SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Checked
            ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Checked
            ReceivePeakCheck.CheckState = System.Windows.Forms.CheckState.Checked
            WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Checked
            AgcCheck.CheckState = System.Windows.Forms.CheckState.Checked
            chkTRWaitTim.CheckState = System.Windows.Forms.CheckState.Checked
            Text_Box_Enable()
        Else
            SendPatternCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            TriggerLevelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            MeasureMethodCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            SaturateLevelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            ReceiveBalanceCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            ReceivePeakCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            WindowTimeCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            AgcCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkTRWaitTim.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text_Box_Able()
        End If
    End Sub

    Private Sub chkTRWaitTim_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTRWaitTim.CheckStateChanged
        ' txtTRWaitTim can be edited only while its checkbox is checked. The master checkbox
        ' reaches this handler indirectly.
        If chkTRWaitTim.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtTRWaitTim.Enabled = True
        Else
            txtTRWaitTim.Enabled = False
        End If

    End Sub

    Private Sub DispCycleText_LostFocus()

    End Sub

    Private Sub frmMaintenance_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim bBuffer As Boolean

        ' While gblnUnderComm is True, CheckDenso is not called and every communication control is
        ' disabled.
        If gblnUnderComm = True Then
            bBuffer = False
        Else
            bBuffer = CheckDenso(Me)
        End If
        With Me
            ' Both branches touch the same controls, so a control added to one list needs a
            ' matching entry in the other. Otherwise it keeps whatever state it had at the
            ' previous activation.
            If Not bBuffer Then
                .ReadInfButton.Enabled = False : .SaveInfButton.Enabled = False
                .ProfileStartButton.Enabled = False : .ProfileSaveButton.Enabled = False
                .SetParameter.Enabled = False : .ReadParameter.Enabled = False : .SaveParameter.Enabled = False : .chkCheck.Enabled = False
                .SetParameter2.Enabled = False : .ReadParameter2.Enabled = False : .SaveParameter2.Enabled = False : .CmdReleaseTestMode.Enabled = False : .chkCheck2.Enabled = False
                .Frame6.Enabled = False
            Else
                .ReadInfButton.Enabled = True : .SaveInfButton.Enabled = True
                .ProfileStartButton.Enabled = True : .ProfileSaveButton.Enabled = True
                .SetParameter.Enabled = True : .ReadParameter.Enabled = True : .SaveParameter.Enabled = True : .chkCheck.Enabled = True
                .SetParameter2.Enabled = True : .ReadParameter2.Enabled = True : .SaveParameter2.Enabled = True : .CmdReleaseTestMode.Enabled = True : .chkCheck2.Enabled = True
                .Frame6.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the MDI menu button to its saved colour bf_btn_color when this form stops being the
    ''' active form.
    ''' </summary>
    Private Sub frmMaintenance_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        '２００６／１２／１５ メニューボタン’版戻し対応
        My.Forms.MDIForm1.CmdMaintenance.BackColor = bf_btn_color
    End Sub

End Class

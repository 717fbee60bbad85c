' Localizes the form's captions, trims its tabs by user role, sets input length limits, and
' handles two events. C05_DOPPLER_FrmInit reads every caption from the resource manager with a key
' of "str" followed by BASE plus a fixed offset, so changing BASE moves every lookup to another
' block of strings. Users other than "Service" lose the first two tabs and the offset checkbox.
' The Leave handler rejects a non-numeric fluid temperature and puts the focus back in the box.
' The tab handler clears blnFlowSetting whenever any page other than index 1 becomes selected.
Option Strict Off
Option Explicit On
Partial Friend Class form10
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナー生成コード "

#End Region 

	''' <summary>
	''' Fills in every caption, hides controls by role, and sets MaxLength limits; it only writes
	''' control properties and reads no user input.
	''' </summary>
	Private Sub C05_DOPPLER_FrmInit()
        With Me
            ' The key is built by adding the offset to BASE and then turning it into text, so BASE
            ' 0 with offset 3810 gives "str3810". The form title and the second tab share offset
            ' 3810, so they always show the same string.
            .Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810))

            .SSTab1.TabPages(0).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3390))
            .SSTab1.TabPages(1).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3810))
            .SSTab1.TabPages(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3540))


            ' Only the exact value "Service" keeps all three tabs and the offset checkbox visible;
            ' any other value, including an empty one, falls through to Case Else.
            Select Case USER_INFO
                Case "Service"
                    '保守点検者の場合
                Case Else
                    ' Both calls use index 0 because the tabs shift left after each removal, so
                    ' this drops the first two tabs and keeps the one that was third. That one is selected
                    ' first: Mono leaves a page blank when the selected page is removed from under it.
                    .SSTab1.SelectedIndex = 2
                    .SSTab1.TabPages.RemoveAt(0)
                    .SSTab1.TabPages.RemoveAt(0)

                    '保守点検者v2.1.0.0
                    .chkOffset.Visible = False
            End Select

            ' Several offsets repeat on purpose: ReadParameter and ReadInfButton both use 2030,
            ' and VProfileSaveButton and SaveInfButton both use 180.
            .SetParameter.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1650))

            .ReadParameter.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2030))

            .SaveParameter.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2140))

            .VProfileSaveButton.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 180))

            .VProfileStopButton.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1970))

            .VProfileStartButton.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1230))


            .cmdDemo.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4760))

            .CmdGraphSet.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7531))

            .ReadInfButton.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2030))

            .SaveInfButton.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 180))

            .WedgeVelCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 600))

            .PipeVelCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2050))

            .SensorSendFCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1760))

            .SampleFCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 620))

            .SdCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1400))

            .PrfCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1300))

            .ChannelCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 840))

            .RepeatPRFCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3720))


            ' chkSensorMode is assigned again further down with offset 7589, and that later
            ' assignment is the text that remains.
            .chkSensorMode.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6600))

            .chkFluidTemp.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2190))

            .LiningVelCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1100))


            .FldVelCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2200))


            .SensorCyclePulseCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1740))

            .IntegralCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1330))

            .PhaseCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1180))

            .GainCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 610))

            .chkSensorMode.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7589))

            .chkSensorKind.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 800))

            .chkJudgment.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7530))

            .SuccessRateCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1550))

            .PowerCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 970))

            .StandardDivCheck.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2130))

            .Frame18.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1450))

            .fraSyunji.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1500))


            ' A nonzero INI_LANG_FLAG moves lblRAS to (531, 17); with zero the label keeps its
            ' designer position. Only the position depends on the flag, because the text below is
            ' set the same way in both cases.
            If INI_LANG_FLAG <> 0 Then
                .lblRAS.Location = New System.Drawing.Point(531, 17)
            End If

            .lblRAS.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 450))

            .chkDemo_Sel.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4750))

            .chkDemo.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4770))

            ' The caption is set even when Case Else has already hidden this checkbox, so it is
            ' correct if the checkbox is shown later.
            .chkOffset.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4780))

            '保守点検待受画面
            .optSyunji(0).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4860))

            ' The two optSyunji buttons are elements of a control array and take offsets 4860 and
            ' 4870 in index order.
            .optSyunji(1).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4870))

            ' Cleared here so that no designer placeholder shows until a data unit is written into
            ' the label.
            .lblUnit_Data.Text = ""
            ' 2013/09/25 TFSNo.1113 
            .optMeasureU.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6601))  ' 「上流」     add 2013/09/30 TFSNo.1240
            .optMeasureD.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6602))  ' 「下流」     add 2013/09/30 TFSNo.1240
            ' Each of the ten Manual/Auto option pairs uses the same two offsets, 1050 for manual
            ' and 550 for automatic, so changing one of those resource strings renames all ten
            ' pairs together.
            .WedgeVelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .WedgeVelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .PipeVelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .PipeVelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .SensorSendFCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .SensorSendFCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .SampleFCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .SampleFCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .SdCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .SdCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .PrfCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .PrfCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .ChannelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .ChannelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .LiningVelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .LiningVelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .FldVelCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .FldVelCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            .GainCtlManualOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1050)) ' 手動　　　add 2013/09/30 TFSNo.1240
            .GainCtlAutoOption.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 550)) ' 自動　　　add 2013/09/30 TFSNo.1240
            ' End 2013/09/25 TFSNo.1113 

            ' Add 2013/06/07 140SAS-U No.1109
            .Label4.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3800))
            ' Label3 and Label4 take neighbouring offsets 3790 and 3800 from the same block as the
            ' form title.
            .Label3.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3790))
            ' End 2013/06/07 140SAS-U No.1109


            ._Label1_6.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 130))


            ' These fixed labels each take a single resource string, with no unit appended.
            ._Label1_10.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 10))


            ._Label2_0.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 100))


            ' Each of these four labels wraps the first element of mUnitForm10 in brackets, so an
            ' element of "m/s" would display as "[m/s]".
            ._Label1_0.Text = "[" & mUnitForm10(0) & "]"


            ._Label1_2.Text = "[" & mUnitForm10(0) & "]"
            ._Label1_3.Text = "[" & mUnitForm10(0) & "]"
            ._Label1_4.Text = "[" & mUnitForm10(0) & "]"


            ' _Label1_5 and _Label1_7 use offsets 5006 and 5005, one step apart and in reverse
            ' order to the label numbers.
            ._Label1_5.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5006))


            ._Label1_7.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5005))

            ._Label1_8.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 110))

            ' 2013/07/18 高頻度導入対策 By TimeSeries
            ._Label1_9.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 40))
            ' End 2013/07/18 高頻度導入対策 By TimeSeries

            ' 2013/09/16 TFSNo.1118
            .lblFluidTempUnit.Text = "[" & getTempUnitString(gintTempUnit) & "]"


            ' The two branches differ only in the three velocity inputs (wedge, pipe, fluid),
            ' which allow 4 characters when UNIT_FLAG is 0 and 5 otherwise. Lining velocity is set
            ' to the same value in both branches, as are all remaining fields. MaxLength limits
            ' only what the user types or pastes, so values written to Text in code are not cut to
            ' this length.
            If UNIT_FLAG = 0 Then

                .WedgeVelInput.MaxLength = 4
                .LiningVelInput.MaxLength = 4 ' add 2013.09.27 TFSNo.1055
                .PipeVelInput.MaxLength = 4
                .FldVelInput.MaxLength = 4
                ' The frequency, PRF, success rate, power, standard deviation and temperature
                ' limits match in both branches, so changing one of them in only one branch would
                ' make the two unit modes differ.
                .SensorSendFInput.MaxLength = 5
                .PrfInput.MaxLength = 7    ' add 2013/09/27 TFSNo.1057
                .SuccessRateInput.MaxLength = 6    ' add 2013/09/27 TFSNo.1058
                .PowerInput.MaxLength = 6          ' add 2013/09/27 TFSNo.1059

                .StandardDivInput.MaxLength = 4    ' add 2013/09/27 TFSNo.1063
                .txtFluidTemp.MaxLength = 3   ' add 2013/09/27 TFSNo.1064


            Else

                .WedgeVelInput.MaxLength = 5    ' add 2013/09/27 TFSNo.1055

                .LiningVelInput.MaxLength = 5 ' add 2013/09/27 TFSNo.1055

                .PipeVelInput.MaxLength = 5
                .FldVelInput.MaxLength = 5
                .SensorSendFInput.MaxLength = 5
                .PrfInput.MaxLength = 7    ' add 2013/09/27 TFSNo.1057

                .SuccessRateInput.MaxLength = 6
                .PowerInput.MaxLength = 6    ' mod 2014/06/03 ST-1147

                .StandardDivInput.MaxLength = 4    ' add 2013/09/27 TFSNo.1063

                .txtFluidTemp.MaxLength = 3   ' add 2013/09/27 TFSNo.1064

            End If
        End With
	End Sub

    ''' <summary>
    ''' Runs each time the fluid temperature box loses focus, including when the user switches tabs
    ''' or clicks a button, so the check is made before any other control gets the focus.
    ''' </summary>
    Private Sub txtFluidTemp_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtFluidTemp.Leave
        ' The result is stored in the form-level field rinf rather than a local, so the code that
        ' follows reads it from that field; a negative value means the text failed the numeric
        ' check.
        Me.rinf = chkNumeric((txtFluidTemp.Text), Len(txtFluidTemp.Text))
        If rinf < 0 Then
            ' All of the text is selected before the message appears, so the user can type over
            ' the bad value straight away once focus returns. The text itself is never changed
            ' here.
            Me.txtFluidTemp.SelectionStart = 0
            Me.txtFluidTemp.SelectionLength = Len(txtFluidTemp.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)))
            ' Focus is moved back into the box after the message box closes, so the user is
            ' returned to the rejected value instead of moving on.
            Me.txtFluidTemp.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Tab indices are counted after the removals in C05_DOPPLER_FrmInit, so for non-Service users
    ''' index 1 does not refer to the same page it refers to for Service users.
    ''' </summary>
    Private Sub SSTab1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        ' Selecting index 1 leaves blnFlowSetting unchanged, while selecting any other index
        ' resets it to False.
        If SSTab1.SelectedIndex = 1 Then
        Else
            Me.blnFlowSetting = False
        End If
    End Sub
End Class

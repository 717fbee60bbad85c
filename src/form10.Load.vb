' Prepares this form's controls when it loads and releases its shared global state when it closes.
' Load resets the receive-stop and demo flags and fills unit labels. It loads each option combo
' from a string table whose element 0 holds the item count, and sets chart-axis and status-bar
' text by unit and language flags. It then calls SetteiHannei, C05_DOPPLER_FrmInit and Font_Set in
' that order. putGlobalParameter copies global setting strings into the auto/manual option pairs,
' text inputs and combos, so those combos must already be filled by Load. FormClosed may raise the
' receive-stop flag, calls Taihi_Form10, sets the global buffers and tables to Nothing and forces
' a garbage collection.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class form10
    Inherits System.Windows.Forms.Form

    '
    '

    '

#Region "Windows Form ã÷é°ê∂ê¨ÇÃÉRÅ[Éh "
#End Region

    ''' <summary>
    ''' Steps run in a fixed order: units are fetched before the labels that read mUnitForm10(0),
    ''' and every combo is filled and disabled before SetteiHannei and the later init calls run.
    ''' </summary>
    Private Sub form10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' ÉtÉHÅ[ÉÄÇÃÉçÅ[Éh

        SSTab1.SelectedIndex = 0
        ' Clears the receive-stop flag that FormClosed sets to 1 when CheckDenso returns True, so
        ' a flag left by the previous close does not carry into this session.
        g_iRcv_Stop_F = 0
        g_DemoInit_F = 0
        '
        '
        Call SubGetUnitForm10(UNIT_FLAG, INI_LANG_FLAG) 'ÉsÅ[ÉLÉÖÅ[ÉcíPà ÇÃéÊìæ
        '
        Call SubGrid_Init()
        '
        Call SubKadoJoho_Init()
        '
        With Me
            ' Each bracketed label wraps the first unit string; for example, if mUnitForm10(0)
            ' holds "m/s" the label reads "[m/s]". It relies on SubGetUnitForm10 having run above.
            ._Label1_0.Text = "[" & mUnitForm10(0) & "]"
            ._Label1_2.Text = "[" & mUnitForm10(0) & "]"
            ._Label1_3.Text = "[" & mUnitForm10(0) & "]"
            ._Label1_4.Text = "[" & mUnitForm10(0) & "]"
            ' In VB, + binds tighter than &, so the key is "str" followed by the sum; with BASE =
            ' 1000 this gives "str6006". ResourceManager.GetString returns Nothing when no such
            ' key exists, which leaves the label empty.
            ._Label1_5.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5006)
            ._Label1_7.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5005)
            ._Label1_8.Text = My.Resources.ResourceManager.GetString("str" & BASE + 110)
            ._Label1_9.Text = My.Resources.ResourceManager.GetString("str" & BASE + 40)
        End With
        '
        '    '*******************************************
        '    '32É`ÉÉÉìÉlÉãÇ©ÇÁ128É`ÉÉÉìÉlÉãÇ‹Ç≈
        '    '*******************************************
        fm10_Cnl_Tab(0) = "8" 'í«â¡0603
        ' Every table below keeps its item count as a string in element 0 and the items in
        ' elements 1 to count. Here count "8" yields the eight entries 16, 32, ... 128, and "8"
        ' itself is never shown in the combo.
        fm10_Cnl_Tab(1) = "16" 'í«â¡0603
        fm10_Cnl_Tab(2) = "32" 'í«â¡0603
        fm10_Cnl_Tab(3) = "48" 'í«â¡0603
        fm10_Cnl_Tab(4) = "64" 'í«â¡0603
        fm10_Cnl_Tab(5) = "80" 'í«â¡0603
        fm10_Cnl_Tab(6) = "96" 'í«â¡0603
        fm10_Cnl_Tab(7) = "112" 'í«â¡0603
        fm10_Cnl_Tab(8) = "128" 'í«â¡0603
        '    '*******************************************
        '    '1ÉpÉãÉXÇ©ÇÁ64ÉpÉãÉXÇ‹Ç≈
        '    '*******************************************
        fm10_Pls_Tab(0) = "7" 'í«â¡0603
        ' Count "7" in element 0 covers the seven items 1, 2, 4, 8, 16, 32 and 64 in elements 1 to
        ' 7.
        fm10_Pls_Tab(1) = "1" 'í«â¡0603
        fm10_Pls_Tab(2) = "2" 'í«â¡0603
        fm10_Pls_Tab(3) = "4" 'í«â¡0603
        fm10_Pls_Tab(4) = "8" 'í«â¡0603
        fm10_Pls_Tab(5) = "16" 'í«â¡0603
        fm10_Pls_Tab(6) = "32" 'í«â¡0603
        fm10_Pls_Tab(7) = "64" 'í«â¡0603
        '    '*******************************************
        '    'ÉVÉìÉOÉãÅ®ÇSÉpÉãÉXÇÃÇQÇÃÇRèÊ
        '    '*******************************************
        fm10_Svr_Tab(0) = "3" 'í«â¡0603
        ' Element 0 ("3") counts these three resource strings. IntegralCombo receives them in this
        ' order, so its indexes 0 to 2 match the "0" to "2" codes handled in putGlobalParameter.
        fm10_Svr_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 3730) 'col 774;//Å@1/3	 '
        fm10_Svr_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 3740) 'col 775;//Å@2/3	 '
        fm10_Svr_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 3750) 'col 776;//Å@3/3	 '
        '    '*******************************************
        '    'É}ÉãÉ`ÅQÅ`ÅS
        '    '*******************************************
        fm10_Phs_Tab(0) = "4" 'í«â¡0603 'í«â¡0701
        ' Count "4" with four resource strings; PhaseCombo indexes 0 to 3 line up with the gsPhase
        ' codes "0" to "3" in putGlobalParameter.
        fm10_Phs_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 3760) 'col 777;//Å`@ÇPÉÅJÇS'
        fm10_Phs_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 3770) 'col 778;//Å`@ÇQÉÅJÇS'
        fm10_Phs_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 4650) 'col 1316;//Å`@ÇRÉÅJÇS'
        fm10_Phs_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 3780) 'col 779;//Åââ@ÇSÉÅJÇS'
        '    '*******************************************
        '    'Ç»ÇµÅõÇX
        '    '*******************************************
        fm10_Sed_Tab(0) = "9" 'í«â¡0603
        ' Count "9" in element 0 covers the nine items "0" through "8" in elements 1 to 9.
        fm10_Sed_Tab(1) = "0" 'í«â¡0603
        fm10_Sed_Tab(2) = "1" 'í«â¡0603
        fm10_Sed_Tab(3) = "2" 'í«â¡0603
        fm10_Sed_Tab(4) = "3" 'í«â¡0603
        fm10_Sed_Tab(5) = "4" 'í«â¡0603
        fm10_Sed_Tab(6) = "5" 'í«â¡0603
        fm10_Sed_Tab(7) = "6" 'í«â¡0603
        fm10_Sed_Tab(8) = "7" 'í«â¡0603
        fm10_Sed_Tab(9) = "8" 'í«â¡0603
        '    '*******************************************
        '    'ÉZÉìÉT[éÌï " 20090609;//É}ÉãÉ`Å`
        '    '*******************************************
        fm10_Sensor_Tab(0) = "3" 'í«â¡0603
        ' Count "3" with three resource strings for cmbSensorMode, and likewise for CmbSensorKind
        ' below.
        fm10_Sensor_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 7528) 'ñ≥ÇµÅõÇO
        fm10_Sensor_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 7529) 'É}ÉãÉ`ÅQÅ`ÅS
        fm10_Sensor_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 7582) '48Å`64
        '    '*******************************************
        '    'ÉZÉìÉT[Ç≈ï 20090609
        '    '*******************************************
        fm10_Sensor_Kind_Tab(0) = "3" 'í«â¡0603
        fm10_Sensor_Kind_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 7586) 'ñ≥ÇµÅõÇO
        fm10_Sensor_Kind_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 7587) 'É}ÉãÉ`ÅQÅ`ÅS
        fm10_Sensor_Kind_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 7588) '48Å`64
        '
        fm10_max_Cnt = fm10_Pls_Tab(0) 'í«â¡0603
        ' Option Strict Off lets the count string convert to the numeric loop bound. Because the
        ' loop trusts element 0, the count and the filled entries must always be changed together.
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            SensorCyclePulseCombo.Items.Add(fm10_Pls_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        ' SelectedIndex -1 clears any selection, and the combo stays disabled until later code
        ' enables it; the same pattern follows for each combo below.
        SensorCyclePulseCombo.SelectedIndex = -1
        SensorCyclePulseCombo.Enabled = False
        '
        fm10_max_Cnt = fm10_Svr_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            IntegralCombo.Items.Add(fm10_Svr_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        IntegralCombo.SelectedIndex = -1
        IntegralCombo.Enabled = False
        '
        fm10_max_Cnt = fm10_Phs_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            PhaseCombo.Items.Add(fm10_Phs_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        PhaseCombo.SelectedIndex = -1
        PhaseCombo.Enabled = False
        '
        fm10_max_Cnt = fm10_Cnl_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            ChannelCombo.Items.Add(fm10_Cnl_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        ChannelCombo.SelectedIndex = -1
        ChannelCombo.Enabled = False
        '
        fm10_max_Cnt = fm10_Sed_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            VProfileSpotCountCombo.Items.Add(fm10_Sed_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        VProfileSpotCountCombo.SelectedIndex = -1
        VProfileSpotCountCombo.Enabled = False
        ' 20090609;//É}ÉãÉ`Å`
        fm10_max_Cnt = fm10_Sensor_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            cmbSensorMode.Items.Add(fm10_Sensor_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        cmbSensorMode.SelectedIndex = -1
        cmbSensorMode.Enabled = False
        '
        fm10_max_Cnt = fm10_Sensor_Kind_Tab(0) 'í«â¡0603
        For fm10_Num = 1 To fm10_max_Cnt 'í«â¡0603
            CmbSensorKind.Items.Add(fm10_Sensor_Kind_Tab(fm10_Num)) 'í«â¡0603
        Next fm10_Num 'í«â¡0603
        CmbSensorKind.SelectedIndex = -1
        CmbSensorKind.Enabled = False
        '
        chkDemo.Enabled = False
        cmdDemo.Enabled = False
        ' Only the start button is usable at load; stop, demo check box and demo button start
        ' disabled.
        VProfileStartButton.Enabled = True
        VProfileStopButton.Enabled = False
        '
        ' 20090609;//É}ÉãÉ`Å`
        glBackCount = 0
        intDataTraceCountOK = 0
        gintIsReadD1 = 0
        gintIsReadD2 = 0
        gsDispData = "1"
        '
        With C1Chart1.ChartArea
            ' UNIT_FLAG 0 gives metric axis captions, [mm] and [m/s]; any other value gives [inch]
            ' and [ft/s]. The same flag chooses status-bar item 3 below.
            If UNIT_FLAG = 0 Then
                .AxisX.Text = My.Resources.ResourceManager.GetString("str" & BASE + 4440) & "[mm]"
                .AxisY.Text = "[m/s]"
            Else
                .AxisX.Text = My.Resources.ResourceManager.GetString("str" & BASE + 4440) & "[inch]"
                .AxisY.Text = "[ft/s]"
            End If
        End With
        '
        Call SetteiHannei()
        '
        With StatusBar2.Items
            .Item(1).Text = Trim(SYSTEM_NAME)
            'UPGRADE_WARNING: MEASURE_FLAG ÇÃÉIÉu ÉWÉFÉNÉgÇ≤Ç∆ÇÃä÷êîÇÃñﬂÇËîªíËÇÕÇ≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB É_ÉCÉAÉçÉOÇÃå©ëqÇË
            Dim bufMeasureFlag As String
            Select Case MEASURE_FLAG
                Case 0
                    bufMeasureFlag = My.Resources.ResourceManager.GetString("str" & BASE + 3620)
                Case 1
                    bufMeasureFlag = My.Resources.ResourceManager.GetString("str" & BASE + 940)
                Case 2
                    bufMeasureFlag = My.Resources.ResourceManager.GetString("str" & BASE + 3120) 'Ç∂Ç»ÇµÇå©Ç¬ÇØÇÈ
                Case 3
                    bufMeasureFlag = My.Resources.ResourceManager.GetString("str" & BASE + 5003) 'Ç∂Ç»ÇµÇå©Ç¬ÇØÇÈ
            End Select

            .Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3810) 'å©íÖ
            'UPGRADE_WARNING: LANG_FLAG ÇÃÉIÉu ÉWÉFÉNÉgÇ≤Ç∆ÇÃä÷êîÇÃñﬂÇËîªíËÇÕÇ≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB É_ÉCÉAÉçÉOÇÃå©ëqÇË
            Select Case LANG_FLAG
                ' LANG_FLAG values 0 to 5 each pick one resource caption for item 2; any other
                ' value leaves item 2 unchanged.
                Case 0
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2280)
                Case 1
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3890)
                Case 2
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2290)
                Case 3
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2300)
                Case 4
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2310)
                Case 5
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2285)
            End Select

            ' Item 3 follows the same rule as the chart axes: 0 selects one unit caption, any
            ' other value the other.
            If UNIT_FLAG = 0 Then
                .Item(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2260)
            Else
                .Item(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2270)
            End If

            ' Shows gstrTime as it stands at load; nothing in this file refreshes it afterwards.
            .Item(4).Text = gstrTime
        End With

        '
        chkOffset.CheckState = System.Windows.Forms.CheckState.Checked

        ' Runs after the combos, chart captions and status bar are set, so it sees the form in its
        ' initial state.
        Call C05_DOPPLER_FrmInit()

        '
        ' ´ÆŸèÑñ@≤º∞„Q«ÅA≤π√›∏ﬁ∂∞­≥ø∙—
        Call Font_Set(Me.Controls) '´ﬁ√ﬁï∂éöÇÃíuä∑ÇåƒÇ—èoÇ∑
        ' Font_Set has already replaced the control fonts. For a nonzero INI_LANG_FLAG the grid's
        ' default cell font is then resized to 9 points through VB6.FontChangeSize, which keeps
        ' its family and style.
        If INI_LANG_FLAG <> 0 Then
            DataGridView1.DefaultCellStyle.Font = VB6.FontChangeSize(DataGridView1.DefaultCellStyle.Font, 9)
        End If
        '

    End Sub

    ''' <summary>
    ''' Copies global setting strings into controls and writes nothing back. Each setting pairs a
    ''' control flag with a value: "0" checks the Auto option, and any other value, empty included,
    ''' checks Manual and disables that input. The value text is written in both cases.
    ''' </summary>
    Private Sub putGlobalParameter()

        ''flow velocity
        With Me
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsWedgeVelCtl = "0" Then
                .WedgeVelCtlAutoOption.Checked = True
            Else
                .WedgeVelCtlManualOption.Checked = True
                .WedgeVelInput.Enabled = False
            End If
            .WedgeVelInput.Text = gsWedgeVel

            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsPipeVelCtl = "0" Then
                .PipeVelCtlAutoOption.Checked = True
            Else
                .PipeVelCtlManualOption.Checked = True
                .PipeVelInput.Enabled = False
            End If
            .PipeVelInput.Text = gsPipeVel

            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsLiningVelCtl = "0" Then
                .LiningVelCtlAutoOption.Checked = True
            Else
                .LiningVelCtlManualOption.Checked = True
                .LiningVelInput.Enabled = False
            End If
            .LiningVelInput.Text = gsLiningVel

            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsFldVelCtl = "0" Then
                .FldVelCtlAutoOption.Checked = True
            Else
                .FldVelCtlManualOption.Checked = True
                .FldVelInput.Enabled = False
            End If
            .FldVelInput.Text = gsFldVel

        End With

        'send frequency
        With Me
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsSendFreqCtl = "0" Then
                .SensorSendFCtlAutoOption.Checked = True
            Else
                .SensorSendFCtlManualOption.Checked = True
                .SensorSendFInput.Enabled = False
            End If
            .SensorSendFInput.Text = gsSendFreq
            '
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsSampleFreqCtl = "0" Then
                .SampleFCtlAutoOption.Checked = True
            Else
                .SampleFCtlManualOption.Checked = True
                .SampleFInput.Enabled = False
            End If
            .SampleFInput.Text = gsSampleFreq
            '
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsSdCtl = "0" Then
                .SdCtlAutoOption.Checked = True
            Else
                .SdCtlManualOption.Checked = True
                .SdInput.Enabled = False
            End If
            .SdInput.Text = gsSd
            '
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsPrfCtl = "0" Then
                .PrfCtlAutoOption.Checked = True
            Else
                .PrfCtlManualOption.Checked = True
                .PrfInput.Enabled = False
            End If
            .PrfInput.Text = gsPrf
        End With

        With Me
            'channel
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsChannelNoCtl = "0" Then
                .ChannelCtlAutoOption.Checked = True
            Else
                .ChannelCtlManualOption.Checked = True
                .ChannelCombo.Enabled = False
            End If
            .ChannelCombo.Text = gsChannelNo

            .RepeatPRFInput.Text = gsRepeatPRF
            .SensorCyclePulseCombo.Text = gsSensorCyclePulse

            ' Integral codes "0" to "2" map straight to indexes, and any other or empty string
            ' falls back to index 0. This needs the three items Load puts in IntegralCombo; with
            ' fewer, setting index 2 throws ArgumentOutOfRangeException.
            Select Case gsIntegral
                Case "0"
                    .IntegralCombo.SelectedIndex = 0
                Case "1"
                    .IntegralCombo.SelectedIndex = 1
                Case "2"
                    .IntegralCombo.SelectedIndex = 2
                Case Else
                    .IntegralCombo.SelectedIndex = 0
            End Select
            ' Same mapping for phase: "0" to "3" select indexes 0 to 3, and anything else selects
            ' 0. It depends on the four items Load adds to PhaseCombo.
            Select Case gsPhase
                Case "0"
                    .PhaseCombo.SelectedIndex = 0
                Case "1"
                    .PhaseCombo.SelectedIndex = 1
                Case "2"
                    .PhaseCombo.SelectedIndex = 2
                Case "3"
                    .PhaseCombo.SelectedIndex = 3
                Case Else
                    .PhaseCombo.SelectedIndex = 0
            End Select
        End With

        With Me
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            .RepeatPRFInput.Text = gsRepeatPRF
            'UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsPrfCtl = "0" Then
                .PrfCtlAutoOption.Checked = True
            Else
                .PrfCtlManualOption.Checked = True
                .PrfInput.Enabled = False
            End If
            .PrfInput.Text = gsPrf

            ' UPGRADE_ISSUE: ComboBox ÉvÉçÉpÉeÉB .Text ÇÕÉTÉ|Å[ÉgÇ≥ÇÍã@î\Ç©é¶Ç≥ÇÍÇ‹ÇπÇÒÇ≈ÇµÇΩÅB è„Ç≠ï\é¶Ç≥ÇÍÇÈÇΩÇﬂÇ…ÇÕÅAComboBox ÇÃ Lines ÉvÉçÉpÉeÉB, Items.Insert ÉÅÉ\ÉbÉhÇ©ÇÁÉfÅ[É^à¯êîÇÇ◊Çƒê›íËÇ∑ÇÈÇÃÇåyå∏ÇÕâ¬î\Ç≈Ç∑ÅB
            If gsGainCtl = "0" Then
                .GainCtlAutoOption.Checked = True
            Else
                .GainCtlManualOption.Checked = True
                .SgainInput.Enabled = False
                .EgainInput.Enabled = False
            End If
            .SgainInput.Text = gsStartGain
            .EgainInput.Text = gsEndGain

            ' Success rate, power and standard deviation strings are copied as stored, with no
            ' checks on range or format.
            .SuccessRateInput.Text = gsSuccessRate1F
            .PowerInput.Text = gsPower1F
            .StandardDivInput.Text = gsStandardDiv1F

        End With
    End Sub

    ''' <summary>
    ''' Close handler: it decides the receive-stop flag first, then calls Taihi_Form10 while the
    ''' global data still exists, and only afterwards releases buffers and tables.
    ''' </summary>
    Private Sub form10_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '
        ''UPGRADE_ISSUE: Î¡Ó∞ÃﬁÇÃä÷êîÇÃI/OÇ…h800242FÉGÉâÅ[Ç™î≠ê∂ÇµÇ‹ÇµÇΩÅB
        Dim freturn As Boolean = CheckDenso(Me)
        ' A True result from CheckDenso raises the receive-stop flag to 1; Load sets it back to 0
        ' the next time the form opens.
        If freturn = True Then
            g_iRcv_Stop_F = 1

        End If

        ' Runs before the buffers and tables below are set to Nothing, so it still sees their
        ' contents.
        Call Taihi_Form10()

        ' Clears the main window's first status panel and resets the button colour from an OLE
        ' colour code through ColorTranslator.FromOle.
        My.Forms.MDIForm1.StatusBar1.Items(0).Text = "" 'Del æØ¿ŸÇÃÉèÅ[Él~ÉOèáÇí«â¡ 040826
        My.Forms.MDIForm1.CmdFlowVelocity.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F) 'Del æØ¿ŸÇÃÉèÅ[Él~ÉOèáÇí«â¡ 040826
        '
        gdblDataBack = Nothing
        ' Once released, any code that writes these buffers again must allocate them first, or
        ' indexing throws NullReferenceException.
        gdblDataTrace = Nothing
        gTdateBack = Nothing
        gsRasDataBack = Nothing
        gsFlowDataBack = Nothing
        gdblDataSum = Nothing
        '
        gdblDemoData = Nothing
        gsFlowDemoData = Nothing
        gsRasDemoData = Nothing
        '
        g_tDopKado = Nothing
        '
        fm10_Cnl_Tab = Nothing 'í«â¡0610
        ' Load writes into these tables by index, so they must be allocated again before the form
        ' reopens; otherwise the first assignment in Load throws NullReferenceException.
        fm10_Pls_Tab = Nothing 'í«â¡0610
        fm10_Svr_Tab = Nothing 'í«â¡0610
        fm10_Phs_Tab = Nothing 'í«â¡0610
        fm10_Sed_Tab = Nothing 'í«â¡0610
        fm10_Tbl_Tab = Nothing 'í«â¡0610
        fm10_Sensor_Set_Tab = Nothing
        '
        g_sGetTime = Nothing
        fm10_Sensor_Tab = Nothing
        fm10_Sensor_Kind_Tab = Nothing
        ' The unit array is also dropped; Load reads mUnitForm10(0) only after SubGetUnitForm10
        ' has run.
        mUnitForm10 = Nothing
        ' Forces a collection of every generation right after the references are dropped, so the
        ' released buffers are reclaimed now rather than at a later scheduled collection.
        GC.Collect(GC.MaxGeneration)
    End Sub
End Class

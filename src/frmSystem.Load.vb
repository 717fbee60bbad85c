' Sets up the system-settings form when it loads. Module-level string tables are filled from
' resources, each table is copied into its combo box, and each combo filled here is left with no
' selection and disabled. Every table except fm6_SubTemp_Tab keeps its item count as a string in
' slot 0 and its display texts in slots 1 onward, and each fill loop reads that count to know how
' many entries to add. The check-box handlers further down tie one or more controls to a check box
' and enable them only while that box is checked. Load finishes by resetting the three system
' check boxes, labelling the status bar and calling the shared setup routines, in that order.
Option Strict Off
Option Explicit On
Partial Friend Class frmSystem
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Runs in a fixed order: tables first, then the combos that read them, then check-box resets,
    ''' status-bar text, and finally the shared setup calls. The later steps can therefore change
    ''' anything the earlier steps set.
    ''' </summary>
    Private Sub frmSystem_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Slot 0 holds the item count as text, not a display string. Here "2" means slots 1 and 2
        ' are filled, and the fill loop below stops at that count. Slot 0 has to match the number
        ' of entries written after it.
        fm6_Unt_Tab(0) = "2"
        ' Each resource key is the text "str" followed by the decimal value of BASE plus a fixed
        ' offset. Changing BASE therefore shifts every lookup in this method by the same amount.
        fm6_Unt_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260)) '℃
        fm6_Unt_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270)) '°F

        ' The count is "3", so slots 1 to 3 follow and the time-set combo gets three items.
        fm6_Time_Set(0) = "3"
        fm6_Time_Set(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7549))   '　　　早や送り　　　
        fm6_Time_Set(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7550))   '　　　優　　先　　　
        fm6_Time_Set(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7551))   '　　　待ち時間　　　


        fm6_Meas_Mothod(0) = "2"
        fm6_Meas_Mothod(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7579))   '　　2パルス　　
        fm6_Meas_Mothod(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7580))   '　　1パルス　　

        fm6_Print_Key(0) = "2"
        fm6_Print_Key(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7508))   '　　自　　動　　
        fm6_Print_Key(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7509))   '　マニュアル　　

        ' Uses the same two resource keys as fm6_Mode_Tab, so cmbAnalogIO and cmbMode show
        ' identical lists.
        fm6_AI_InOut(0) = "2"
        fm6_AI_InOut(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420)) '入　　　力
        fm6_AI_InOut(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3200)) '出　　　力

        ' The first two entries share keys with fm6_AI2_Tab. Only slots 3 and 4 differ between the
        ' two analog tables.
        fm6_AI1_Tab(0) = "4"
        fm6_AI1_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420)) '入力
        fm6_AI1_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5655)) '0V
        fm6_AI1_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5656)) '1V
        fm6_AI1_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5657)) '4mA

        fm6_AI2_Tab(0) = "4"
        fm6_AI2_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420)) '入力
        fm6_AI2_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5655)) '0V
        fm6_AI2_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5658)) '10V
        fm6_AI2_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5659)) '20mA

        fm6_Mode_Tab(0) = "2"
        fm6_Mode_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2420)) '入　　　力
        fm6_Mode_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3200)) '出　　　力

        fm6_Operate_Tab(0) = "3"
        fm6_Operate_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5660)) '温度制御
        fm6_Operate_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5661)) '流量制御
        fm6_Operate_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200)) '温　　　調

        fm6_MeasRyu_Tab(0) = "2"
        fm6_MeasRyu_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5662))  '体積流量
        fm6_MeasRyu_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5663))  '質量流量

        fm6_SendTemp_Tab(0) = "2"
        fm6_SendTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5664))  '通常送液
        fm6_SendTemp_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5665))  '定流量送液

        fm6_RetTemp_Tab(0) = "2"
        fm6_RetTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5666))  '通常リターン
        fm6_RetTemp_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5665))  '定流量リターン

        ' UNIT_FLAG 0 picks one key for slot 0 and any other value picks another, while slot 1
        ' uses the same key either way. This table has no count slot and is not loaded into a
        ' combo in this method.
        If UNIT_FLAG = 0 Then
            fm6_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
            fm6_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
        Else
            fm6_SubTemp_Tab(0) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5646))
            fm6_SubTemp_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
        End If

        'Meas System
        UNIT_SYSTEMCombo.Items.Clear()
        ' With Option Strict Off, the string "2" from slot 0 converts implicitly to the loop
        ' bound. The loop then adds slots 1 and 2, which land at combo indexes 0 and 1, so a combo
        ' index is always one less than its table slot.
        fm6_Max_Cnt = fm6_Unt_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            UNIT_SYSTEMCombo.Items.Add(fm6_Unt_Tab(fm6_Num))
        Next
        ' Index -1 shows no item until something else selects one. The combo stays disabled until
        ' UNIT_SYSTEM is checked, as handled further down.
        UNIT_SYSTEMCombo.SelectedIndex = -1
        UNIT_SYSTEMCombo.Enabled = False

        'Time Set
        cmbTimeSet.Items.Clear()
        ' A count of "3" gives cmbTimeSet indexes 0 to 2, matching table slots 1 to 3.
        fm6_Max_Cnt = fm6_Time_Set(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbTimeSet.Items.Add(fm6_Time_Set(fm6_Num))
        Next
        cmbTimeSet.SelectedIndex = -1
        cmbTimeSet.Enabled = False

        'Meas Mothod
        cmbMeasMethod.Items.Clear()
        ' Same pattern as above: two items, so the combo indexes are 0 and 1.
        fm6_Max_Cnt = fm6_Meas_Mothod(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbMeasMethod.Items.Add(fm6_Meas_Mothod(fm6_Num))
        Next
        cmbMeasMethod.SelectedIndex = -1
        cmbMeasMethod.Enabled = False

        'Print Key
        cmbPrint.Items.Clear()
        fm6_Max_Cnt = fm6_Print_Key(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbPrint.Items.Add(fm6_Print_Key(fm6_Num))
        Next
        cmbPrint.SelectedIndex = -1
        cmbPrint.Enabled = False


        'A/Input/Output
        cmbAnalogIO.Items.Clear()
        fm6_Max_Cnt = fm6_AI_InOut(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbAnalogIO.Items.Add(fm6_AI_InOut(fm6_Num))
        Next
        cmbAnalogIO.SelectedIndex = -1
        cmbAnalogIO.Enabled = False


        'AI1
        cmbAI1.Items.Clear()
        ' A count of "4" adds four items, so cmbAI1 indexes 0 to 3 map to table slots 1 to 4.
        fm6_Max_Cnt = fm6_AI1_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbAI1.Items.Add(fm6_AI1_Tab(fm6_Num))
        Next
        cmbAI1.SelectedIndex = -1
        cmbAI1.Enabled = False


        'AI2
        cmbAI2.Items.Clear()
        ' Four items as well, built from fm6_AI2_Tab with its own last two entries.
        fm6_Max_Cnt = fm6_AI2_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbAI2.Items.Add(fm6_AI2_Tab(fm6_Num))
        Next
        cmbAI2.SelectedIndex = -1
        cmbAI2.Enabled = False


        'Mode
        cmbMode.Items.Clear()
        fm6_Max_Cnt = fm6_Mode_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbMode.Items.Add(fm6_Mode_Tab(fm6_Num))
        Next
        cmbMode.SelectedIndex = -1
        cmbMode.Enabled = False


        'Operate
        cmbOperate.Items.Clear()
        ' A count of "3" gives cmbOperate three items.
        fm6_Max_Cnt = fm6_Operate_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbOperate.Items.Add(fm6_Operate_Tab(fm6_Num))
        Next
        cmbOperate.SelectedIndex = -1
        cmbOperate.Enabled = False

        'MeasRyuryo
        cmbMeasRyuryo.Items.Clear()
        fm6_Max_Cnt = fm6_MeasRyu_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbMeasRyuryo.Items.Add(fm6_MeasRyu_Tab(fm6_Num))
        Next
        cmbMeasRyuryo.SelectedIndex = -1
        cmbMeasRyuryo.Enabled = False


        'SendTemp
        cmbSendTemp.Items.Clear()
        ' Two items; like every combo here, it starts unselected and disabled.
        fm6_Max_Cnt = fm6_SendTemp_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbSendTemp.Items.Add(fm6_SendTemp_Tab(fm6_Num))
        Next
        cmbSendTemp.SelectedIndex = -1
        cmbSendTemp.Enabled = False


        'RetTemp
        cmbReturnTemp.Items.Clear()
        ' Two items; cmbReturnTemp is enabled later only through chkReturnTemp.
        fm6_Max_Cnt = fm6_RetTemp_Tab(0)
        For fm6_Num = 1 To fm6_Max_Cnt
            cmbReturnTemp.Items.Add(fm6_RetTemp_Tab(fm6_Num))
        Next
        cmbReturnTemp.SelectedIndex = -1
        cmbReturnTemp.Enabled = False

        ' Only an exact match with "Standard" disables the memory-clear button. Any other value
        ' leaves the button as the designer set it.
        If USER_INFO = "Standard" Then CmdMemClear.Enabled = False

        '//初期化
        chkSystemONOFF.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSystemONOFF2.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkSystemONOFF3.CheckState = System.Windows.Forms.CheckState.Unchecked


        '//初期化
        Call chkSystemONOFF_CheckStateChanged(chkSystemONOFF, New System.EventArgs())
        ' Assigning CheckState raises CheckStateChanged only when the state actually changes. The
        ' three handlers are therefore called directly, so the unchecked layout is applied even
        ' when a box was already unchecked.
        Call chkSystemONOFF2_CheckStateChanged(chkSystemONOFF2, New System.EventArgs())
        Call chkSystemONOFF3_CheckStateChanged(chkSystemONOFF3, New System.EventArgs())

        '//テクスト
        With Me.StatusBar2.Items
            ' Only items 1 to 4 of the status bar are written here. Item 0 keeps its designer
            ' text.
            .Item(1).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 650)) '温度
            'LANG_FLAG
            Select Case LANG_FLAG
                ' Only LANG_FLAG values 0, 1 and 5 are matched. Any other value leaves item 2 with
                ' whatever text it already had.
                Case 0      'Japanese
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2280)) '流量
                Case 1      'TraditionalChiness
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3890)) '流量
                Case 5      'English
                    .Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2285)) '流量
            End Select
            ' Follows the same UNIT_FLAG rule as the table fill above: 0 picks the first unit
            ' string and any other value picks the second.
            If UNIT_FLAG = 0 Then
                .Item(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260)) '℃
            Else
                .Item(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270)) '°F
            End If
            ' gstrTime is copied once at load. Later changes to it do not reach this item unless
            ' other code writes it again.
            .Item(4).Text = gstrTime
        End With

        'overwiew system settei
        Call SetteiHannei()
        ' Runs after every combo has been filled, deselected and disabled. Any selection or
        ' enabled state these routines set therefore stays in place.
        Call C06_SYSTEM_FrmInit()
        ' Receives the form's whole control collection after all the text above has been set.
        Call Font_Set(Me.Controls)

        ' Opens the form on its first tab page whatever page was last shown.
        Me.SSTab1.SelectedIndex = 0
        ' Removes the title-bar minimize, maximize and close buttons from this form.
        Me.ControlBox = False
    End Sub

    Private Sub frmSystem_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Mirrors the check box onto its combo: Checked enables it, and Unchecked or Indeterminate
    ''' disables it.
    ''' </summary>
    Private Sub UNIT_SYSTEM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UNIT_SYSTEM.CheckStateChanged
        If UNIT_SYSTEM.CheckState = System.Windows.Forms.CheckState.Checked Then
            UNIT_SYSTEMCombo.Enabled = True
        Else
            UNIT_SYSTEMCombo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One check box drives three controls at once: the label, the combo and the set button.
    ''' </summary>
    Private Sub chkTime_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTime.CheckStateChanged
        If chkTime.CheckState = System.Windows.Forms.CheckState.Checked Then
            lbTimeSet.Enabled = True
            cmbTimeSet.Enabled = True
            CmdTimeSet.Enabled = True
        Else
            lbTimeSet.Enabled = False
            cmbTimeSet.Enabled = False
            CmdTimeSet.Enabled = False
        End If
    End Sub

    Private Sub chkMeasMethod_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMeasMethod.CheckStateChanged
        If chkMeasMethod.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbMeasMethod.Enabled = True
        Else
            cmbMeasMethod.Enabled = False
        End If
    End Sub

    Private Sub chkPrint_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPrint.CheckStateChanged
        If chkPrint.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbPrint.Enabled = True
        Else
            cmbPrint.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Wired to both chkPrint and chkOffLight but reads only chkOffLight. A chkPrint change
    ''' therefore re-applies the txtOffLight state that chkOffLight already implies, alongside
    ''' chkPrint's own handler.
    ''' </summary>
    Private Sub cmbOffLight_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPrint.CheckStateChanged, chkOffLight.CheckStateChanged
        If chkOffLight.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtOffLight.Enabled = True
        Else
            txtOffLight.Enabled = False
        End If
    End Sub


    Private Sub chkAnalogIO_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAnalogIO.CheckStateChanged
        If chkAnalogIO.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbAnalogIO.Enabled = True
        Else
            cmbAnalogIO.Enabled = False
        End If
    End Sub

    Private Sub chkAI1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAI1.CheckStateChanged
        If chkAI1.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbAI1.Enabled = True
        Else
            cmbAI1.Enabled = False
        End If
    End Sub

    Private Sub chkAI2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAI2.CheckStateChanged
        If chkAI2.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbAI2.Enabled = True
        Else
            cmbAI2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Only the button is toggled here. The check box state itself is left for other code to read.
    ''' </summary>
    Private Sub ChkCH1AI_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkCH1AI.CheckStateChanged
        If ChkCH1AI.CheckState = System.Windows.Forms.CheckState.Checked Then
            CmdCH14mA20.Enabled = True
        Else
            CmdCH14mA20.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 has separate boxes for its two buttons, so each button can be enabled on its own.
    ''' </summary>
    Private Sub ChkCH1DI_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkCH1DI.CheckStateChanged
        If ChkCH1DI.CheckState = System.Windows.Forms.CheckState.Checked Then
            CmdCH11V5.Enabled = True
        Else
            CmdCH11V5.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Channel 2 has only this one button pairing in this file.
    ''' </summary>
    Private Sub ChkCH2AI_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChkCH2AI.CheckStateChanged
        If ChkCH2AI.CheckState = System.Windows.Forms.CheckState.Checked Then
            CmdCH24mA20.Enabled = True
        Else
            CmdCH24mA20.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The two radio buttons and the adjust text box are enabled or disabled together, so none of
    ''' them can be used alone.
    ''' </summary>
    Private Sub chkAdjust_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAdjust.CheckStateChanged
        If chkAdjust.CheckState = System.Windows.Forms.CheckState.Checked Then
            Rdo4mA.Enabled = True
            Rdo20mA.Enabled = True
            txtAdjust.Enabled = True
        Else
            Rdo4mA.Enabled = False
            Rdo20mA.Enabled = False
            txtAdjust.Enabled = False
        End If
    End Sub

    Private Sub chkMode_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMode.CheckStateChanged
        If chkMode.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbMode.Enabled = True
        Else
            cmbMode.Enabled = False
        End If
    End Sub

    Private Sub chkOperate_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOperate.CheckStateChanged
        If chkOperate.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbOperate.Enabled = True
        Else
            cmbOperate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same single-control pattern, but with a text box instead of a combo.
    ''' </summary>
    Private Sub chkNetsuKeisuu_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNetsuKeisuu.CheckStateChanged
        If chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtNetsuKeisuu.Enabled = True
        Else
            txtNetsuKeisuu.Enabled = False
        End If
    End Sub

    Private Sub chkMeasRyuryo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMeasRyuryo.CheckStateChanged
        If chkMeasRyuryo.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbMeasRyuryo.Enabled = True
        Else
            cmbMeasRyuryo.Enabled = False
        End If
    End Sub

    Private Sub chkSendTemp_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSendTemp.CheckStateChanged
        If chkSendTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbSendTemp.Enabled = True
        Else
            cmbSendTemp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Enabling needs the box to be both checked and enabled itself. If it is checked while
    ''' disabled, txtConfTemp1 keeps its current state, whereas unchecking always disables the text
    ''' box.
    ''' </summary>
    Private Sub chkConfTemp1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkConfTemp1.CheckStateChanged
        If chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Checked Then
            If chkConfTemp1.Enabled = True Then
                txtConfTemp1.Enabled = True
            End If
        Else
            txtConfTemp1.Enabled = False
        End If
    End Sub

    Private Sub chkReturnTemp_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkReturnTemp.CheckStateChanged
        If chkReturnTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbReturnTemp.Enabled = True
        Else
            cmbReturnTemp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as chkConfTemp1. A checked but disabled chkConfTemp2 neither enables nor disables
    ''' txtConfTemp2.
    ''' </summary>
    Private Sub chkConfTemp2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkConfTemp2.CheckStateChanged
        If chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Checked Then
            If chkConfTemp2.Enabled = True Then
                txtConfTemp2.Enabled = True
            End If
        Else
            txtConfTemp2.Enabled = False
        End If
    End Sub


    Sub Text_Box_Enable()
    End Sub
    Sub Text_Box_Able()
    End Sub

End Class

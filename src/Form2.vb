' Provides the MDI child window for a device's range settings, exchanged over Modbus. Load fills
' the combo boxes with localized choices and restores the last displayed values from the shared
' gtRenge_Settei_Disp structure. Per-item check boxes choose which settings take part.
' SetParameter_Click sends one write frame for each checked, filled item and checks each reply
' through Check_Ret. It then calls ReadParameter_Click with mblnWriteFlag set, so the device
' values come back in one block read. On deactivate or close, Taihi_Form2 copies the displayed
' values back into gtRenge_Settei_Disp, and the command buttons stay disabled while gblnUnderComm
' is set or CheckDenso rejects the form.
Option Strict Off
Option Explicit On

Friend Class Form2
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The lookup tables keep their item count as a string in element 0 and the display texts from
    ''' element 1 on, so Load can loop from 1 to the count. Here the count "18" matches the eighteen
    ''' entries copied from g_Unt_M_Tab(0) to (17).
    ''' </summary>
    Dim fm2_Unt_M_Tab(19) As String '0:数が入る  1-18単位
    ''' <summary>
    ''' Load sets the count to "2" and fills only elements 1 and 2, which become the two
    ''' TypeCheckCombo items; elements 3 and 4 stay Nothing.
    ''' </summary>
    Dim fm2_Typ_Tab(4) As String    '0:数が入る  1-3タイプ
    ''' <summary>
    ''' Holds the count "5" and five burnout texts. A text's list position minus one is the combo
    ''' index, and that index is the value written to the device.
    ''' </summary>
    Dim fm2_Bot_Tab(5) As String    '0:数が入る  1-5バーンアウト
    ''' <summary>
    ''' Load fills this with a count of "2" and two texts, but no control in this form is loaded
    ''' from it.
    ''' </summary>
    Dim fm2_Mode_Tab(2) As String
    ''' <summary>
    ''' fm2_Num and fm2_max_Cnt are the loop counter and upper bound shared by Load's three
    ''' combo-fill loops. Each loop sets fm2_max_Cnt again from its table's element 0.
    ''' </summary>
    Dim fm2_Num As Short
    Dim fm2_max_Cnt As Short
    ''' <summary>
    ''' Holds the result of the most recent chkNumeric call. The Leave and CheckStateChanged
    ''' handlers treat a negative value as non-numeric text.
    ''' </summary>
    Dim rinf As Integer

    '通信エラー回数
    Dim lgatherErrCount As Integer

    '受信データ長
    Dim lngReciveLen As Short

    '受信データ
    Dim strReciveData As String

    ''' <summary>
    ''' Is True only while SetParameter_Click runs its read-back. This tells ReadParameter_Click to
    ''' leave the busy state, the cursor and the status bar to the caller.
    ''' </summary>
    Private mblnWriteFlag As Boolean

    ''' <summary>
    ''' Declared as String, but element 0 is given the integer 3, which Option Strict Off stores as
    ''' "3". Elements 1–3 hold the three unit-system texts.
    ''' </summary>
    Dim fm2_Kind_Tab(4) As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Attaching to MDIForm1 and showing it means that building this form also brings up the
        ' parent frame with this form inside it.
        Me.MdiParent = MDIForm1
        MDIForm1.Show()
    End Sub

    ''' <summary>
    ''' The master check box sets every item check box to its own state. Each item's
    ''' CheckStateChanged handler then enables or disables its own combo or text box, and
    ''' Text_Box_Enable or Text_Box_Able finally sets all eight text boxes together.
    ''' </summary>
    Private Sub chkCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCheck.CheckStateChanged
        If chkCheck.CheckState = 1 Then
            ' When the master is checked, each item handler whose text box is not empty runs
            ' chkNumeric. Checking the master can therefore show several invalid-number messages
            ' in a row.
            UNIT_SYSTEM.CheckState = 1
            TypeCheck.CheckState = 1
            FULL_SCALE1.CheckState = 1
            OUTPUT_LIMIT_High.CheckState = 1
            OUTPUT_LIMIT_Low.CheckState = 1
            OUTPUT_BURNOUT.CheckState = 1
            BURNOUT_TIMER.CheckState = 1
            
            chkCH1BaseScale.CheckState = 1
            chkCH1FullScale.CheckState = 1
            chkCH2BaseScale.CheckState = 1
            chkCH2FullScale.CheckState = 1
            Text_Box_Enable()
        Else
            ' Unchecking disables the inputs but keeps their text, so values typed earlier are
            ' still there when the items are checked again.
            UNIT_SYSTEM.CheckState = 0
            TypeCheck.CheckState = 0
            FULL_SCALE1.CheckState = 0
            OUTPUT_LIMIT_High.CheckState = 0
            OUTPUT_LIMIT_Low.CheckState = 0
            OUTPUT_BURNOUT.CheckState = 0
            BURNOUT_TIMER.CheckState = 0

            chkCH1BaseScale.CheckState = 0
            chkCH1FullScale.CheckState = 0
            chkCH2BaseScale.CheckState = 0
            chkCH2FullScale.CheckState = 0
            Text_Box_Able()
        End If
    End Sub
    
    '========================================================================================
    '機能      :処理が実行中でないときに発生
    '
    '返り値    :なし
    '
    '機能説明  :処理が実行中でないときに発生
    '
    '備考      :
    '========================================================================================
    '
    Private Sub Form2_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim blnValidForm As Boolean

        ' While another exchange is running (gblnUnderComm), the form is treated as invalid
        ' without calling CheckDenso. This keeps the buttons from starting a second exchange.
        If gblnUnderComm Then
            blnValidForm = False
        Else
            blnValidForm = CheckDenso(Me)
        End If

        ' Disabling chkCheck as well keeps the user from changing the item selection while the
        ' command buttons are off.
        If blnValidForm = False Then
            Me.SetParameter.Enabled = False
            Me.ReadParameter.Enabled = False
            Me.SaveParameter.Enabled = False
            Me.chkCheck.Enabled = False
        Else
            Me.SetParameter.Enabled = True
            Me.ReadParameter.Enabled = True
            Me.SaveParameter.Enabled = True
            Me.chkCheck.Enabled = True
        End If

        ' The unit label is rebuilt from gintRangeKind only after a unit has been stored. The
        ' stored value is then replaced with the new bracketed label text.
        If gtRenge_Settei_Disp.Renji.FullScale1.sUnit <> "" Then
            Label2(7).Text = "[" & getRangeKindUnit(gintRangeKind) & "]"
            gtRenge_Settei_Disp.Renji.FullScale1.sUnit = Label2(7).Text
        End If
    End Sub

    Private Sub Form2_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Deactivate
        ' Restores the parent's range button colour before the form goes away.
        MDIForm1.CmdRange.BackColor = bf_btn_color
        ' Taihi_Form2 must run before Dispose, because it reads the controls that Dispose
        ' destroys. The next time this form is opened it is a new instance, and Load restores
        ' these values through SetteiHannei.
        Taihi_Form2()
        Me.Dispose()
    End Sub

    Private Sub Form2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Load
        ' Element 0 is the count of texts that follow, and the unit-system loop below reads it as
        ' its bound. The unit-system loop below reads it as its bound.
        fm2_Kind_Tab(0) = 3
        fm2_Kind_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5402)
        fm2_Kind_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 5403)
        fm2_Kind_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 5404)

        ' Runs before the copy below, which reads g_Unt_M_Tab(0) to (17) into positions 1–18.
        SubGetUnit(UNIT_FLAG)
        fm2_Unt_M_Tab(0) = "18"
        fm2_Unt_M_Tab(1) = g_Unt_M_Tab(0)
        fm2_Unt_M_Tab(2) = g_Unt_M_Tab(1)
        fm2_Unt_M_Tab(3) = g_Unt_M_Tab(2)
        fm2_Unt_M_Tab(4) = g_Unt_M_Tab(3)
        fm2_Unt_M_Tab(5) = g_Unt_M_Tab(4)
        fm2_Unt_M_Tab(6) = g_Unt_M_Tab(5)
        fm2_Unt_M_Tab(7) = g_Unt_M_Tab(6)
        fm2_Unt_M_Tab(8) = g_Unt_M_Tab(7)
        fm2_Unt_M_Tab(9) = g_Unt_M_Tab(8)
        fm2_Unt_M_Tab(10) = g_Unt_M_Tab(9)
        fm2_Unt_M_Tab(11) = g_Unt_M_Tab(10)
        fm2_Unt_M_Tab(12) = g_Unt_M_Tab(11)
        fm2_Unt_M_Tab(13) = g_Unt_M_Tab(12)
        fm2_Unt_M_Tab(14) = g_Unt_M_Tab(13)
        fm2_Unt_M_Tab(15) = g_Unt_M_Tab(14)
        fm2_Unt_M_Tab(16) = g_Unt_M_Tab(15)
        fm2_Unt_M_Tab(17) = g_Unt_M_Tab(16)
        fm2_Unt_M_Tab(18) = g_Unt_M_Tab(17)
        fm2_Typ_Tab(0) = "2"
        fm2_Typ_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 5407)
        fm2_Typ_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2720)
        fm2_Bot_Tab(0) = "5"
        fm2_Bot_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 2420)
        fm2_Bot_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 2670)
        fm2_Bot_Tab(3) = My.Resources.ResourceManager.GetString("str" & BASE + 2740)
        fm2_Bot_Tab(4) = My.Resources.ResourceManager.GetString("str" & BASE + 2750)
        fm2_Bot_Tab(5) = My.Resources.ResourceManager.GetString("str" & BASE + 750)

        fm2_Mode_Tab(0) = "2"
        fm2_Mode_Tab(1) = My.Resources.ResourceManager.GetString("str" & BASE + 1962)
        fm2_Mode_Tab(2) = My.Resources.ResourceManager.GetString("str" & BASE + 1963)

        ' 単位の設定  
        UNIT_SYSTEMCombo.Items.Clear()
        ' Under Option Strict Off the string "3" becomes the Short bound. The combo gets
        ' fm2_Kind_Tab(1) to (3), so combo index 0 matches table element 1.
        fm2_max_Cnt = fm2_Kind_Tab(0)
        For fm2_Num = 1 To fm2_max_Cnt
            UNIT_SYSTEMCombo.Items.Add(fm2_Kind_Tab(fm2_Num))
        Next fm2_Num
        ' Starts with no selection and disabled. UNIT_SYSTEM_CheckStateChanged enables the combo
        ' once its item is checked, and SetteiHannei may then restore a selection.
        UNIT_SYSTEMCombo.SelectedIndex = -1
        UNIT_SYSTEMCombo.Enabled = False

        'バーンアウト設定
        OUTPUT_BURNOUTCombo.Items.Clear()
        ' With "5" as the bound, OUTPUT_BURNOUTCombo gets five entries, indices 0–4.
        fm2_max_Cnt = fm2_Bot_Tab(0)
        For fm2_Num = 1 To fm2_max_Cnt
            OUTPUT_BURNOUTCombo.Items.Add(fm2_Bot_Tab(fm2_Num))
        Next fm2_Num
        OUTPUT_BURNOUTCombo.SelectedIndex = -1
        OUTPUT_BURNOUTCombo.Enabled = False

        'タイプ設定
        TypeCheckCombo.Items.Clear()
        ' With "2" as the bound, TypeCheckCombo gets two entries, indices 0 and 1.
        fm2_max_Cnt = fm2_Typ_Tab(0)
        For fm2_Num = 1 To fm2_max_Cnt
            TypeCheckCombo.Items.Add(fm2_Typ_Tab(fm2_Num))
        Next fm2_Num
        TypeCheckCombo.SelectedIndex = -1
        TypeCheckCombo.Enabled = False

        ' Setting CheckState to a value it already holds raises no CheckStateChanged event. The
        ' handler is therefore called directly so that every item starts unchecked and every text
        ' box starts disabled.
        chkCheck.CheckState = 0
        chkCheck_CheckStateChanged(chkCheck, New System.EventArgs())

        '格納されているデータの表示
        SetteiHannei()

        ' Runs after SetteiHannei and writes Label2(7) again from gintRangeKind. The unit label
        ' shown after loading therefore comes from gintRangeKind, not from the stored label text.
        C04_RANGE_FrmInit()

        ' Font_Set receives the whole Controls collection, after C04_RANGE_FrmInit has set every
        ' caption.
        Font_Set(Controls)

        ' Removes the title-bar control box, so the window has no close box of its own.
        ControlBox = False
    End Sub

    
    Private Sub Form2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    Private Sub UNIT_SYSTEM_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UNIT_SYSTEM.CheckStateChanged
        ' The unit combo can be used only while its item is checked. SetParameter_Click and
        ' ReadParameter_Click use the same check state to decide whether to include the item.
        If UNIT_SYSTEM.CheckState = 1 Then
            UNIT_SYSTEMCombo.Enabled = True
        Else
            UNIT_SYSTEMCombo.Enabled = False
        End If
    End Sub

    Private Sub TypeCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TypeCheck.CheckStateChanged
        If TypeCheck.CheckState = 1 Then
            TypeCheckCombo.Enabled = True
        Else
            TypeCheckCombo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Checking the item enables the text box and checks any text already there right away, so a
    ''' bad restored value is reported before a write is tried.
    ''' </summary>
    Private Sub FULL_SCALE1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FULL_SCALE1.CheckStateChanged
        If FULL_SCALE1.CheckState = 1 Then
            FULL_SCALE1Text.Enabled = True
            If FULL_SCALE1Text.Text <> "" Then
                ' chkNumeric receives the text and its length. A negative result triggers the
                ' select-all, message and refocus steps below.
                rinf = chkNumeric(FULL_SCALE1Text.Text, Len(FULL_SCALE1Text.Text))
                If rinf < 0 Then
                    FULL_SCALE1Text.SelectionStart = 0
                    FULL_SCALE1Text.SelectionLength = Len(FULL_SCALE1Text.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    FULL_SCALE1Text.Focus()
                Else
                End If
            Else
            End If
        Else
            FULL_SCALE1Text.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever focus leaves the box, including when it is empty. Focus is then put back, so
    ''' every further attempt to leave repeats the check and the message until the text passes.
    ''' </summary>
    Private Sub FULL_SCALE1Text_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FULL_SCALE1Text.Leave
        rinf = chkNumeric(FULL_SCALE1Text.Text, Len(FULL_SCALE1Text.Text))
        If rinf < 0 Then
            FULL_SCALE1Text.SelectionStart = 0
            FULL_SCALE1Text.SelectionLength = Len(FULL_SCALE1Text.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            FULL_SCALE1Text.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern as FULL_SCALE1, applied to the output upper limit
    ''' box.
    ''' </summary>
    Private Sub OUTPUT_LIMIT_High_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTPUT_LIMIT_High.CheckStateChanged
        If OUTPUT_LIMIT_High.CheckState = 1 Then
            OUTPUT_LIMIT_HighText.Enabled = True
            If OUTPUT_LIMIT_HighText.Text <> "" Then
                rinf = chkNumeric(OUTPUT_LIMIT_HighText.Text, Len(OUTPUT_LIMIT_HighText.Text))
                If rinf < 0 Then
                    OUTPUT_LIMIT_HighText.SelectionStart = 0
                    OUTPUT_LIMIT_HighText.SelectionLength = Len(OUTPUT_LIMIT_HighText.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    OUTPUT_LIMIT_HighText.Focus()
                Else
                End If
            Else
            End If
        Else
            OUTPUT_LIMIT_HighText.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check as FULL_SCALE1Text, so an invalid upper limit keeps focus in
    ''' its box.
    ''' </summary>
    Private Sub OUTPUT_LIMIT_HighText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTPUT_LIMIT_HighText.Leave
        rinf = chkNumeric(OUTPUT_LIMIT_HighText.Text, Len(OUTPUT_LIMIT_HighText.Text))
        If rinf < 0 Then
            OUTPUT_LIMIT_HighText.SelectionStart = 0
            OUTPUT_LIMIT_HighText.SelectionLength = Len(OUTPUT_LIMIT_HighText.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            OUTPUT_LIMIT_HighText.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern, applied to the output lower limit box.
    ''' </summary>
    Private Sub OUTPUT_LIMIT_Low_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTPUT_LIMIT_Low.CheckStateChanged
        If OUTPUT_LIMIT_Low.CheckState = 1 Then
            OUTPUT_LIMIT_LowText.Enabled = True
            If OUTPUT_LIMIT_LowText.Text <> "" Then
                rinf = chkNumeric(OUTPUT_LIMIT_LowText.Text, Len(OUTPUT_LIMIT_LowText.Text))
                If rinf < 0 Then
                    OUTPUT_LIMIT_LowText.SelectionStart = 0
                    OUTPUT_LIMIT_LowText.SelectionLength = Len(OUTPUT_LIMIT_LowText.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    OUTPUT_LIMIT_LowText.Focus()
                Else
                End If
            Else
            End If
        Else
            OUTPUT_LIMIT_LowText.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the lower limit box.
    ''' </summary>
    Private Sub OUTPUT_LIMIT_LowText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTPUT_LIMIT_LowText.Leave
        rinf = chkNumeric(OUTPUT_LIMIT_LowText.Text, Len(OUTPUT_LIMIT_LowText.Text))
        If rinf < 0 Then
            OUTPUT_LIMIT_LowText.SelectionStart = 0
            OUTPUT_LIMIT_LowText.SelectionLength = Len(OUTPUT_LIMIT_LowText.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            OUTPUT_LIMIT_LowText.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' The burnout combo can be used only while its item is checked. No numeric check is needed,
    ''' because the value is the list index.
    ''' </summary>
    Private Sub OUTPUT_BURNOUT_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTPUT_BURNOUT.CheckStateChanged
        If OUTPUT_BURNOUT.CheckState = 1 Then
            OUTPUT_BURNOUTCombo.Enabled = True
        Else
            OUTPUT_BURNOUTCombo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern for the burnout timer box.
    ''' </summary>
    Private Sub BURNOUT_TIMER_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BURNOUT_TIMER.CheckStateChanged
        If BURNOUT_TIMER.CheckState = 1 Then
            BURNOUT_TIMERText.Enabled = True
            If BURNOUT_TIMERText.Text <> "" Then
                rinf = chkNumeric(BURNOUT_TIMERText.Text, Len(BURNOUT_TIMERText.Text))
                If rinf < 0 Then
                    BURNOUT_TIMERText.SelectionStart = 0
                    BURNOUT_TIMERText.SelectionLength = Len(BURNOUT_TIMERText.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    BURNOUT_TIMERText.Focus()
                Else
                End If
            Else
            End If
        Else
            BURNOUT_TIMERText.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the burnout timer box.
    ''' </summary>
    Private Sub BURNOUT_TIMERText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BURNOUT_TIMERText.Leave
        rinf = chkNumeric(BURNOUT_TIMERText.Text, Len(BURNOUT_TIMERText.Text))
        If rinf < 0 Then
            BURNOUT_TIMERText.SelectionStart = 0
            BURNOUT_TIMERText.SelectionLength = Len(BURNOUT_TIMERText.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            BURNOUT_TIMERText.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern for the CH1 base scale box.
    ''' </summary>
    Private Sub chkCH1BaseScale_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCH1BaseScale.CheckStateChanged
        If chkCH1BaseScale.CheckState = 1 Then
            txtCH1BaseScale.Enabled = True
            If txtCH1BaseScale.Text <> "" Then
                rinf = chkNumeric(txtCH1BaseScale.Text, Len(txtCH1BaseScale.Text))
                If rinf < 0 Then
                    txtCH1BaseScale.SelectionStart = 0
                    txtCH1BaseScale.SelectionLength = Len(txtCH1BaseScale.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    txtCH1BaseScale.Focus()
                Else
                End If
            Else
            End If
        Else
            txtCH1BaseScale.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the CH1 base scale box.
    ''' </summary>
    Private Sub txtCH1BaseScale_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCH1BaseScale.Leave
        rinf = chkNumeric(txtCH1BaseScale.Text, Len(txtCH1BaseScale.Text))
        If rinf < 0 Then
            txtCH1BaseScale.SelectionStart = 0
            txtCH1BaseScale.SelectionLength = Len(txtCH1BaseScale.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtCH1BaseScale.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern for the CH1 full scale box.
    ''' </summary>
    Private Sub chkCH1FullScale_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCH1FullScale.CheckStateChanged
        If chkCH1FullScale.CheckState = 1 Then
            txtCH1FullScale.Enabled = True
            If txtCH1FullScale.Text <> "" Then
                rinf = chkNumeric(txtCH1FullScale.Text, Len(txtCH1FullScale.Text))
                If rinf < 0 Then
                    txtCH1FullScale.SelectionStart = 0
                    txtCH1FullScale.SelectionLength = Len(txtCH1FullScale.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    txtCH1FullScale.Focus()
                Else
                End If
            Else
            End If
        Else
            txtCH1FullScale.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the CH1 full scale box.
    ''' </summary>
    Private Sub txtCH1FullScale_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCH1FullScale.Leave
        rinf = chkNumeric(txtCH1FullScale.Text, Len(txtCH1FullScale.Text))
        If rinf < 0 Then
            txtCH1FullScale.SelectionStart = 0
            txtCH1FullScale.SelectionLength = Len(txtCH1FullScale.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtCH1FullScale.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern for the CH2 base scale box.
    ''' </summary>
    Private Sub chkCH2BaseScale_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCH2BaseScale.CheckStateChanged
        If chkCH2BaseScale.CheckState = 1 Then
            txtCH2BaseScale.Enabled = True
            If txtCH2BaseScale.Text <> "" Then
                rinf = chkNumeric(txtCH2BaseScale.Text, Len(txtCH2BaseScale.Text))
                If rinf < 0 Then
                    txtCH2BaseScale.SelectionStart = 0
                    txtCH2BaseScale.SelectionLength = Len(txtCH2BaseScale.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    txtCH2BaseScale.Focus()
                Else
                End If
            Else
            End If
        Else
            txtCH2BaseScale.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the CH2 base scale box.
    ''' </summary>
    Private Sub txtCH2BaseScale_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCH2BaseScale.Leave
        rinf = chkNumeric(txtCH2BaseScale.Text, Len(txtCH2BaseScale.Text))
        If rinf < 0 Then
            txtCH2BaseScale.SelectionStart = 0
            txtCH2BaseScale.SelectionLength = Len(txtCH2BaseScale.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtCH2BaseScale.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Uses the same enable-and-validate pattern for the CH2 full scale box.
    ''' </summary>
    Private Sub chkCH2FullScale_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCH2FullScale.CheckStateChanged
        If chkCH2FullScale.CheckState = 1 Then
            txtCH2FullScale.Enabled = True
            If txtCH2FullScale.Text <> "" Then
                rinf = chkNumeric(txtCH2FullScale.Text, Len(txtCH2FullScale.Text))
                If rinf < 0 Then
                    txtCH2FullScale.SelectionStart = 0
                    txtCH2FullScale.SelectionLength = Len(txtCH2FullScale.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
                    txtCH2FullScale.Focus()
                Else
                End If
            Else
            End If
        Else
            txtCH2FullScale.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same leave-time check for the CH2 full scale box.
    ''' </summary>
    Private Sub txtCH2FullScale_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCH2FullScale.Leave
        rinf = chkNumeric(txtCH2FullScale.Text, Len(txtCH2FullScale.Text))
        If rinf < 0 Then
            txtCH2FullScale.SelectionStart = 0
            txtCH2FullScale.SelectionLength = Len(txtCH2FullScale.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtCH2FullScale.Focus()
        Else
        End If
    End Sub
    ''' <summary>
    ''' Enables all eight text boxes at once. The master check box calls it after the item handlers
    ''' have run.
    ''' </summary>
    Public Sub Text_Box_Enable()
        FULL_SCALE1Text.Enabled = True
        OUTPUT_LIMIT_HighText.Enabled = True
        OUTPUT_LIMIT_LowText.Enabled = True
        BURNOUT_TIMERText.Enabled = True
        txtCH1BaseScale.Enabled = True
        txtCH1FullScale.Enabled = True
        txtCH2BaseScale.Enabled = True
        txtCH2FullScale.Enabled = True
    End Sub
    ''' <summary>
    ''' Despite its name, this disables all eight text boxes. It is the counterpart of
    ''' Text_Box_Enable.
    ''' </summary>
    Public Sub Text_Box_Able()
        FULL_SCALE1Text.Enabled = False
        OUTPUT_LIMIT_HighText.Enabled = False
        OUTPUT_LIMIT_LowText.Enabled = False
        BURNOUT_TIMERText.Enabled = False
        txtCH1BaseScale.Enabled = False
        txtCH1FullScale.Enabled = False
        txtCH2BaseScale.Enabled = False
        txtCH2FullScale.Enabled = False
    End Sub
    
    ''' <summary>
    ''' Copies the stored display values into the controls. It reverses Taihi_Form2, which saves
    ''' them when the form is deactivated or closed.
    ''' </summary>
    Sub SetteiHannei()
        With Me
            ' IIf evaluates both branches before choosing. The stored text is an index string
            ' written by Taihi_Form2, such as "1" or "-1", and Option Strict Off turns it into the
            ' SelectedIndex; empty stored text gives -1, which means no selection.
            .UNIT_SYSTEMCombo.SelectedIndex = IIf(gtRenge_Settei_Disp.Renji.Unit.sData = "", -1, gtRenge_Settei_Disp.Renji.Unit.sData)
            .TypeCheckCombo.SelectedIndex = IIf(gtRenge_Settei_Disp.Renji.Type.sData = "", -1, gtRenge_Settei_Disp.Renji.Type.sData)
            .FULL_SCALE1Text.Text = gtRenge_Settei_Disp.Renji.FullScale1.sData
            ' A stored unit of "0" means the label is built from g_Unt_M_Tab(gintRyuryoUnit), for
            ' example "[" & text & "]". Any other stored value already carries its brackets,
            ' because Taihi_Form2 saves the label text as displayed.
            .Label2(7).Text = IIf(gtRenge_Settei_Disp.Renji.FullScale1.sUnit = "0", "[" & g_Unt_M_Tab(gintRyuryoUnit) & "]", gtRenge_Settei_Disp.Renji.FullScale1.sUnit)
            .OUTPUT_BURNOUTCombo.SelectedIndex = IIf(gtRenge_Settei_Disp.Renji.Burnout.sData = "", -1, gtRenge_Settei_Disp.Renji.Burnout.sData)
            .BURNOUT_TIMERText.Text = gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sData
            .OUTPUT_LIMIT_HighText.Text = gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sData
            .OUTPUT_LIMIT_LowText.Text = gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sData


            ' The channel scale texts are restored as they were saved and are not checked here.
            ' The Leave and CheckStateChanged handlers check them later.
            .txtCH1BaseScale.Text = gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sData
            .txtCH1FullScale.Text = gtRenge_Settei_Disp.InputRange.CH1_FullScale.sData
            .txtCH2BaseScale.Text = gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sData
            .txtCH2FullScale.Text = gtRenge_Settei_Disp.InputRange.CH2_FullScale.sData

        End With
    End Sub
    
    '========================================================================================
    '機能      :レンジ設定の設定値を書き込む
    '
    '返り値    :なし
    '
    '機能説明  :レンジ設定についての設定されている値を書き込む
    '            ・レンジ設定単位選択
    '            ・レンジ設定タイプ
    '            ・レンジ設定フルスケール１
    '            ・レンジ設定出力上限
    '            ・レンジ設定出力下限
    '            ・レンジ設定バーンアウト
    '            ・レンジ設定バーンアウトタイマー
    '            ・レンジ設定CH1/CH2ベーススケール・フルスケール
    '
    '備考      :書き込み終了後バナーにメッセージを表示する。
    '            マルチドロップの場合、親機が異常であると
    '            子機へのコマンドを発行しないマルチドロップの
    '            仕様により子機での書込みが失敗していても
    '            正常終了のメッセージが出力されることになるので
    '            親機の通信エラーをチェックする必要がある。
    '========================================================================================
    
    Private Sub SetParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetParameter.Click
        Dim blnRtn As Boolean
        Dim send_buff() As Byte
        Dim read_buff() As Byte
        Dim send_size As Short
        Dim read_size As Short
        Dim t_value As Double
        Dim Buf1() As Byte
        Dim Rn2 As Integer
        Dim tmpRet As String
        
        Dim Err_Chk As Short

        Err_Chk = 0

        ' checkRangeTab can stop the write before the buttons are locked or the device is opened.
        If checkRangeTab(Me, Err_Chk) = False Then
            Exit Sub
        End If

        ' Locks the buttons for the whole sequence. Each exit path must unlock them, either
        ' through modifyStateButtonCtrl(Me, 1) or through Control_Switch inside Check_Ret.
        modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        g_iRcv_Stop_F = 0

        MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3992)

        ' If the device cannot be opened, no frame is sent, and the UI is restored here before
        ' returning.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)
            Exit Sub
        End If

        If UNIT_SYSTEM.CheckState = 1 And UNIT_SYSTEMCombo.SelectedIndex <> -1 Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' The frame follows the Modbus write-multiple-registers layout. Byte 0 is the station,
            ' byte 1 is function 16, bytes 2–3 are the start register, bytes 4–5 are the register
            ' count, byte 6 is the data byte count, and the data follows.
            ReDim send_buff(send_size)
            ' gstrCommStaitionNo must convert to a number from 0 to 255. Otherwise the conversion
            ' or the store into a Byte throws.
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &HC
            send_buff(4) = &H0
            ' One register (bytes 4–5 = 00 01) carries two data bytes (byte 6 = 2), which matches
            ' WordSize 1 in the Check_Ret call for this item.
            send_buff(5) = &H1
            send_buff(6) = &H2
            send_buff(7) = &H0
            ' The 16-bit register value is big-endian, with the high byte fixed at 0 and the combo
            ' index in the low byte. For example, index 2 is sent as 00 02.
            send_buff(8) = UNIT_SYSTEMCombo.SelectedIndex
            '受信データ
            read_size = 7
            ' The write reply has a fixed size, so a read buffer sized to read_size is enough.
            ' Check_Ret then compares the reply against the expected register count.
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 5001), 1) = False Then Exit Sub
            '―――――――――― レンジ設定単位を設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If

        'ﾀｲﾌﾟ
        If TypeCheck.CheckState = 1 And TypeCheckCombo.SelectedIndex <> -1 Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' Uses the same single-register frame as the unit write, but with start register bytes
            ' 01 0E. The value is the TypeCheckCombo index.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &HE
            send_buff(4) = &H0
            send_buff(5) = &H1
            send_buff(6) = &H2
            send_buff(7) = &H0
            send_buff(8) = TypeCheckCombo.SelectedIndex
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
     
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 820), 1) = False Then Exit Sub
            '―――――――――― レンジ設定タイプを設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If

        '========================================================================================
        'レンジ設定フルスケール１を設定した場合
        If FULL_SCALE1.CheckState = 1 And Trim(FULL_SCALE1Text.Text) <> "" Then
            '数値変換処理追加
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 18
            ' Writes five registers (00 05) holding ten data bytes (0A). These are the 8 bytes
            ' from Double2Hex in send_buff(7) to (14), followed by a 16-bit figure count in (15)
            ' and (16). The matching WordSize in Check_Ret is 5.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H10
            send_buff(4) = &H0
            send_buff(5) = &H5
            send_buff(6) = &HA
            ReDim Buf1(9)
            tmpRet = Trim(FULL_SCALE1Text.Text)
            ' The limit of 11 matches the text box's MaxLength of 11. The figure count is sent
            ' with the value so that ReadParameter_Click can format the read-back through
            ' setDecimalPoint.
            Rn2 = getDecimalPointFigures(tmpRet, 11)
            ' CType parses the trimmed text as a Double, so the text must be a number in the
            ' current culture's format.
            t_value = CType(tmpRet, Double)
            Double2Hex(t_value, Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            send_buff(9) = Buf1(2)
            send_buff(10) = Buf1(3)
            send_buff(11) = Buf1(4)
            send_buff(12) = Buf1(5)
            send_buff(13) = Buf1(6)
            send_buff(14) = Buf1(7)
            ' Buf1 is re-created at two elements to receive Int16ToByte's output for the figure
            ' count.
            ReDim Buf1(1)
            Int16ToByte(Rn2, Buf1)
            send_buff(15) = Buf1(0)
            send_buff(16) = Buf1(1)

            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 1020), 5) = False Then Exit Sub
        End If
        
        '―――――――――― レンジ設定出力バーンアウトを設定した個所の処理 【Ｓｔａｒｔ】 ――――――――――
        If OUTPUT_BURNOUT.CheckState = 1 And OUTPUT_BURNOUTCombo.SelectedIndex <> -1 Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' Uses the single-register layout with start register bytes 01 1E. The
            ' OUTPUT_BURNOUTCombo index, from 0 to 4, goes in byte 8.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H1E
            send_buff(4) = &H0
            send_buff(5) = &H1
            send_buff(6) = &H2
            send_buff(7) = &H0
            send_buff(8) = OUTPUT_BURNOUTCombo.SelectedIndex
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 910), 1) = False Then Exit Sub
            '―――――――――― レンジ設定出力バーンアウトを設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If
        
        '―――――――――― レンジ設定バーンアウトタイマを設定した個所の処理 【Ｓｔａｒｔ】 ――――――――――
        If BURNOUT_TIMER.CheckState = 1 And Trim(BURNOUT_TIMERText.Text) <> "" Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' Uses the single-register layout with start register bytes 01 20. Here both value
            ' bytes come from Int16ToByte instead of a fixed zero high byte.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H20
            send_buff(4) = &H0
            send_buff(5) = &H1
            send_buff(6) = &H2
            ReDim Buf1(1)
            ' CType to Short rounds to the nearest even on .5, so "2.5" becomes 2 and Fix has
            ' nothing left to cut. Text outside -32768..32767 throws an OverflowException.
            Int16ToByte(Fix(CType(Trim(BURNOUT_TIMERText.Text), Short)), Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 920), 1) = False Then Exit Sub
            '―――――――――― レンジ設定バーンアウトタイマを設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If
        
        '―――――――――― レンジ設定出力上限を設定した個所の処理 【Ｓｔａｒｔ】 ――――――――――
        If OUTPUT_LIMIT_High.CheckState = 1 And Trim(OUTPUT_LIMIT_HighText.Text) <> "" Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' Uses the same 16-bit frame as the timer, with start register bytes 01 1C, for the
            ' output upper limit.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H1C
            send_buff(4) = &H0
            send_buff(5) = &H1
            send_buff(6) = &H2
            ReDim Buf1(1)
            Int16ToByte(Fix(CType(Trim(OUTPUT_LIMIT_HighText.Text), Short)), Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 1480), 1) = False Then Exit Sub
            '―――――――――― レンジ設定出力上限を設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If
        
        '―――――――――― レンジ設定出力下限を設定した個所の処理 【Ｓｔａｒｔ】 ――――――――――
        If OUTPUT_LIMIT_Low.CheckState = 1 And Trim(OUTPUT_LIMIT_LowText.Text) <> "" Then
            'ﾓｰﾄﾞﾊﾞｽ･ﾌﾟﾛﾄｺﾙ用送信ﾃﾞｰﾀ
            '送信データ
            send_size = 10
            ' Uses the same 16-bit frame, with start register bytes 01 1A, for the output lower
            ' limit.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H1A
            send_buff(4) = &H0
            send_buff(5) = &H1
            send_buff(6) = &H2
            ReDim Buf1(1)
            Int16ToByte(Fix(CType(Trim(OUTPUT_LIMIT_LowText.Text), Short)), Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)
            
            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 1470), 1) = False Then Exit Sub
            '―――――――――― レンジ設定出力下限を設定した個所の処理 【Ｅｎｄ】 ――――――――――
        End If
        
        'レンジ設定CH1ベーススケールを設定した個所の処理
        If chkCH1BaseScale.CheckState = 1 And Trim(txtCH1BaseScale.Text) <> "" Then
            '送信データ
            send_size = 18
            ' Uses the same ten-byte double-plus-count frame as FULL_SCALE1, with start register
            ' bytes 00 DC. The four channel-scale start registers 00DC, 00E8, 00F4 and 0100 are 12
            ' registers apart.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H0
            send_buff(3) = &HDC
            send_buff(4) = &H0
            send_buff(5) = &H5
            send_buff(6) = &HA
            ReDim Buf1(9)
            tmpRet = Trim(txtCH1BaseScale.Text)
            Rn2 = getDecimalPointFigures(tmpRet, 11)
            t_value = CType(tmpRet, Double)
            Double2Hex(t_value, Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            send_buff(9) = Buf1(2)
            send_buff(10) = Buf1(3)
            send_buff(11) = Buf1(4)
            send_buff(12) = Buf1(5)
            send_buff(13) = Buf1(6)
            send_buff(14) = Buf1(7)
            ReDim Buf1(1)
            Int16ToByte(Rn2, Buf1)
            send_buff(15) = Buf1(0)
            send_buff(16) = Buf1(1)

            '受信データ
            read_size = 7
            ReDim read_buff(read_size)

            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)

            ' The label passed to Check_Ret repeats the check box caption built in
            ' C04_RANGE_FrmInit, so an error prompt names the same item the user sees.
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406), 5) = False Then Exit Sub

        End If

        'レンジ設定CH1フルスケールを設定した個所の処理
        If chkCH1FullScale.CheckState = 1 And Trim(txtCH1FullScale.Text) <> "" Then
            '送信データ
            send_size = 18
            ' Writes the CH1 full scale value to start register 00 E8 with the ten-byte layout.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H0
            send_buff(3) = &HE8
            send_buff(4) = &H0
            send_buff(5) = &H5
            send_buff(6) = &HA
            ReDim Buf1(9)
            tmpRet = Trim(txtCH1FullScale.Text)
            Rn2 = getDecimalPointFigures(tmpRet, 11)
            t_value = CType(tmpRet, Double)
            Double2Hex(t_value, Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            send_buff(9) = Buf1(2)
            send_buff(10) = Buf1(3)
            send_buff(11) = Buf1(4)
            send_buff(12) = Buf1(5)
            send_buff(13) = Buf1(6)
            send_buff(14) = Buf1(7)
            ReDim Buf1(1)
            Int16ToByte(Rn2, Buf1)
            send_buff(15) = Buf1(0)
            send_buff(16) = Buf1(1)
            '受信データ
            read_size = 7
            ReDim read_buff(read_size)

            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            '正常処理の後部分
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020), 5) = False Then Exit Sub
        End If
        
        'レンジ設定CH2ベーススケールを設定した個所の処理
        If chkCH2BaseScale.CheckState = 1 And Trim(txtCH2BaseScale.Text) <> "" Then
            '送信データ
            send_size = 18
            ' Writes the CH2 base scale value to start register 00 F4 with the ten-byte layout.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H0
            send_buff(3) = &HF4
            send_buff(4) = &H0
            send_buff(5) = &H5
            send_buff(6) = &HA
            ReDim Buf1(9)
            tmpRet = Trim(txtCH2BaseScale.Text)
            Rn2 = getDecimalPointFigures(tmpRet, 11)
            t_value = CType(tmpRet, Double)
            Double2Hex(t_value, Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            send_buff(9) = Buf1(2)
            send_buff(10) = Buf1(3)
            send_buff(11) = Buf1(4)
            send_buff(12) = Buf1(5)
            send_buff(13) = Buf1(6)
            send_buff(14) = Buf1(7)
            ReDim Buf1(1)
            Int16ToByte(Rn2, Buf1)
            send_buff(15) = Buf1(0)
            send_buff(16) = Buf1(1)

            '受信データ
            read_size = 7
            ReDim read_buff(read_size)

            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)

            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406), 5) = False Then Exit Sub

        End If

        'レンジ設定CH2フルスケールを設定した個所の処理
        If chkCH2FullScale.CheckState = 1 And Trim(txtCH2FullScale.Text) <> "" Then
            '送信データ
            send_size = 18
            ' Writes the CH2 full scale value to start register 01 00, with high byte 1 and low
            ' byte 0.
            ReDim send_buff(send_size)
            send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
            send_buff(1) = &H10
            send_buff(2) = &H1
            send_buff(3) = &H0
            send_buff(4) = &H0
            send_buff(5) = &H5
            send_buff(6) = &HA
            ReDim Buf1(9)
            tmpRet = Trim(txtCH2FullScale.Text)
            Rn2 = getDecimalPointFigures(tmpRet, 11)
            t_value = CType(tmpRet, Double)
            Double2Hex(t_value, Buf1)
            send_buff(7) = Buf1(0)
            send_buff(8) = Buf1(1)
            send_buff(9) = Buf1(2)
            send_buff(10) = Buf1(3)
            send_buff(11) = Buf1(4)
            send_buff(12) = Buf1(5)
            send_buff(13) = Buf1(6)
            send_buff(14) = Buf1(7)
            ReDim Buf1(1)
            Int16ToByte(Rn2, Buf1)
            send_buff(15) = Buf1(0)
            send_buff(16) = Buf1(1)

            '受信データ
            read_size = 7
            ReDim read_buff(read_size)

            '書込み処理
            blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)
            If Check_Ret(blnRtn, read_buff, My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020), 5) = False Then Exit Sub
        End If

        ' The flag makes ReadParameter_Click skip its own busy and restore steps and its status
        ' message. This method keeps control of the UI until the end.
        mblnWriteFlag = True

        'しないと誤動作
        ReadParameter_Click(ReadParameter, New System.EventArgs())

        ' This point is reached only if no Check_Ret returned False. After a cancelled step, the
        ' items already written are not undone, and the method has already returned.
        mblnWriteFlag = False
        modifyStateButtonCtrl(Me, 1)
        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' gstrModbusErr is added to the completion message, so a communication error text set
        ' during the exchanges is still shown.
        MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4002) & " " & gstrModbusErr
    End Sub
    
    '========================================================================================
    '機能      :レンジ設定読み込み処理
    '
    '返り値    :なし
    '
    '機能説明  :レンジ設定についての設定されている値を読み込む
    '            ・レンジ設定単位選択
    '            ・レンジ設定タイプ
    '            ・レンジ設定フルスケール１
    '            ・レンジ設定フルスケール１単位
    '            ・レンジ設定出力上限
    '            ・レンジ設定出力下限
    '            ・レンジ設定バーンアウト
    '            ・レンジ設定バーンアウトタイマー
    '            ・レンジ設定CH1/CH2ベーススケール・フルスケール
    '
    '備考      :読み込み終了後バナーにメッセージを表示する。
    '            マルチドロップの場合、親機が異常であると
    '            子機へのコマンドを発行しないマルチドロップの
    '            仕様により子機での書込みが失敗していても
    '            正常終了のメッセージが出力されることになるので
    '            親機の通信エラーをチェックする必要がある。
    '========================================================================================
    Private Sub ReadParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadParameter.Click
        Dim blnRtn As Boolean
        Dim UnitSet As Boolean = False
        Dim getFirstFlg As Boolean = False
        Dim send_buff() As Byte
        Dim read_buff() As Byte
        Dim send_size As Short
        Dim read_size As Short
        Dim intReadPoint As Integer
        Dim d_val As Double
        Dim g_Range_Kind As Integer
        Dim rangeKind As String


        Dim Err_Chk As Short

        Err_Chk = 0

        ' checkRangeTab runs here as well, so a read started from the write path can also stop at
        ' this check.
        If checkRangeTab(Me, Err_Chk) = False Then
            Exit Sub
        End If

        ' The UI steps run only for a direct button click. During the write's read-back,
        ' SetParameter_Click already holds the busy state.
        If mblnWriteFlag = False Then
            modifyStateButtonCtrl(Me, 0)
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4012)
        End If


        ' On failure, the UI is restored here even when called from SetParameter_Click, which then
        ' carries on with its own closing steps.
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3950)

            Exit Sub
        End If

        '―――――――――― レンジ設定単位を読み込む個所の処理 ――――――――――

        send_size = 7
        ' A Modbus read-holding-registers frame (function 3) starting at register 00 DC for 0x23 =
        ' 35 registers. That is 70 data bytes, read into read_buff from index 3 up to index 72.
        ReDim send_buff(send_size)
        send_buff(0) = CType(gstrCommStaitionNo, Short) '(ﾕｰｻﾞｰ設定)
        send_buff(1) = &H3
        send_buff(2) = &H0
        send_buff(3) = &HDC
        send_buff(4) = &H0
        send_buff(5) = &H23
        '受信データ
        read_size = 74
        ReDim read_buff(read_size)

        blnRtn = execProcess(send_buff, send_size, read_buff, read_size, 0)

        ' If the exchange fails, no field is changed and no message box appears. Only the status
        ' bar shows the result together with gstrModbusErr.
        If blnRtn Then


            ' Only checked items overwrite their controls. Unchecked items keep whatever text they
            ' had.
            If chkCH1BaseScale.CheckState = 1 Then
                ' Each scale field is an 8-byte double followed by a 16-bit figure count. For CH1
                ' base these are bytes 3–10 and 11–12. The next field starts at 15, so bytes
                ' 13–14, 25–26, 37–38 and 49–50 are not read.
                intReadPoint = 3
                getDouble(read_buff, intReadPoint, 8, d_val)

                ' intReadPoint is reused from the start offset for the figure count, which
                ' setDecimalPoint applies to the double to build the text.
                intReadPoint = ByteToInt16(read_buff(11), read_buff(12))
                txtCH1BaseScale.Text = setDecimalPoint(d_val, intReadPoint)
            End If

            If chkCH1FullScale.CheckState = 1 Then
                intReadPoint = 15
                getDouble(read_buff, intReadPoint, 8, d_val)

                intReadPoint = ByteToInt16(read_buff(23), read_buff(24))
                txtCH1FullScale.Text = setDecimalPoint(d_val, intReadPoint)
            End If

            If chkCH2BaseScale.CheckState = 1 Then
                intReadPoint = 27
                getDouble(read_buff, intReadPoint, 8, d_val)

                intReadPoint = ByteToInt16(read_buff(35), read_buff(36))
                txtCH2BaseScale.Text = setDecimalPoint(d_val, intReadPoint)
            End If

            If chkCH2FullScale.CheckState = 1 Then
                intReadPoint = 39
                getDouble(read_buff, intReadPoint, 8, d_val)

                intReadPoint = ByteToInt16(read_buff(47), read_buff(48))
                txtCH2FullScale.Text = setDecimalPoint(d_val, intReadPoint)
            End If

            ' The range-kind word at bytes 51–52 is decoded even when UNIT_SYSTEM is unchecked.
            ' The FULL_SCALE1 block below also needs it through g_Range_Kind.
            intReadPoint = ByteToInt16(read_buff(51), read_buff(52))
            g_Range_Kind = intReadPoint

            If UNIT_SYSTEM.CheckState = 1 Then
                ' A device value outside 0..Items.Count-1 makes the combo box throw
                ' ArgumentOutOfRangeException. The same applies to the type and burnout combos
                ' below.
                UNIT_SYSTEMCombo.SelectedIndex = intReadPoint
                gintRangeKind = intReadPoint

                ' UnitSet makes getSystemUnit run at most once per read, even when both the unit
                ' and full-scale items are checked.
                If UnitSet = False Then
                    getSystemUnit()

                    UnitSet = True
                End If

                gintRangeKind = g_Range_Kind

                get6Unit()

                ' The label is changed here only when the full scale text is empty. Otherwise the
                ' FULL_SCALE1 block, if checked, sets it just after.
                If FULL_SCALE1Text.Text = "" Then
                    rangeKind = getRangeKindUnit(gintRangeKind)
                    Label2(7).Text = "[" & rangeKind & "]"
                End If
            End If

            If TypeCheck.CheckState = 1 Then
                ' The type index is read from bytes 53–54.
                intReadPoint = ByteToInt16(read_buff(53), read_buff(54))
                TypeCheckCombo.SelectedIndex = intReadPoint
            End If

            ' Full scale 1 uses the same 8-plus-2 layout at bytes 55–62 and 63–64. Its unit label
            ' is always rebuilt from the range kind just read.
            If FULL_SCALE1.CheckState = 1 Then
                intReadPoint = 55
                getDouble(read_buff, intReadPoint, 8, d_val)

                intReadPoint = ByteToInt16(read_buff(63), read_buff(64))
                FULL_SCALE1Text.Text = setDecimalPoint(d_val, intReadPoint)

                If UnitSet = False Then
                    getSystemUnit()

                    UnitSet = True
                End If

                gintRangeKind = g_Range_Kind
                get6Unit()
                rangeKind = getRangeKindUnit(gintRangeKind)

                Label2(7).Text = "[" & rangeKind & "]"
            End If

            If OUTPUT_LIMIT_Low.CheckState = 1 Then
                ' The limits are plain 16-bit integers, with the lower limit at bytes 65–66 and
                ' the upper at 67–68, and are shown without decimal formatting.
                intReadPoint = ByteToInt16(read_buff(65), read_buff(66))
                OUTPUT_LIMIT_LowText.Text = CType(intReadPoint, String)
            End If

            If OUTPUT_LIMIT_High.CheckState = 1 Then
                intReadPoint = ByteToInt16(read_buff(67), read_buff(68))
                OUTPUT_LIMIT_HighText.Text = CType(intReadPoint, String)
            End If

            If OUTPUT_BURNOUT.CheckState = 1 Then
                intReadPoint = ByteToInt16(read_buff(69), read_buff(70))
                OUTPUT_BURNOUTCombo.SelectedIndex = intReadPoint
            End If

            If BURNOUT_TIMER.CheckState = 1 Then
                ' The burnout timer word at bytes 71–72 is the last word of the 70-byte data area.
                intReadPoint = ByteToInt16(read_buff(71), read_buff(72))
                BURNOUT_TIMERText.Text = CType(intReadPoint, String)
            End If

        End If
        ' For a direct click, this unlocks the UI again. In the write path, SetParameter_Click
        ' does it after this method returns.
        If mblnWriteFlag = False Then
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4022) & " " & gstrModbusErr
        End If
    End Sub

    '========================================================================================
    '機能      :この設定を保存
    '
    '返り値    :なし
    '
    '機能説明  :フラッシュROMへ書き込み
    '
    '備考      :
    '========================================================================================

    Private Sub SaveParameter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SaveParameter.Click
        Dim blnRtn As Boolean

        ' Unlike the write and read handlers, saving runs no checkRangeTab or Device_Open step
        ' here. It locks the UI and calls execWriteSetting directly.
        modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4030)

        blnRtn = execWriteSetting()
        ' A failure shows a critical message box. Either way, the UI is unlocked and the status
        ' bar is updated afterwards.
        If blnRtn = False Then
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3960), MsgBoxStyle.Critical, MSG_TITLE)
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If

        modifyStateButtonCtrl(Me, 1)

        ' The status bar always gets the completion text plus gstrModbusErr, whether the save
        ' failed or not.
        MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4040) & " " & gstrModbusErr
    End Sub

    '有効なデータかどうかを判断する
    Private Function checkForm() As Boolean
        ' Collects every failing item into one message instead of stopping at the first. It
        ' returns False if any item fails.
        Dim tmpBuf As String
        Dim tmpText As String
        Dim tmpLen As Integer

        checkForm = True
        ' The message starts with a header line and a blank line; each failing item then adds one
        ' line.
        tmpBuf = My.Resources.ResourceManager.GetString("str" & BASE + 3925) & vbCrLf & vbCrLf

        ' An item is checked only when its check box is checked, which is the same rule
        ' SetParameter_Click uses to decide what to send.
        If UNIT_SYSTEM.CheckState = 1 Then
            If UNIT_SYSTEMCombo.SelectedIndex < 0 Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 1900) & vbCrLf
                checkForm = False
            End If
        End If
        If TypeCheck.CheckState = 1 Then
            If TypeCheckCombo.SelectedIndex < 0 Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 2690) & vbCrLf
                checkForm = False
            End If
        End If
        If FULL_SCALE1.CheckState = 1 Then
            tmpText = Trim(FULL_SCALE1Text.Text)
            tmpLen = Len(tmpText)
            ' Here any nonzero chkNumeric result counts as invalid and adds the item's caption
            ' text to the message.
            If chkNumeric(tmpText, tmpLen) Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 1030) & vbCrLf
                checkForm = False
            End If
        End If

        If OUTPUT_BURNOUT.CheckState = 1 Then
            If OUTPUT_BURNOUTCombo.SelectedIndex < 0 Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 911) & vbCrLf
                checkForm = False
            End If
        End If
        If BURNOUT_TIMER.CheckState = 1 Then
            tmpText = Trim(BURNOUT_TIMERText.Text)
            tmpLen = Len(tmpText)
            If chkNumeric(tmpText, tmpLen) Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 920) & vbCrLf
                checkForm = False
            End If
        End If
        If OUTPUT_LIMIT_High.CheckState = 1 Then
            tmpText = Trim(OUTPUT_LIMIT_HighText.Text)
            tmpLen = Len(tmpText)
            If chkNumeric(tmpText, tmpLen) Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 1480) & vbCrLf
                checkForm = False
            End If
        End If
        If OUTPUT_LIMIT_Low.CheckState = 1 Then
            tmpText = Trim(OUTPUT_LIMIT_LowText.Text)
            tmpLen = Len(tmpText)
            If chkNumeric(tmpText, tmpLen) Then
                tmpBuf = tmpBuf & My.Resources.ResourceManager.GetString("str" & BASE + 1470) & vbCrLf
                checkForm = False
            End If
        End If

        ' The message box appears once, and only when at least one item failed.
        If checkForm Then
            tmpBuf = ""
        Else
            MsgBox(tmpBuf, MsgBoxStyle.Exclamation)
        End If
    End Function

    ''' <summary>
    ''' Copies every control into gtRenge_Settei_Disp as trimmed strings, whether or not its item is
    ''' checked, so SetteiHannei can restore the whole screen.
    ''' </summary>
    Sub Taihi_Form2()
        'レンジ設定単位選択
        gtRenge_Settei_Disp.Renji.Unit.sData = Trim(UNIT_SYSTEMCombo.SelectedIndex)
        'レンジ設定タイプ
        gtRenge_Settei_Disp.Renji.Type.sData = Trim(TypeCheckCombo.SelectedIndex)
        'レンジ設定フルスケール１
        gtRenge_Settei_Disp.Renji.FullScale1.sData = Trim(FULL_SCALE1Text.Text)
        ' The unit label is stored as displayed, with brackets, and SetteiHannei shows it back
        ' unchanged unless it is "0".
        gtRenge_Settei_Disp.Renji.FullScale1.sUnit = Trim(Label2(7).Text)
        'レンジ設定出力バーンアウト
        gtRenge_Settei_Disp.Renji.Burnout.sData = Trim(OUTPUT_BURNOUTCombo.SelectedIndex)
        'レンジ設定バーンアウトタイマー
        gtRenge_Settei_Disp.Renji.BURNOUT_TIMER.sData = Trim(BURNOUT_TIMERText.Text)
        'レンジ設定出力上限
        gtRenge_Settei_Disp.Renji.Syutsu_Jogen.sData = Trim(OUTPUT_LIMIT_HighText.Text)
        'レンジ設定出力下限
        gtRenge_Settei_Disp.Renji.Syutsu_Kagen.sData = Trim(OUTPUT_LIMIT_LowText.Text)

        'レンジ設定CH1ベーススケール
        gtRenge_Settei_Disp.InputRange.CH1_BaseScale.sData = Trim(txtCH1BaseScale.Text)
        'レンジ設定CH1フルスケール
        gtRenge_Settei_Disp.InputRange.CH1_FullScale.sData = Trim(txtCH1FullScale.Text)
        'レンジ設定CH2ベーススケール
        gtRenge_Settei_Disp.InputRange.CH2_BaseScale.sData = Trim(txtCH2BaseScale.Text)
        'レンジ設定CH2フルスケール
        gtRenge_Settei_Disp.InputRange.CH2_FullScale.sData = Trim(txtCH2FullScale.Text)

    End Sub
    
    ''' <summary>
    ''' Closing is cancelled while gblnUnderComm is set, so an exchange in progress cannot lose its
    ''' window.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '親機通信中は終了不可
        If gblnUnderComm Then
            e.Cancel = True
        Else
            ' On a permitted close, this resets the parent's range button to the system control
            ' colour and saves the displayed values, the same way deactivation does.
            MDIForm1.CmdRange.BackColor = System.Drawing.SystemColors.Control
            Taihi_Form2()
        End If

    End Sub

    
    '通信関数結果チェック(true:エラーなし false:エラーあり)
    Private Function Check_Ret(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer) As Boolean

        '正常処理
        Check_Ret = True
        ' Returns True unless a failure prompt is answered with Cancel. Answering OK lets
        ' SetParameter_Click go on with the next checked item.
        If blnRtn = True Then
            ' checkWriteWordCount is given the reply and the expected register count, which is 1
            ' for the single-word items and 5 for the double-plus-count items.
            If checkWriteWordCount(bytResponseMsg, WordSize) = False Then
                Dim tmpStr As String
                Dim Msgresult As Integer
                tmpStr = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf
                tmpStr = tmpStr & My.Resources.ResourceManager.GetString("str" & BASE + 4170)
                Msgresult = MsgBox(tmpStr, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                If Msgresult = MsgBoxResult.Cancel Then
                    ' Control_Switch(True, ...) unlocks the buttons, resets the cursor and writes
                    ' the status text. This takes the place of the closing steps
                    ' SetParameter_Click skips when it returns early.
                    Control_Switch(True, 4002)
                    Check_Ret = False
                    Device_Close()
                    Exit Function

                End If

                ' Answering OK to a bad-reply prompt still returns True, so the write sequence
                ' carries on.
                Exit Function
            End If
        ElseIf blnRtn = False Then
            ' A failed exchange gets the same OK/Cancel prompt and the same cancel handling as a
            ' bad reply.
            Dim tmpStr As String
            Dim Msgresult As Integer
            tmpStr = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf
            tmpStr = tmpStr & My.Resources.ResourceManager.GetString("str" & BASE + 4170)
            Msgresult = MsgBox(tmpStr, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
            If Msgresult = MsgBoxResult.Cancel Then
                Control_Switch(True, 4002)
                Check_Ret = False
                Device_Close()
                Exit Function

            End If
        End If
    End Function

    '通信関数結果チェック6(true:エラーなし false:エラーあり)
    Private Function Check_Ret6(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer, ByRef UintFlg As Short) As Boolean
        ' Msg6 is an Object, so the comparison with MsgBoxResult.Cancel is late-bound under Option
        ' Strict Off.
        Dim Msg6 As Object
        '正常処理
        Check_Ret6 = True

        If blnRtn = True Then
            ' Works like Check_Ret, but the reply is checked with checkWriteWord, which also
            ' receives UintFlg.
            If checkWriteWord(bytResponseMsg, UintFlg, WordSize) = False Then
                Dim tmpStr6 As String
                tmpStr6 = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf
                tmpStr6 = tmpStr6 & My.Resources.ResourceManager.GetString("str" & BASE + 4170)
                Msg6 = MsgBox(tmpStr6, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
                If Msg6 = MsgBoxResult.Cancel Then
                    Control_Switch(True, 4002)
                    Check_Ret6 = False
                    Device_Close()
                    Exit Function

                End If

                Exit Function
            End If
        ElseIf blnRtn = False Then
            Dim tmpStr6 As String
            tmpStr6 = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf
            tmpStr6 = tmpStr6 & My.Resources.ResourceManager.GetString("str" & BASE + 4170)
            Msg6 = MsgBox(tmpStr6, MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, MSG_TITLE)
            ' Here Device_Close runs before the result is set to False; the order does not change
            ' what the caller gets back.
            If Msg6 = MsgBoxResult.Cancel Then
                Control_Switch(True, 4002)
                Device_Close()
                Check_Ret6 = False
                Exit Function

            End If
        End If
    End Function

    '****************************************************************************************
    '機能      :各種ボタンの制御
    '
    '返り値    :なし
    '
    '機能説明  :必要なタイミングでのボタンの制御を行う
    '
    '備考      :引数Switch値の意味は以下のとおり
    '           [ False ]       [ True]    
    '             通信処理中   通信処理完了
    '****************************************************************************************
    Private Function Control_Switch(ByRef Switcher As Boolean, ByRef MesNum As Short)
        ' Declared without a return type, so it returns Object. It is set to an empty string, and
        ' the callers shown here ignore it.
        Control_Switch = ""

        ' False marks communication as starting: the buttons lock, a wait cursor is shown, and the
        ' status bar shows resource BASE + MesNum.
        If Switcher = False Then '通信処理中
            modifyStateButtonCtrl(Me, 0)
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + MesNum)
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Else '通信処理完了
            ' True marks communication as finished and appends gstrModbusErr to the message.
            ' Check_Ret passes 4002, the same resource SetParameter_Click uses when it finishes.
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & BASE + MesNum) & " " & gstrModbusErr
        End If
    End Function


    '========================================================================================
    '機能      :初期化
    '
    '返り値    :なし
    '
    '機能説明  :オブジェクトの初期化を行う。
    '
    '備考      :
    '========================================================================================
    Private Sub C04_RANGE_FrmInit()

        ' Every caption comes from resources keyed by "str" & (BASE + n), so the displayed
        ' language follows BASE.
        Me.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1170)

        With Me
            .SaveParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
            .ReadParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
            .SetParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
            .Frame8(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 5400)
            .fraInRange.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5401)
            .UNIT_SYSTEM.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5001)
            .TypeCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 820)

            .OUTPUT_LIMIT_High.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1480)
            .OUTPUT_LIMIT_Low.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1470)
            .OUTPUT_BURNOUT.Text = My.Resources.ResourceManager.GetString("str" & BASE + 910)
            .FULL_SCALE1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1020)
            .BURNOUT_TIMER.Text = My.Resources.ResourceManager.GetString("str" & BASE + 920)

            ' The channel captions join a shared prefix, the channel digit and the base or
            ' full-scale text. Check_Ret messages in SetParameter_Click are built the same way.
            .chkCH1BaseScale.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406)
            .chkCH1FullScale.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "1 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020)
            .chkCH2BaseScale.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 5406)
            .chkCH2FullScale.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5002) & "2 " & My.Resources.ResourceManager.GetString("str" & BASE + 1020)

            .Label2(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
            .Label2(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
            .Label3(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 100)
        End With

        ' Runs again here after Load's call, before Label2(7) is rebuilt from gintRangeKind.
        SubGetUnit(UNIT_FLAG)
        ' This overwrites the unit label that SetteiHannei restored just before, so after loading
        ' the label reflects gintRangeKind.
        Label2(7).Text = "[" & getRangeKindUnit(gintRangeKind) & "]"

        ' Both UNIT_FLAG branches set the same limits: 11 characters for the scale values, which
        ' matches the limit passed to getDecimalPointFigures, and 3 for the output limits and the
        ' burnout timer.
        If UNIT_FLAG = 0 Then
            'Ｔコレクタ
            Me.FULL_SCALE1Text.MaxLength = 11
            Me.OUTPUT_LIMIT_HighText.MaxLength = 3
            Me.OUTPUT_LIMIT_LowText.MaxLength = 3
            Me.BURNOUT_TIMERText.MaxLength = 3

            Me.txtCH1BaseScale.MaxLength = 11
            Me.txtCH1FullScale.MaxLength = 11
            Me.txtCH2BaseScale.MaxLength = 11
            Me.txtCH2FullScale.MaxLength = 11
        Else
            'ALKTかオーブン
            Me.FULL_SCALE1Text.MaxLength = 11
            Me.OUTPUT_LIMIT_HighText.MaxLength = 3
            Me.OUTPUT_LIMIT_LowText.MaxLength = 3
            Me.BURNOUT_TIMERText.MaxLength = 3

            Me.txtCH1BaseScale.MaxLength = 11
            Me.txtCH1FullScale.MaxLength = 11
            Me.txtCH2BaseScale.MaxLength = 11
            Me.txtCH2FullScale.MaxLength = 11
        End If


    End Sub

End Class

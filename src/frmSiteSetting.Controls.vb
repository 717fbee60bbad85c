' Reads site-setting registers from the connected device and shows them on the form, tracks which
' of 32 sites is selected, and handles failed write replies. ReadParameter3_Click opens the link
' and sends two Modbus read-holding-registers requests through execProcess. It fills only the unit
' combos and text boxes whose check boxes are ticked, and copies the unit indices into shared
' globals. The option-button handler turns the clicked button into G_Site_Num, which
' Set_Site_Change then uses to pick a row in one of two 16-row grids. Check_Ret and Check_Ret6 let
' the user cancel after a failed write, using Control_Switch to re-enable controls before closing
' the device, while Combo_Change rebuilds the unit lists for a chosen unit system.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports C1.Win.C1Chart
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form
#Region "Control"
	
	
	''' <summary>
	''' Reads two register blocks from the current station: five unit indices, then four 8-byte
	''' values (damping, zero, span, low-flow cut). Each value is applied only when its check box is
	''' ticked, so unticked fields keep what they showed before.
	''' </summary>
	Private Sub ReadParameter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadParameter3.Click
		
		Dim bytSendMsg() As Byte
		Dim bytResponseMsg() As Byte
        Dim intEndid As Short
        Dim sngWork As Double
        Dim iItemCount As Short
        Dim sMessage As String = ""
        Dim msg As String
        Dim blnUnitFlag As Boolean = False
        Dim sMESSAGE1 As String = ""
        Dim intCols As Short
        Dim slave_Num As Short
        Dim WordSize As Short
        Dim blnRet As Boolean
        Dim intRtn As Integer
        Dim i As Short
        Dim j As Short
        Dim k As Short
        Dim index As Short
		
		' When the site tab check fails, the handler stops before any communication, and buttons
		' are re-enabled only when a continuous read is in progress.
		If checkSiteTab(Me, 2) = False Then
			If Continue_Read = True Then
				Call modifyStateButtonCtrl(Me, 1)
			End If
			Exit Sub
		End If
		
		' When mblnWriteFlag is set, the button state, cursor and status bar are not changed here,
		' either at the start or at the end.
		If mblnWriteFlag = False Then
			Call modifyStateButtonCtrl(Me, 0)
			
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7566))
		End If
		
		'通信オープン
		If Device_Open() = False Then
			' 通信エラー
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            ' On a failed open, the buttons and cursor are restored, and the status bar repeats
            ' the same error text the message box showed.
            Call modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
        Else
            ' blnUnitFlag is a local that starts False, so getSystemUnit runs here on every click
            ' that opens the device, and the later checks in this handler find it already True.
            If blnUnitFlag = False Then
                'ｼｽﾃﾑﾕﾆｯﾄ追加
                Call getSystemUnit()
                blnUnitFlag = True
            End If
            '設備データ テーブル6 
            slave_Num = 7
            ' ReDim(7) gives an 8-byte frame, of which only the first six bytes are set here:
            ' station, function 3 (read holding registers), start address 0x02E0 high/low, and a
            ' register count of 6.
            ReDim bytSendMsg(slave_Num)
            ' The station number is held as a string, so it must parse to a value from 0 to 255 or
            ' the conversion throws.
            bytSendMsg(0) = CByte(CShort(gstrCommStaitionNo))
            bytSendMsg(1) = &H3

            bytSendMsg(2) = &H2
            bytSendMsg(3) = &HE0
            bytSendMsg(4) = &H0
            bytSendMsg(5) = 6
            ' The reply buffer holds 17 bytes: a 3-byte header (station, function, byte count), 12
            ' data bytes for the six registers at indices 3–14, and two trailing bytes.
            intEndid = 16
            ReDim bytResponseMsg(intEndid)
            blnRet = execProcess(bytSendMsg, slave_Num, bytResponseMsg, intEndid, 0)
            ' If the read fails, nothing is updated from this block, and the final status text
            ' carries gstrModbusErr.
            If blnRet = True Then
                If chkRyuryoUnit.CheckState = 1 Then
                    cmbRyuryoUnit.Items.Clear()
                    If UNIT_FLAG = 0 Then
                        fmSite_max_Cnt = fm6_RyuUnit_MTab(0)
                    Else
                        fmSite_max_Cnt = fm6_RyuUnit_ITab(0)
                    End If
                    For fmSite_Num = 1 To fmSite_max_Cnt
                        If UNIT_FLAG = 0 Then
                            cmbRyuryoUnit.Items.Add((fm6_RyuUnit_MTab(fmSite_Num)))
                        Else
                            cmbRyuryoUnit.Items.Add((fm6_RyuUnit_ITab(fmSite_Num)))
                        End If
                    Next fmSite_Num
                    ' Each register is two bytes, so register k of the reply sits at bytes 3+2k
                    ' and 4+2k; the value is used directly as the combo index and must be within
                    ' the list just built.
                    intRtn = ByteToInt16(bytResponseMsg(3), bytResponseMsg(4))
                    cmbRyuryoUnit.SelectedIndex = intRtn
                    gintRyuryoUnit = intRtn
                End If
                If chkRyuryoSekisan.CheckState = 1 Then
                    cmbRyuryoSekisan.Items.Clear()
                    If UNIT_FLAG = 0 Then
                        fmSite_max_Cnt = fm6_RyuSeki_MTab(0)
                    Else
                        fmSite_max_Cnt = fm6_RyuSeki_ITab(0)
                    End If
                    For fmSite_Num = 1 To fmSite_max_Cnt
                        If UNIT_FLAG = 0 Then
                            cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_MTab(fmSite_Num)))
                        Else
                            cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_ITab(fmSite_Num)))
                        End If
                    Next fmSite_Num
                    intRtn = ByteToInt16(bytResponseMsg(5), bytResponseMsg(6))
                    ' With UNIT_FLAG 0, a device value of 8 is shown as the first entry; for
                    ' example, a reply of 8 gives SelectedIndex 0 and gintSekisanUnit 0.
                    If UNIT_FLAG = 0 And intRtn = 8 Then
                        gintSekisanUnit = 0
                        cmbRyuryoSekisan.SelectedIndex = 0
                    Else
                        cmbRyuryoSekisan.SelectedIndex = intRtn
                    End If
                    ' The global is taken from the combo rather than the raw reply, so the
                    ' remapping of 8 to 0 reaches gintSekisanUnit as well.
                    gintSekisanUnit = cmbRyuryoSekisan.SelectedIndex
                End If
                If chkTemp.CheckState = 1 Then
                    cmbTemp.Items.Clear()
                    If UNIT_FLAG = 0 Then
                        fmSite_max_Cnt = fm6_Temp_MTab(0)
                    Else
                        fmSite_max_Cnt = fm6_Temp_ITab(0)
                    End If
                    For fmSite_Num = 1 To fmSite_max_Cnt
                        If UNIT_FLAG = 0 Then
                            cmbTemp.Items.Add((fm6_Temp_MTab(fmSite_Num)))
                        Else
                            cmbTemp.Items.Add((fm6_Temp_ITab(fmSite_Num)))
                        End If
                    Next fmSite_Num
                    intRtn = ByteToInt16(bytResponseMsg(7), bytResponseMsg(8))
                    cmbTemp.SelectedIndex = intRtn
                    gintTempUnit = intRtn
                End If
                ' The heat flow and heat total combos are not rebuilt here, so they must already
                ' contain enough items for the index read from the device.
                If chkNetsuRyuryo.CheckState = 1 Then

                    intRtn = ByteToInt16(bytResponseMsg(9), bytResponseMsg(10))
                    cmbNetsuRyuryo.SelectedIndex = intRtn
                    gintNRyuryoUnit = intRtn
                End If
                If chkNetsuSekisan.CheckState = 1 Then
                    intRtn = ByteToInt16(bytResponseMsg(11), bytResponseMsg(12))
                    cmbNetsuSekisan.SelectedIndex = intRtn
                    gintNSekisanUnit = intRtn
                End If
            End If
            ' 設備データ
            slave_Num = 7
            ReDim bytSendMsg(slave_Num)
            bytSendMsg(0) = CByte(CShort(gstrCommStaitionNo))
            bytSendMsg(1) = &H3

            bytSendMsg(2) = &H2
            bytSendMsg(3) = &HEC
            bytSendMsg(4) = &H0
            bytSendMsg(5) = &H10
            ' The second request reads 16 registers from 0x02EC, which is 32 data bytes, so the
            ' buffer is 37 bytes: 3 header bytes, 32 data bytes and 2 trailing bytes.
            intEndid = 36
            ReDim bytResponseMsg(intEndid)
            blnRet = execProcess(bytSendMsg, slave_Num, bytResponseMsg, intEndid, 0)
            If blnRet = True Then
                If DAMPING.CheckState = CheckState.Checked Then
                    ' Every getDouble call here gets start byte then length 8 as its second and
                    ' third arguments. The starts are 3, 11, 19 and 27, so the four values lie
                    ' back to back in the 32-byte payload.
                    WordSize = 3
                    i = 8
                    getDouble(bytResponseMsg, WordSize, i, sngWork)
                    ' The value is first cut to one decimal by FncRoundDown, and the "0.0" format
                    ' then always shows exactly one decimal place.
                    DAMPINGText.Text = VB6.Format(FncRoundDown(sngWork, 1), "0.0")
                End If
                If ZERO.CheckState = CheckState.Checked Then
                    i = 11
                    WordSize = 8
                    getDouble(bytResponseMsg, i, WordSize, sngWork)
                    ZEROText.Text = VB6.Format(FncRoundDown(sngWork, 3), "0.000")
                    If blnUnitFlag = False Then
                        'ｼｽﾃﾑﾕﾆｯﾄ追加
                        Call getSystemUnit()
                        blnUnitFlag = True
                    End If
                    ' The bracketed unit label next to the zero value is refreshed from
                    ' getRyusokuUnit, which depends on the system unit loaded above.
                    Label2.Item(12).Text = "[" & getRyusokuUnit() & "]"
                    ' The pending sData for the zero correction is emptied after a fresh read.
                    gtSiteSetting.Hosei.ZERO.sData = ""
                End If
                If SPAN.CheckState = CheckState.Checked Then
                    i = 19
                    WordSize = 8
                    getDouble(bytResponseMsg, i, WordSize, sngWork)
                    SPANText.Text = VB6.Format(FncRoundDown(sngWork, 2), "0.00")
                End If
                If LOW_FLOW_OUTPUT_CUT.CheckState = CheckState.Checked Then
                    i = 27
                    WordSize = 8
                    getDouble(bytResponseMsg, i, WordSize, sngWork)
                    LOW_FLOW_OUTPUT_CUTText.Text = VB6.Format(FncRoundDown(sngWork, 3), "0.000")
                    If blnUnitFlag = False Then
                        'ｼｽﾃﾑﾕﾆｯﾄ追加
                        Call getSystemUnit()
                        blnUnitFlag = True
                    End If
                    Label2.Item(9).Text = "[" & getRyusokuUnit() & "]"
                    gtSiteSetting.DmpCut.Ryuryo_Cut.sData = ""
                End If
            End If
            ' Outside a write, the controls are re-enabled and the status bar shows completion
            ' followed by any Modbus error text from the reads above.
            If mblnWriteFlag = False Then
                Call modifyStateButtonCtrl(Me, 1)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7567)) & " " & gstrModbusErr
            End If
        End If


    End Sub
#End Region

#Region "Special Control"

    ''' <summary>
    ''' Shared handler for the 32 site option buttons. Option1–Option16 map to rows of
    ''' DataGridView1, and Option17–Option32 map to rows of DataGridView2.
    ''' </summary>
    Private Sub Option_CheckedChanged(sender As Object, e As EventArgs) Handles Option1.CheckedChanged, Option2.CheckedChanged, Option3.CheckedChanged, Option4.CheckedChanged, Option5.CheckedChanged, Option6.CheckedChanged, Option7.CheckedChanged, Option8.CheckedChanged, Option9.CheckedChanged, Option10.CheckedChanged, Option11.CheckedChanged, Option12.CheckedChanged, Option13.CheckedChanged, Option14.CheckedChanged, Option15.CheckedChanged, Option16.CheckedChanged, Option17.CheckedChanged, Option18.CheckedChanged, Option19.CheckedChanged, Option20.CheckedChanged, Option21.CheckedChanged, Option22.CheckedChanged, Option23.CheckedChanged, Option24.CheckedChanged, Option25.CheckedChanged, Option26.CheckedChanged, Option27.CheckedChanged, Option28.CheckedChanged, Option29.CheckedChanged, Option30.CheckedChanged, Option31.CheckedChanged, Option32.CheckedChanged
        Dim i As Integer
		Dim ctl As Control
        Dim Tmp_OptionIdx As Integer

        ctl = CType(sender, System.Windows.Forms.RadioButton)
        ' The site number is taken from the button's name. A name not in the list leaves
        ' G_Site_Num at its previous value.
        If ctl.Name = "Option1" Then
            G_Site_Num = 1
        ElseIf ctl.Name = "Option2" Then 
            G_Site_Num = 2
        ElseIf ctl.Name = "Option2" Then
            G_Site_Num = 2
        ElseIf ctl.Name = "Option3" Then
            G_Site_Num = 3
        ElseIf ctl.Name = "Option4" Then
            G_Site_Num = 4
        ElseIf ctl.Name = "Option5" Then
            G_Site_Num = 5
        ElseIf ctl.Name = "Option6" Then
            G_Site_Num = 6
        ElseIf ctl.Name = "Option7" Then
            G_Site_Num = 7
        ElseIf ctl.Name = "Option8" Then
            G_Site_Num = 8
        ElseIf ctl.Name = "Option9" Then
            G_Site_Num = 9
        ElseIf ctl.Name = "Option10" Then
            G_Site_Num = 10
        ElseIf ctl.Name = "Option11" Then
            G_Site_Num = 11
        ElseIf ctl.Name = "Option12" Then
            G_Site_Num = 12
        ElseIf ctl.Name = "Option13" Then
            G_Site_Num = 13
        ElseIf ctl.Name = "Option14" Then
            G_Site_Num = 14
        ElseIf ctl.Name = "Option15" Then
            G_Site_Num = 15
        ElseIf ctl.Name = "Option16" Then
            G_Site_Num = 16
        ElseIf ctl.Name = "Option17" Then
            G_Site_Num = 17
        ElseIf ctl.Name = "Option18" Then
            G_Site_Num = 18
        ElseIf ctl.Name = "Option19" Then
            G_Site_Num = 19
        ElseIf ctl.Name = "Option20" Then
            G_Site_Num = 20
        ElseIf ctl.Name = "Option21" Then
            G_Site_Num = 21
        ElseIf ctl.Name = "Option22" Then
            G_Site_Num = 22
        ElseIf ctl.Name = "Option23" Then
            G_Site_Num = 23
        ElseIf ctl.Name = "Option24" Then
            G_Site_Num = 24
        ElseIf ctl.Name = "Option25" Then
            G_Site_Num = 25
        ElseIf ctl.Name = "Option26" Then
            G_Site_Num = 26
        ElseIf ctl.Name = "Option27" Then
            G_Site_Num = 27
        ElseIf ctl.Name = "Option28" Then
            G_Site_Num = 28
        ElseIf ctl.Name = "Option29" Then
            G_Site_Num = 29
        ElseIf ctl.Name = "Option30" Then
            G_Site_Num = 30
        ElseIf ctl.Name = "Option31" Then
            G_Site_Num = 31
        ElseIf ctl.Name = "Option32" Then
            G_Site_Num = 32
        End If

        ' G_Site_Num is set on every event, but the grid selection and site name change only for
        ' the button that has focus.
        If ctl.Focused = True Then
            ' Rows 0–15 of both grids are deselected first, so each grid needs at least 16 rows.
            For i = 0 To 15
                DataGridView1.Rows(i).Selected = False
                DataGridView2.Rows(i).Selected = False
            Next i
            ' Sites 1–16 select row N-1 of the first grid, and higher numbers select row N-17 of
            ' the second grid; for example, site 20 selects row 3 of DataGridView2.
            If G_Site_Num > 0 And G_Site_Num <= 16 Then
                DataGridView1.Rows(G_Site_Num - 1).Selected = True
            Else
                DataGridView2.Rows(G_Site_Num - 17).Selected = True
            End If
            Call Set_Site_Change()
        End If
    End Sub

#End Region

#Region "Screen Change Methods"

    ''' <summary>
    ''' Always returns True. It copies column 1 of the selected site's row, taken from the same grid
    ''' split as the option handler, into txtSiteName.
    ''' </summary>
    Private Function Set_Site_Change()
        Set_Site_Change = True

        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            txtSiteName.Text = DataGridView1.Item(1, G_Site_Num - 1).Value
        Else
            txtSiteName.Text = DataGridView2.Item(1, G_Site_Num - 17).Value
        End If

    End Function
#End Region

#Region "Communication Methods"
    ' チェックボックス処理
    Private Function Check_Ret(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer) As Boolean
        ' Judges a write reply: success when execProcess succeeded and checkWriteWordCount accepts
        ' the reply for WordSize. On failure the user is asked whether to continue; OK returns
        ' True, and Cancel re-enables the controls, closes the device and returns False.
        Dim i As Integer
        Dim msg As String
        Dim Tmp_intHead As Short
        Dim Tmp_intEnd As Integer

        Check_Ret = True

        If blnRtn = True Then
            ' A transport success with a reply that fails the word-count check gets the same
            ' prompt as a transport failure.
            If checkWriteWordCount(bytResponseMsg, WordSize) = False Then
                msg = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
                msg = msg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                i = MsgBox(msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
                ' After Cancel, the controls have been restored through Control_Switch with
                ' message 7569, and the device has been closed before False is returned.
                If i = MsgBoxResult.Cancel Then
                    Call Control_Switch(True, 7569)   'コントロール操作許可

                    Check_Ret = False

                    'USBクローズ
                    Device_Close()
                    Exit Function
                Else
                End If
            Else
            End If
        Else
            msg = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
            msg = msg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
            i = MsgBox(msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
            If i = MsgBoxResult.Cancel Then
                Call Control_Switch(True, 7569)   'コントロール操作許可
                Check_Ret = False

                'USBクローズ
                Device_Close()
                Exit Function
            Else
            End If
        End If
    End Function

    ''' <summary>
    ''' エラーチェック
    ''' </summary>
    ''' <param name="blnRtn">execProcessの戻り値</param>
    Private Function Check_Ret6(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer, ByRef UintFlg As Short) As Boolean
        ' Same flow as Check_Ret, but the reply is validated with checkWriteWord using UintFlg as
        ' well as WordSize.
        Dim msg As String
        Dim TmpDlgRet As Object

        Check_Ret6 = True

        If blnRtn = True Then
            If checkWriteWord(bytResponseMsg, UintFlg, WordSize) = False Then
                msg = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
                msg = msg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                TmpDlgRet = MsgBox(msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
                If TmpDlgRet = MsgBoxResult.Cancel Then
                    Call Control_Switch(True, 7569)   'コントロール操作許可

                    Check_Ret6 = False

                    'USBクローズ
                    Device_Close()
                    Exit Function
                Else
                End If
            Else
            End If
        Else
            msg = MES & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
            msg = msg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
            TmpDlgRet = MsgBox(msg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
            If TmpDlgRet = MsgBoxResult.Cancel Then
                Call Control_Switch(True, 7569)   'コントロール操作許可
                'USBクローズ
                Device_Close()
                Check_Ret6 = False

                Exit Function
            Else
            End If
        End If
    End Function

    ' 測定開始ボタンの使用可否設定
    Private Function Control_Switch(ByRef Switcher As Boolean, ByRef MesNum As Short)
        ' Always returns an empty string. Switcher False disables the buttons, shows message
        ' BASE+MesNum and sets the wait cursor; True restores them and appends gstrModbusErr to
        ' the message.
        Control_Switch = ""
        ' For example, Control_Switch(True, 7569) re-enables the buttons and shows resource "str"
        ' & (BASE + 7569) followed by the last Modbus error text.
        If Switcher = False Then
            Call modifyStateButtonCtrl(Me, 0)

            StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + MesNum))

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Else
            Call modifyStateButtonCtrl(Me, 1)

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            StatusBar2.Items(0).Text = VB.Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + MesNum)) & " " & gstrModbusErr
        End If
    End Function

    '単位が変更された時の処理
    Private Function Combo_Change(ByRef UNIT_FLAG As Short)
        ' Rebuilds the flow unit, flow total and temperature combos for the given unit system
        ' while keeping each current index. The parameter UNIT_FLAG is used here instead of any
        ' outer value, and fmSite_max_Cnt and fmSite_Num are shared counters that get overwritten.
        Dim TmpNum As Short
        Dim RyuryoNum As Short
        Dim SekisanNum As Short
        Dim TempNum As Short

        Combo_Change = ""

        ' The index is saved before Clear and restored after refilling, so it must exist in the
        ' new list; -1, when nothing was selected, stays valid.
        TmpNum = cmbRyuryoUnit.SelectedIndex
        cmbRyuryoUnit.Items.Clear()
        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_RyuUnit_MTab(0)
        ElseIf UNIT_FLAG = 1 Then
            fmSite_max_Cnt = fm6_RyuUnit_ITab(0)
        End If
        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then
                cmbRyuryoUnit.Items.Add((fm6_RyuUnit_MTab(fmSite_Num)))
            ElseIf UNIT_FLAG = 1 Then
                cmbRyuryoUnit.Items.Add((fm6_RyuUnit_ITab(fmSite_Num)))
            End If
        Next fmSite_Num
        cmbRyuryoUnit.SelectedIndex = TmpNum

        ' The combo is enabled only when its check box is Checked and disabled when Unchecked, and
        ' an Indeterminate state leaves it as it was.
        If chkRyuryoUnit.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbRyuryoUnit.Enabled = True
        ElseIf chkRyuryoUnit.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            cmbRyuryoUnit.Enabled = False
        End If

        RyuryoNum = cmbRyuryoSekisan.SelectedIndex
        cmbRyuryoSekisan.Items.Clear()
        ' 積算流量単位
        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_RyuSeki_MTab(0)
        ElseIf UNIT_FLAG = 1 Then
            fmSite_max_Cnt = fm6_RyuSeki_ITab(0)
        End If
        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then
                cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_MTab(fmSite_Num)))
            ElseIf UNIT_FLAG = 1 Then
                cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_ITab(fmSite_Num)))
            End If
        Next fmSite_Num

        ' As in the read path, index 8 under UNIT_FLAG 0 falls back to the first entry of the flow
        ' total list.
        If UNIT_FLAG = 0 And RyuryoNum = 8 Then
            cmbRyuryoSekisan.SelectedIndex = 0
        Else
            cmbRyuryoSekisan.SelectedIndex = RyuryoNum
        End If

        If chkRyuryoSekisan.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbRyuryoSekisan.Enabled = True
        ElseIf chkRyuryoSekisan.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            cmbRyuryoSekisan.Enabled = False
        End If

        ' 温度単位
        TempNum = cmbTemp.SelectedIndex
        cmbTemp.Items.Clear()
        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_Temp_MTab(0)
        ElseIf UNIT_FLAG = 1 Then
            fmSite_max_Cnt = fm6_Temp_ITab(0)
        End If
        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then
                cmbTemp.Items.Add((fm6_Temp_MTab(fmSite_Num)))
            ElseIf UNIT_FLAG = 1 Then
                cmbTemp.Items.Add((fm6_Temp_ITab(fmSite_Num)))
            End If
        Next fmSite_Num
        ' The temperature selection is restored by index alone, so entry n in the new list
        ' replaces entry n in the old one.
        cmbTemp.SelectedIndex = TempNum

        If chkTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbTemp.Enabled = True
        ElseIf chkTemp.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            cmbTemp.Enabled = False
        End If

    End Function
#End Region
End Class

' Two-way dialogue between this settings form and a device's site table. Checking SPAN enables
' SPANText, whose contents must pass chkNumeric when checked and on leaving the box. Get_SiteList
' walks site slots 1 to 32, and Change_SiteName renames the site in G_Site_Num. Both use the same
' handshake on a site memory word: read it, write a command, check the echo, then poll for a ready
' value before handing over to the Set_/Get_ helpers. Device_Open must succeed first, buttons stay
' disabled during the exchange, and failure paths restore them and put gstrModbusErr in the status
' bar.
Option Strict Off
Option Explicit On
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only CheckState 1 (Checked) enables the box; 0 and 2 (Indeterminate) both fall to the Else
    ''' branch and disable it.
    ''' </summary>
    Private Sub SPAN_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SPAN.CheckStateChanged
        If SPAN.CheckState = 1 Then
            SPANText.Enabled = True
            If Not SPANText.Text = "" Then
                ' An empty box is not validated here, so checking SPAN with nothing typed
                ' succeeds. Any text is passed with its length to chkNumeric, whose result is kept
                ' in the form-wide rinf.
                rinf = chkNumeric((SPANText.Text), Len(SPANText.Text))
                ' A negative rinf is treated as invalid input: the whole text is selected so the
                ' next keystroke replaces it, a message is shown and focus is forced back.
                If rinf < 0 Then
                    SPANText.SelectionStart = 0
                    SPANText.SelectionLength = Len(SPANText.Text)
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)))
                    SPANText.Focus()
                    Exit Sub
                Else
                End If
            Else
            End If
        Else
            SPANText.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same check as in SPAN_CheckStateChanged, but it runs whenever the box loses focus, empty or
    ''' not and whatever the check state.
    ''' </summary>
    Private Sub SPANText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SPANText.Leave
        rinf = chkNumeric((SPANText.Text), Len(SPANText.Text))
        If rinf < 0 Then
            SPANText.SelectionStart = 0
            SPANText.SelectionLength = Len(SPANText.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)))
            SPANText.Focus()
            Exit Sub
        Else
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when all 32 slots are processed; every early exit leaves the default
    ''' False. Slots 1 to 16 map to DataGridView1 rows 0 to 15 and slots 17 to 32 to DataGridView2
    ''' rows 0 to 15, so slot 20 is DataGridView2 row 3.
    ''' </summary>
    Private Function Get_SiteList() As Boolean
        Dim c_vs As Byte() = New Byte(1) {}
        Dim vl_success As Boolean = False
        Dim vl_dat, byte_pos As Integer
        Dim li_lcv As Integer
        Dim ll_err As Boolean

        ' Buttons are disabled for the whole scan and are restored only on the St_Cancel path, on
        ' a failed open, or when Continue_Read is False.
        modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If Not Device_Open() Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            Exit Function
        End If

        frmWait.Show()

        ' The progress bar value follows the slot number, so its range must cover 1 to 32.
        For li_lcv = 1 To 32
            frmWait.pbWait.Value = li_lcv
            frmWait.Refresh()

            ' The Boolean result means the read worked. The code then treats vl_dat as filled by
            ' the call and tests it next.
            ll_err = Read_Site_Mem(vl_dat)
            If ll_err Then
                ' &HFFFF or &HFFFD are taken as idle states; any other value aborts the scan with
                ' an error message.
                If vl_dat = &HFFFF Or vl_dat = &HFFFD Then 'FFFF or FFFD
                    ' The slot number is written as the command. Comparing vl_dat with li_lcv
                    ' afterwards treats vl_dat as the echoed value, so a mismatch means the
                    ' address was not accepted.
                    ll_err = Write_Site_Mem(vl_dat, li_lcv)
                    If ll_err Then
                        If vl_dat = li_lcv Then
                            ' Polls up to five times, 100 ms apart, for &HFFFD before reading the
                            ' name, giving the device about half a second to get ready.
                            For byte_pos = 1 To 5
                                ll_err = Read_Site_Mem(vl_dat)
                                If ll_err Then
                                    If vl_dat = &HFFFD Then
                                        ' The message text passed in is built as prefix, slot
                                        ' number and suffix. A False result cancels the whole
                                        ' scan.
                                        If Not Get_SiteNAME(li_lcv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574))) Then
                                            GoTo St_Cancel
                                        End If
                                        Exit For
                                    Else
                                        Sleep(100) ' wait 1/10 second
                                    End If
                                Else
                                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly, MSG_TITLE)
                                    ll_err = Write_Site_Mem(vl_dat, 0)
                                    Control_Switch(True, 7569)
                                    GoTo St_Cancel
                                End If
                            Next byte_pos
                            ' A For loop left without Exit For ends with its counter one past the
                            ' limit. byte_pos = 6 therefore means &HFFFD never came back, and the
                            ' word is reset to 0 before moving on to the next slot.
                            If byte_pos = 6 Then
                                ll_err = Write_Site_Mem(vl_dat, 0)
                            End If
                        Else 'We did not set the MON_ADDRess properly
                            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly, MSG_TITLE)
                            ll_err = Write_Site_Mem(vl_dat, 0)
                            Control_Switch(True, 7569)
                            GoTo St_Cancel
                        End If
                    Else
                        ' A failed write is not fatal: the slot's name cell is blanked and the
                        ' loop continues with Set_SiteNUM for that slot.
                        If li_lcv > 0 And li_lcv <= 16 Then 'clear text
                            DataGridView1.Item(1, li_lcv - 1).Value = ""
                        Else
                            DataGridView2.Item(1, li_lcv - 17).Value = ""
                        End If
                        If Not (li_lcv > 0 And li_lcv < 33) Then
                            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly, MSG_TITLE)
                            ll_err = Write_Site_Mem(vl_dat, 0)
                            Control_Switch(True, 7569)
                            GoTo St_Cancel
                        End If
                    End If
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly, MSG_TITLE)
                    ll_err = Write_Site_Mem(vl_dat, 0)
                    Control_Switch(True, 7569)
                    GoTo St_Cancel
                End If
            Else
                ' A failed read resets the word to 0 and cancels without calling Control_Switch,
                ' unlike the other error branches.
                ll_err = Write_Site_Mem(vl_dat, 0)
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly, MSG_TITLE)
                GoTo St_Cancel
            End If

            ' Runs once per slot, after the name step, passing False as the last argument. On
            ' failure the function jumps to ExitHere, skipping the button and status bar updates
            ' made at St_Cancel.
            If Not Set_SiteNUM(li_lcv, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(li_lcv) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), False) Then
                GoTo ExitHere
            End If
        Next

        ' Buttons and the status bar are restored here only when Continue_Read is False; otherwise
        ' the form stays in its busy state.
        If Not Continue_Read Then
            modifyStateButtonCtrl(Me, 1)
            StatusBar2.Items.Item(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr
        End If

        Get_SiteList = True
        Exit Function

St_Cancel:
        ' Every aborted exchange lands here. The timestamp, a fixed message and gstrModbusErr go
        ' to the first status bar panel.
        modifyStateButtonCtrl(Me, 1)
        StatusBar2.Items.Item(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr

ExitHere:
        Exit Function
    End Function

    ''' <summary>
    ''' Renames the site in G_Site_Num in two handshake rounds: Set_SiteNUM selects the site, then
    ''' Set_SiteNAME writes the name. Only a successful Set_SiteNAME sets the True result.
    ''' </summary>
    Private Function Change_SiteName() As Boolean
        Dim c_vs As Byte() = New Byte(1) {}
        Dim vl_success As Boolean = False
        Dim vl_dat, ll_loop, ll_addr, ll_s As Integer
        Dim ll_err As Boolean
        Dim sName As String

        ' G_Site_Num is split across the two grids the same way as in Get_SiteList, so a value
        ' outside 1 to 32 would index outside the grids.
        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            sName = DataGridView1.Item(1, G_Site_Num - 1).Value
        Else
            sName = DataGridView2.Item(1, G_Site_Num - 17).Value
        End If
        ' Refuses to rename a slot whose current name cell is empty, so Get_SiteList must have
        ' filled the grid first.
        If sName = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(G_Site_Num) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7565)), MsgBoxStyle.OkOnly, MSG_TITLE)
            Exit Function
        End If

        If txtSiteName.Text = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7521)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7573)), MsgBoxStyle.OkOnly, MSG_TITLE)
            Exit Function
        End If

        ll_s = MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(G_Site_Num) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7563)), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
        ' MsgBox returns 2 (Cancel) when the user declines, and nothing has been sent to the
        ' device at that point.
        If ll_s = 2 Then Exit Function ' quit if they answer cancel

        modifyStateButtonCtrl(Me, 0)
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        If Not Device_Open() Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            GoTo ExitHere
        End If

        ' ll_addr is used only to build error messages.
        ll_addr = G_Site_Num

        ' Step 1 -- Clear out dedicated Toggle Bit
        ll_err = Read_Site_Mem(vl_dat)
        If ll_err Then
            If vl_dat = &HFFFF Then ' ffff
                ' Unlike the scan, this exchange requires exactly &HFFFF and writes the fixed
                ' command &H8011 instead of the site number. The echo of &H8011 must come back
                ' before polling.
                ll_err = Write_Site_Mem(vl_dat, &H8011) ' eeprom at Site G_Site_Num
                If ll_err Then
                    If vl_dat = &H8011 Then ' 8011
                        ' Waits for &HFFFC up to five times, one second apart, so a slow device
                        ' has about five seconds.
                        For ll_loop = 1 To 5
                            ll_err = Read_Site_Mem(vl_dat)
                            If ll_err Then
                                If vl_dat = &HFFFC Then ' fffc
                                    ' Passes True as the last argument, where Get_SiteList passes
                                    ' False.
                                    If Not Set_SiteNUM(G_Site_Num, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(G_Site_Num) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), True) Then GoTo St_Cancel
                                    Exit For
                                Else
                                    Sleep(1000)
                                End If
                            Else
                                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                                ll_err = Write_Site_Mem(vl_dat, 0)
                                Control_Switch(True, 7569)
                                GoTo St_Cancel
                            End If
                        Next
                        ' ll_loop = 6 means all five polls ran without Exit For, and the exchange
                        ' is aborted with the word reset to 0.
                        If ll_loop = 6 Then
                            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                            ll_err = Write_Site_Mem(vl_dat, 0)
                            Control_Switch(True, 7569)
                            GoTo St_Cancel
                        End If
                    Else
                        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                        ll_err = Write_Site_Mem(vl_dat, 0)
                        Control_Switch(True, 7569)
                        GoTo St_Cancel
                    End If
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                    ll_err = Write_Site_Mem(vl_dat, 0)
                    Control_Switch(True, 7569)
                    GoTo St_Cancel
                End If
            Else
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                ll_err = Write_Site_Mem(vl_dat, 0)
                Control_Switch(True, 7569)
                GoTo St_Cancel
            End If
        Else
            ' A failed first read cancels without writing 0 or calling Control_Switch.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
            GoTo St_Cancel
        End If
        '/////////////////////////////////////////


        '///////////////set site name/////////////////////
        ll_err = Read_Site_Mem(vl_dat)
        ' The second round repeats the handshake from scratch, so the device must have returned to
        ' &HFFFF after the first round.
        If ll_err Then
            If vl_dat = &HFFFF Then
                ll_err = Write_Site_Mem(vl_dat, &H8011)
                If ll_err Then
                    If vl_dat = &H8011 Then
                        For ll_loop = 1 To 5
                            ll_err = Read_Site_Mem(vl_dat)
                            If ll_err Then
                                If vl_dat = &HFFFC Then
                                    ' Only the site name is handed over here; the message text has
                                    ' no slot number, unlike the first round.
                                    If Not Set_SiteNAME(G_Site_Num, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571))) Then
                                        GoTo St_Cancel
                                    End If
                                    Change_SiteName = True
                                    Exit For
                                Else
                                    Sleep(1000)
                                End If
                            Else
                                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                                ll_err = Write_Site_Mem(vl_dat, 0)
                                Control_Switch(True, 7569)
                                GoTo St_Cancel
                            End If
                        Next
                        ' Failures in this round show the message and reset the word but do not
                        ' jump. They fall through to St_Cancel anyway, so the result stays False.
                        If ll_loop = 6 Then
                            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                            ll_err = Write_Site_Mem(vl_dat, 0)
                            Control_Switch(True, 7569)
                        End If
                    Else
                        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                        ll_err = Write_Site_Mem(vl_dat, 0)
                        Control_Switch(True, 7569)
                    End If
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                    ll_err = Write_Site_Mem(vl_dat, 0)
                    Control_Switch(True, 7569)
                End If
            Else
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
                ll_err = Write_Site_Mem(vl_dat, 0)
                Control_Switch(True, 7569)
            End If
        Else
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(ll_addr) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
        End If
        '/////////////////////////////////////////
St_Cancel:


        ' Also reached after success, so buttons are always restored and the status bar always
        ' shows gstrModbusErr once the device has opened.
        modifyStateButtonCtrl(Me, 1)
        StatusBar2.Items.Item(0).Text = Now() & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & gstrModbusErr

' Reached directly only when Device_Open fails, after that branch has already restored the
' buttons.
ExitHere:

    End Function
End Class

' Selects which of 32 sites a station-addressed device uses, reads and writes each site's
' ten-character name, and drives a site-memory command register at &H03A4, all through execProcess
' request/reply frames. The button handlers open the device, read the current site number from
' register &H03A6 and fill two grids, with sites 1–16 in DataGridView1 and 17–32 in DataGridView2.
' Get_SiteNameList walks sites 1 to 32: it selects each site through the site-memory register,
' polls until the device reports &HFFFD, then reads the name words. Failure paths write word 0
' back to the site-memory register. Continue_Read is raised around multi-site operations and
' lowered afterwards. The name box rolls back bad input to the text saved on KeyDown.
Partial Class frmSiteSetting
    Inherits System.Windows.Forms.Form

#Region "Definition Module"

#End Region

#Region "USB Module"

    ''' <summary>
    ''' Reads one word from register &amp;H03A4 with function 3, in the frame order station,
    ''' function, register high and low, then word count 1. RetVal is taken from reply bytes 3 and 4
    ''' even when the exchange fails, so callers must check the Boolean result first.
    ''' </summary>
    Private Function Read_Site_Mem(ByRef RetVal As Integer) As Boolean
        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 7
        ReDim bSndData(iSndAryLen)
        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 6

        ' The station string is converted to a number and then to a Byte, so a non-numeric string
        ' or a value above 255 throws here.
        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H3
        bSndData(2) = &H3
        bSndData(3) = &HA4
        bSndData(4) = &H0
        bSndData(5) = &H1
        ReDim bRcvData(iRcvAryLen)
        Read_Site_Mem = execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0)

        RetVal = ByteToUInt16(bRcvData(3), bRcvData(4))
    End Function
    ''' <summary>
    ''' Writes one word to &amp;H03A4 with function 6, and Mode picks the value. The four command
    ''' codes are sent as they are, and 1–32 go in the low byte as a site number. Any other Mode,
    ''' including 0, leaves both bytes at 0, so word 0 is written. On success RetVal is the echoed
    ''' value from reply bytes 4 and 5; for example Mode 7 sends 00 07 and yields 7.
    ''' </summary>
    Private Function Write_Site_Mem(ByRef RetVal As Integer, ByRef Mode As Integer) As Boolean
        'Mode 1~32
        '1: Site 1 
        '32: Site 32

        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 7
        ReDim bSndData(iSndAryLen)

        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 7

        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H6
        bSndData(2) = &H3
        bSndData(3) = &HA4

        If Mode = &H8031 Then
            bSndData(4) = &H80
            bSndData(5) = &H31              'Write to Mem when Shutdown
        ElseIf Mode = &H8030 Then
            bSndData(4) = &H80
            bSndData(5) = &H30              'Write to Flash when Shutdown
        ElseIf Mode = &H8011 Then
            bSndData(4) = &H80
            bSndData(5) = &H11              'SV Data to Control Program
        ElseIf Mode = &H8021 Then
            bSndData(4) = &H80
            bSndData(5) = &H21              'PV Data to Control Program
        ElseIf Mode >= 1 And Mode <= 32 Then
            bSndData(4) = &H0
            bSndData(5) = Mode              'Site No.
        End If

        ReDim bRcvData(iRcvAryLen)

        If execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0) Then
            ' A message appears only for the command codes, which are nonzero and outside 1–32.
            ' Site numbers and 0 fail silently, so callers handle those themselves.
            If checkWriteWord(bRcvData, Mode, 1) = False Then
                If Mode <> 0 Then
                    If (Mode > 0 And Mode < 33) = False Then
                        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570)), vbOKOnly, MSG_TITLE)
                    End If
                End If
                Return False
            End If

            RetVal = ByteToUInt16(bRcvData(4), bRcvData(5))
        Else
            ' Mode 0 is the quiet reset that failure paths call with Nothing, so it never shows a
            ' message.
            If Mode <> 0 Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7570)), vbOKOnly, MSG_TITLE)
            End If
            Return False
        End If
        Write_Site_Mem = True
    End Function

#End Region

#Region "Form System"

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Copies the shared time string into status bar item 4, so that item must exist.
        StatusBar2.Items(4).Text = gstrTime
    End Sub


    Private Sub CmdSiteChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdSiteChange.Click
        ' The progress bar maximum of 32 matches the site count, and cancel is hidden because the
        ' read cannot be interrupted.
        With frmWait
            .lblMssg.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7577))
            .pbWait.Maximum = 32
            .cmdCan.Visible = False
            Call Font_Set(frmWait.Controls)
            .Refresh()
        End With
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), vbCritical)
            modifyStateButtonCtrl(Me, 1)
            frmWait.Close()
            Exit Sub
        End If

        ' Get_SiteNUM returns 0 when the read fails. Zero matches neither grid range below, so the
        ' name box keeps its old text.
        Now_SiteNum = Get_SiteNUM()
        '=====Get Each Site Name===========================
        Continue_Read = True
        ' If the list read fails, the handler exits with Continue_Read still True.
        If Get_SiteList() = False Then
            frmWait.Close()
            Exit Sub
        End If
        Call Set_Opt(Now_SiteNum)

        Continue_Read = False
        Select_SiteNum(Now_SiteNum)

        ' Sites map to grid rows by range; for example site 20 reads DataGridView2 row 3.
        If Now_SiteNum > 0 And Now_SiteNum <= 16 Then
            txtSiteName.Text = DataGridView1.Item(1, Now_SiteNum - 1).Value
        ElseIf Now_SiteNum > 16 And Now_SiteNum <= 32 Then
            txtSiteName.Text = DataGridView2.Item(1, Now_SiteNum - 17).Value
        End If
        txtSiteNum.Text = txtSiteName.Text
        txtSiteNum2.Text = txtSiteName.Text
        frmWait.Close()

    End Sub

    Private Sub CmdDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdDel.Click
        ' Del_SiteNum runs before the device is opened here. Afterwards the current site is read
        ' back and the options are refreshed for it.
        Del_SiteNum()

        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), vbCritical)
            modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        Dim Site_Num As Integer
        Site_Num = Get_SiteNUM()
        Call Set_Opt(Site_Num)
        txtSiteNum.Text = txtSiteName.Text
        txtSiteNum2.Text = txtSiteName.Text
    End Sub
    Private Sub SetParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SetParameter.Click
        Dim Current_ID As String
        ' Any G_Site_Num outside 1–16 is looked up in DataGridView2 at G_Site_Num − 17, so the
        ' value has to lie within 1–32.
        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            Current_ID = DataGridView1.Item(1, G_Site_Num - 1).Value
        Else
            Current_ID = DataGridView2.Item(1, G_Site_Num - 17).Value
        End If

        ' An empty name in the grid means the site is unset, and nothing is sent to the device.
        If Current_ID = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & G_Site_Num & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7565)), vbOKOnly, MSG_TITLE)
            Exit Sub
        End If

        Continue_Read = True
        Select_SiteNum(G_Site_Num)
        ' The other two write handlers are called directly with a placeholder sender. They run
        ' after the site has been selected and while Continue_Read is True.
        Call SetParameter2_Click("", EventArgs.Empty)
        Call SetParameter3_Click("", EventArgs.Empty)

        Continue_Read = False
        modifyStateButtonCtrl(Me, 1)
        txtSiteNum.Text = txtSiteName.Text
        txtSiteNum2.Text = txtSiteName.Text
    End Sub

    Private Sub ReadParameter_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadParameter.Click
        Dim Current_ID As String

        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            Current_ID = DataGridView1.Item(1, G_Site_Num - 1).Value
        Else
            Current_ID = DataGridView2.Item(1, G_Site_Num - 17).Value
        End If

        If Current_ID = "" Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & G_Site_Num & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7565)), vbOKOnly, MSG_TITLE)
            Exit Sub
        End If

        Continue_Read = True
        Select_SiteNum(G_Site_Num)

        ' Read counterpart of the write sequence: the site is selected first, and then both read
        ' handlers run under Continue_Read.
        Call ReadParameter2_Click("", EventArgs.Empty)
        Call ReadParameter3_Click("", EventArgs.Empty)

        Continue_Read = False
        modifyStateButtonCtrl(Me, 1)
        txtSiteNum.Text = txtSiteName.Text
        txtSiteNum2.Text = txtSiteName.Text
    End Sub
#End Region


#Region "Site No."
    ''' <summary>
    ''' Reads register &amp;H03A6, which holds the current site, and returns 0 on failure, so 0 also
    ''' stands for unknown.
    ''' </summary>
    Public Function Get_SiteNUM() As Integer

        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 7
        ReDim bSndData(iSndAryLen)
        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 6

        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H3
        bSndData(2) = &H3
        bSndData(3) = &HA6
        bSndData(4) = &H0
        bSndData(5) = &H1
        ReDim bRcvData(iRcvAryLen)
        If execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0) = True Then
            Get_SiteNUM = ByteToInt16(bRcvData(3), bRcvData(4))
        Else : Return 0
        End If
    End Function
    ''' <summary>
    ''' Sends txtSiteName as ten bytes to five words at &amp;H0310, using function &amp;H10 with
    ''' byte count &amp;HA. Shorter names are padded with spaces and longer ones are cut to ten; for
    ''' example "AB" becomes 41 42 followed by eight 20s.
    ''' </summary>
    Private Function Set_SiteNAME(ByVal Site_Num As Integer, ByVal MES As String) As Boolean

        Dim strData() As Char
        ReDim strData(10)

        strData = txtSiteName.Text.ToCharArray

        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 18
        ReDim bSndData(iSndAryLen)
        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 7

        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H10
        bSndData(2) = &H3
        bSndData(3) = &H10
        bSndData(4) = &H0
        bSndData(5) = &H5
        bSndData(6) = &HA
        ' Each character code is stored in a Byte. The name box filter keeps input to ASCII
        ' letters, digits and a few symbols, so the codes fit.
        If strData.Length < 1 Then bSndData(7) = &H20 Else bSndData(7) = AscW(strData(0))
        If strData.Length < 2 Then bSndData(8) = &H20 Else bSndData(8) = AscW(strData(1))
        If strData.Length < 3 Then bSndData(9) = &H20 Else bSndData(9) = AscW(strData(2))
        If strData.Length < 4 Then bSndData(10) = &H20 Else bSndData(10) = AscW(strData(3))
        If strData.Length < 5 Then bSndData(11) = &H20 Else bSndData(11) = AscW(strData(4))
        If strData.Length < 6 Then bSndData(12) = &H20 Else bSndData(12) = AscW(strData(5))
        If strData.Length < 7 Then bSndData(13) = &H20 Else bSndData(13) = AscW(strData(6))
        If strData.Length < 8 Then bSndData(14) = &H20 Else bSndData(14) = AscW(strData(7))
        If strData.Length < 9 Then bSndData(15) = &H20 Else bSndData(15) = AscW(strData(8))
        If strData.Length < 10 Then bSndData(16) = &H20 Else bSndData(16) = AscW(strData(9))

        ReDim bRcvData(iRcvAryLen)
        Dim ret As Boolean
        ret = execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0)
        ' On a failed check, a quiet Mode 0 write resets the site-memory register before returning
        ' False.
        If Check_Ret(ret, bRcvData, (My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571))), 5) = False Then
            Write_Site_Mem(0, Nothing)
            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Reads the five name words at &amp;H0310 for whichever site the device has selected. Reply
    ''' bytes 3–12 are the ten characters, and they go into the grid row for Site_Num.
    ''' </summary>
    Private Function Get_SiteNAME(ByVal Site_Num As Integer, ByVal MES As String) As Boolean

        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 7
        ReDim bSndData(iSndAryLen)
        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 14

        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H3
        bSndData(2) = &H3
        bSndData(3) = &H10
        bSndData(4) = &H0
        bSndData(5) = &H5
        ReDim bRcvData(iRcvAryLen)

        ' On failure the caller's MES text is shown, and then the site-memory register is reset
        ' with Mode 0.
        If execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0) = False Then
            MsgBox(MES, vbOKOnly, MSG_TITLE)
            Write_Site_Mem(0, Nothing)
            Return False
        End If

        If Site_Num > 0 And Site_Num <= 16 Then
            With DataGridView1.Item(1, Site_Num - 1)
                .Value = Chr(bRcvData(3)) & Chr(bRcvData(4)) & Chr(bRcvData(5)) & Chr(bRcvData(6)) & Chr(bRcvData(7)) & Chr(bRcvData(8)) & Chr(bRcvData(9)) & Chr(bRcvData(10)) & Chr(bRcvData(11)) & Chr(bRcvData(12))
            End With
        Else
            With DataGridView2.Item(1, Site_Num - 17)
                .Value = Chr(bRcvData(3)) & Chr(bRcvData(4)) & Chr(bRcvData(5)) & Chr(bRcvData(6)) & Chr(bRcvData(7)) & Chr(bRcvData(8)) & Chr(bRcvData(9)) & Chr(bRcvData(10)) & Chr(bRcvData(11)) & Chr(bRcvData(12))
            End With
        End If

        Return True

    End Function

    ''' <summary>
    ''' Writes the site number to &amp;H03A6 with function 6. CByte throws for values outside 0–255.
    ''' With ERRFLG False the reply is not checked and the result is True.
    ''' </summary>
    Public Function Set_SiteNUM(ByVal Site_Num As Integer, ByVal MES As String, ByVal ERRFLG As Boolean) As Boolean
        Dim bSndData() As Byte
        Dim iSndAryLen As Short = 7
        ReDim bSndData(iSndAryLen)
        Dim bRcvData() As Byte
        Dim iRcvAryLen As Short = 7

        bSndData(0) = CShort(gstrCommStaitionNo) '01
        bSndData(1) = &H6
        bSndData(2) = &H3
        bSndData(3) = &HA6
        bSndData(4) = &H0
        bSndData(5) = CByte(Site_Num)

        ReDim bRcvData(iRcvAryLen)
        Dim ret As Boolean
        ret = execProcess(bSndData, iSndAryLen, bRcvData, iRcvAryLen, 0)

        If ERRFLG Then
            If Check_Ret6(ret, bRcvData, MES, 1, Site_Num) = False Then
                Write_Site_Mem(0, Nothing)
                Return False
            End If
        End If
        Return True

    End Function
#End Region

    Private Sub txtSiteName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSiteName.KeyDown
        ' Saves the text before each key so the change and key-up checks can restore it.
        Beforetxt = txtSiteName.Text
    End Sub

    Private Sub txtSiteName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSiteName.TextChanged
        Dim digitchar As String
        ' Allows digits, letters, space, parentheses, @ and _. At the first other character the
        ' saved text is restored and the caret moves to that index.
        For digiti As Integer = 0 To txtSiteName.Text.Length - 1
            digitchar = txtSiteName.Text.Substring(digiti, 1)
            If (digitchar >= "0" And digitchar <= "9") Or (digitchar.ToUpper >= "A" And digitchar.ToUpper <= "Z") Or (digitchar = " ") Or (digitchar = ")") Or (digitchar = "(") Or (digitchar = "@") Or (digitchar = "_") Then
            Else
                txtSiteName.Text = Beforetxt
                txtSiteName.SelectionStart = digiti : Exit For
            End If
        Next
    End Sub

    Private Sub txtSiteName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSiteName.KeyUp
        Dim digitchar As String
        ' This check is stricter than TextChanged because space and parentheses are also rejected.
        ' A name holding them is rolled back to Beforetxt when the key is released.
        For digiti As Integer = 0 To txtSiteName.Text.Length - 1
            digitchar = txtSiteName.Text.Substring(digiti, 1)
            If (digitchar >= "0" And digitchar <= "9") Or (digitchar.ToUpper >= "A" And digitchar.ToUpper <= "Z") Or (digitchar = "@") Or (digitchar = "_") Then
            Else
                txtSiteName.Text = Beforetxt
                txtSiteName.SelectionStart = digiti : Exit For
            End If
        Next
    End Sub


    Public Function Get_SiteNameList() As Boolean
        Dim RetVal As Integer
        Dim ret As Boolean
        Dim bdataRect(1) As Byte
        Dim x As Integer
        ' The result is True here and becomes False if the device fails to open or on a jump to
        ' ErrorP.
        Get_SiteNameList = True

        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), vbCritical)
            modifyStateButtonCtrl(Me, 1)
            Get_SiteNameList = False
            Exit Function
        End If

        For i As Integer = 1 To 32
            ret = Read_Site_Mem(RetVal)
            If ret = True Then
                ' The scan goes on only when the register reads &HFFFF or &HFFFD. Any other value,
                ' or a failed read, ends the whole scan at ErrorP.
                If RetVal = &HFFFF Or RetVal = &HFFFD Then
                    ' Selects site i, and the step counts as selected only if the echoed value
                    ' equals i.
                    ret = Write_Site_Mem(RetVal, i)

                    If ret = True Then
                        If RetVal = i Then
                            ' Polls up to five times, 100 ms apart, until the register reads
                            ' &HFFFD, and then reads the name words into gtSiteSettingFull.
                            For x = 1 To 5
                                ret = Read_Site_Mem(RetVal)
                                If ret = True Then
                                    If RetVal = &HFFFD Then
                                        If ModFullRead.Read_One(bdataRect, &H3, &H10, &H0, &H5, &HA) = True Then
                                            ' Reply bytes 3–12 hold the ten name characters. A
                                            ' failed read stores an empty name.
                                            gtSiteSettingFull(i - 1).Site_Name_Now.sData = Chr(bdataRect(3)) & Chr(bdataRect(4)) & Chr(bdataRect(5)) & Chr(bdataRect(6)) & Chr(bdataRect(7)) & Chr(bdataRect(8)) & Chr(bdataRect(9)) & Chr(bdataRect(10)) & Chr(bdataRect(11)) & Chr(bdataRect(12))
                                        Else : gtSiteSettingFull(i - 1).Site_Name_Now.sData = ""
                                        End If
                                        Exit For
                                    End If
                                    Sleep(100)
                                Else : GoTo ErrorP
                                End If
                            Next
                            ' When all five polls miss &HFFFD, the loop leaves x at 6, so word 0
                            ' is written to the register and the name is left unchanged.
                            If x = 6 Then
                                ret = Write_Site_Mem(RetVal, 0)
                            End If
                        Else : GoTo ErrorP
                        End If
                    Else
                        ' Here i always lies within 1–32, so a failed site write falls through to
                        ' Set_SiteNUM and the scan continues.
                        If (i > 0 And i < 33) = False Then GoTo ErrorP
                    End If
                Else : GoTo ErrorP
                End If
            Else : GoTo ErrorP
            End If
            ' This call passes ERRFLG False, so Set_SiteNUM skips its reply check and returns
            ' True.
            If (Set_SiteNUM(i, My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & i & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), False)) = False Then
                GoTo ErrorP
            End If
        Next
        Exit Function
' Entries filled before the failure stay in gtSiteSettingFull, and only the result becomes False.
ErrorP:
        Get_SiteNameList = False
    End Function
End Class

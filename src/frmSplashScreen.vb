Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class frmSplashScreen
    Inherits System.Windows.Forms.Form

	
    Private lngReciveLen As Short
    Private strReciveData As String
    Private rinf As Integer
    Private Sub closeSplash(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()

    End Sub
    ''' <summary>
    ''' Clicking PictureBox1 closes the splash at once, and MDIForm1 is only ever shown from
    ''' Timer1_Tick on this form.
    ''' </summary>
    Private Sub closeAbout(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Returns the variant code stored under SYSTEM/UF in DORVALIN.ini in the program folder.
    ''' </summary>
    Private Function GetUF() As String
        Dim ret As Integer
        ' GetPrivateProfileString writes into this fixed 255-character buffer, matching the size
        ' passed below, and the padded buffer goes through CutStringTail before being returned.
        Dim CData As Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString = New Microsoft.VisualBasic.Compatibility.VB6.FixedLengthString(255)
        Dim lpFileName As String

        lpFileName = My.Application.Info.DirectoryPath() & "\DORVALIN.ini"
        ' The count returned in ret is not used; Load judges the result only by comparing the code
        ' it gets back.
        ret = GetPrivateProfileString("SYSTEM", "UF", "", CData.Value, 255, lpFileName)
        Return CutStringTail(CData.Value)
    End Function

    Private Sub frmSplashScreen_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim FntXXX As System.Drawing.Font = CType(Control.DefaultFont.Clone, System.Drawing.Font)

        Dim strDataFileName As String
        Dim strCommand As String
        Dim iniData As Object

        Dim strUF As String
        Dim h As Short
        Dim dirs() As String

        Dim fsize As Single

        ' The port flag and version strings are cleared before any setup runs.
        gblnPortOpen = 0
        VER_CONTROL = ""
        VER_MEASURE = ""

        g_strUF = GetUF()

        ' Only these three codes pass; for any other value the message is shown and End stops the
        ' process at once, so nothing below runs.
        If g_strUF = "S081" Or g_strUF = "D219" Or g_strUF = "B800" Then
        Else
            strUF = "Can not start"
            MsgBox(strUF, MsgBoxStyle.Information, "ERROR")
            End
        End If

        '直接入力されたタイトルがあればそれを採用する
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        Select Case g_strUF
            Case "S081"
                ApplicationTitle.Visible = True
                PictureBox2.Visible = False
                MSG_TITLE = "PORTAFLOW-C"
                Copyright.Text = My.Application.Info.Copyright
                TableLayoutPanel1.Visible = True

            Case "D219"
                ApplicationTitle.Visible = False
                PictureBox2.Image = ImageList1.Images(0)
                PictureBox2.Visible = True
                MSG_TITLE = "Portable Type Ultrasonic Flowmeter"
                Copyright.Text = "Fabrikam Corporation"
                TableLayoutPanel1.Visible = False

            Case "B800"
                ApplicationTitle.Text = "Portable Type Ultrasonic Flowmeter"
                fsize = ApplicationTitle.Font.SizeInPoints
                fsize = 15.75          '20.04.23
                ApplicationTitle.Font = New System.Drawing.Font(ApplicationTitle.Font.Name, fsize, ApplicationTitle.Font.Style)
                ApplicationTitle.Visible = True
                PictureBox2.Visible = False
                MSG_TITLE = "Portable Type Ultrasonic Flowmeter"
                Copyright.Text = ""
                TableLayoutPanel1.Visible = False

        End Select

        Version.Text = System.String.Format("Version {0}.{1}{2}.{3}", My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build, My.Application.Info.Version.Revision)
        'Initialize INI file

        If Splash_Flag <> 1 Then
            'Multiple starts prevented at exit in the Windows.
            If UBound(System.Diagnostics.Process.GetProcessesByName _
                (System.Diagnostics.Process.GetCurrentProcess.ProcessName)) <> 0 Then
                ' GetProcessesByName includes this process, so an upper bound of 0 means it is the
                ' only one running; any more and an exit is requested.
                Application.Exit()
            End If

            ' Marks setup as done, so a later load of this form takes the branch below, which only
            ' appends the variant letter.
            Splash_Flag = 1

            TableLayoutPanel3.Visible = False

            strDataFileName = My.Application.Info.DirectoryPath() & "\DORVALIN.ini"
            ' DORVALIN.ini next to the executable is always read first. It decides INI_FILENAME, which
            ' the unit setup and the check below rely on.
            Call SetUpData(strDataFileName, 0)

            Call SetUpUnit(INI_FILENAME)

            Call short_to_long(INI_FILENAME)


            ' When INI_FILENAME names another file, data and units are loaded again from it, so
            ' its values replace those from DORVALIN.ini.
            If INI_FILENAME <> strDataFileName Then
                Call SetUpData(INI_FILENAME, 0)
                Call SetUpUnit(INI_FILENAME)
            End If

            ' Resource keys are built as "str" & (BASE + n), since + binds tighter than &; with a
            ' nonzero INI_LANG_FLAG, string 1 is read from "str15001" instead of "str1".
            If INI_LANG_FLAG = 0 Then
                BASE = 0
            Else
                BASE = 15000
            End If

            '起動時のシステムモード（測定モードで起動）
            gsSystemMode = CStr(0)

            '2005/12/05(通信ポートフリーズとネットワーク通信速度対応)=========ADD ST
            gstrCommSettings = gintCommSpeed + "," + gstrCommParity + ",8," + gstrCommStopBit
            '2005/12/05(通信ポートフリーズとネットワーク通信速度対応)=========ADD ED


            gintBfRyuryoUnitFlag = UNIT_FLAG
            ' Both previous-unit flags start equal to the unit flag loaded from the INI files.
            gintBfSekisanUnitFlag = UNIT_FLAG


            'USBにて通信を行う。
            gblnMeasProcessFlag = False
            '====================================================================
            Init_USB()


            ' The splash goes on whether or not a device is found; a failure to open it is
            ' reported later in Timer1_Tick.
            If Check_Device() <> 0 Then                  'デバイスの発見
            End If

            ' Variant letter: S081 gives J, or E when INI_LANG_FLAG is nonzero, B800 gives B, and
            ' D219 gives D.
            If g_strUF = "S081" Then
                strUF = "J"
                If INI_LANG_FLAG <> 0 Then
                    strUF = "E"
                End If
            ElseIf g_strUF = "B800" Then
                strUF = "B"
            Else
                strUF = "D"
            End If
            Version.Text = Version.Text & strUF
            ' The device exchange runs from the first tick, half a second after load, not inside
            ' Load.
            Timer1.Interval = 500
            Timer1.Enabled = True

        ElseIf Splash_Flag = 1 Then
            ' On a repeat load no setup runs and the timer is not started; only the variant letter
            ' is added to the newly formatted version text.
            If g_strUF = "S081" Then
                strUF = "J"
                If INI_LANG_FLAG <> 0 Then
                    strUF = "E"
                End If
            ElseIf g_strUF = "B800" Then
                strUF = "B"
            Else
                strUF = "D"
            End If
            Version.Text = Version.Text & strUF
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Dim f As Boolean
        Dim f1 As Boolean
        Dim CSendBuf() As Byte
        Dim CReciveBuf() As Byte
        Dim lngSendLen As Short
        Dim strLang As String
        Dim i As Integer
        Dim dt As DateTime
        Dim lngTime As Integer
        Dim waitTime As Integer
        Dim intBuf1() As Integer
        Dim rkSupport As Integer
        'Status Bar Setup

        glCommFontNmae = My.Resources.ResourceManager.GetString("str" & BASE + 1)

        With Me
            lblStatusMsg.Text = "Select Function..."
            ' The timer is stopped first so the tick runs once; the handler later pumps messages
            ' with DoEvents and opens dialogs, during which a live timer could fire again.
            Timer1.Enabled = False
        End With

        '20.04.14 E2-49
        If USER_INFO = "Service" Then
            ' A g_iKino_F of 1 after the dialog closes the splash without querying the device or
            ' showing MDIForm1.
            g_iKino_F = 0
            frmMssg.ShowDialog()

            If g_iKino_F = 1 Then
                Me.Close()
                Exit Sub
            End If
        End If

        lblStatusMsg.Text = "Get Language..."

        ProgressBar1.Value = 10

        ' ReDim takes 7 as the upper bound, so the frame has 8 bytes with only 0 to 5 set and the
        ' rest zero; the receive buffer gets indices 0 to 6.
        lngSendLen = 7
        ReDim CSendBuf(lngSendLen)

        ' Byte 0 carries the station number from the settings, converted with CShort and stored as
        ' a byte.
        CSendBuf(0) = CShort(gstrCommStaitionNo)
        CSendBuf(1) = &H3        'リクエスト
        CSendBuf(2) = &H3
        '2004.03.22 TUNES対応
        '2003./03/28 ﾜｲﾔﾚｽﾓﾃﾞﾑ・TUNES対応        
        CSendBuf(3) = &H50S         'アドレス
        CSendBuf(4) = &H0S
        '2006.01.18
        CSendBuf(5) = &H1   'データ長
        ReDim CReciveBuf(lngSendLen - 1)

        ' If the device cannot be opened, the error message is shown and both queries are skipped,
        ' so LANG_FLAG and UNIT_FLAG keep whatever values they held.
        If (Not Device_Open()) Then
            'ﾃﾞﾊﾞｲｽのオープン失敗
            strLang = My.Resources.ResourceManager.GetString("str" & BASE + 7553)
            f1 = MsgBox(strLang, MsgBoxStyle.Information, MSG_TITLE)
        Else
            f = execProcess(CSendBuf, lngSendLen, CReciveBuf, 6, 0)
            If f = True Then
                ' The language code is taken from reply bytes 3 and 4.
                LANG_FLAG = ByteToInt16(CReciveBuf(3), CReciveBuf(4))

                lblStatusMsg.Text = "Get Unit..."

                ProgressBar1.Value = 20

                lngSendLen = 7
                ReDim CSendBuf(lngSendLen)

                CSendBuf(0) = CShort(gstrCommStaitionNo)
                CSendBuf(1) = &H3        'リクエスト
                CSendBuf(2) = &H1
                '2004.03.22 TUNES対応
                '2003./03/28 ﾜｲﾔﾚｽﾓﾃﾞﾑ・TUNES対応
                CSendBuf(3) = 38          'アドレス 表示単位
                CSendBuf(4) = 0S
                '2006.01.18
                CSendBuf(5) = &H1S   'データ長
                ReDim CReciveBuf(lngSendLen - 1)

                ' The device is opened again for the unit query; on failure it is closed here and
                ' the code jumps past the shared Device_Close to aaa.
                If (Not Device_Open()) Then

                    'ﾃﾞﾊﾞｲｽのオープン失敗
                    strLang = My.Resources.ResourceManager.GetString("str" & BASE + 7553)
                    f1 = MsgBox(strLang, MsgBoxStyle.Information, MSG_TITLE)
                    Device_Close()
                    GoTo aaa

                End If

                f = execProcess(CSendBuf, lngSendLen, CReciveBuf, 6, 0)
                If f = True Then
                    ' The unit flag from the device replaces the value loaded from the INI files,
                    ' and the helpers called next run after it is set.
                    UNIT_FLAG = ByteToInt16(CReciveBuf(3), CReciveBuf(4))

                    setBlankForm1UnitLabel()
                    getRangeKind()
                    getSekisanKind()

                    intBuf1 = Microsoft.VisualBasic.Compatibility.VB6.Support.CopyArray(get6Unit())

                    rkSupport = gintRangeKind
                    ' gintRangeKind is read only after getRangeKind has run.
                    getRangeKindUnit(rkSupport)

                ElseIf f = False Then
                    'ERROR
                    strLang = My.Resources.ResourceManager.GetString("str" & BASE + 7553)
                    f1 = MsgBox(strLang, MsgBoxStyle.Information, MSG_TITLE)

                End If
            Else
                'ERROR
                strLang = My.Resources.ResourceManager.GetString("str" & BASE + 7553)
                f1 = MsgBox(strLang, MsgBoxStyle.Information, MSG_TITLE)
            End If

            ' Reached after both queries and after any failed reply, so each path that opened the
            ' device here closes it.
            Device_Close()

        End If
        '20.04.08 CMS5 表示タイトルとロゴ

aaa:

        lblStatusMsg.Text = "Loader Initialize..."
        ProgressBar1.Value = 70

        ' Busy-waits about a second while DoEvents lets the labels repaint; CInt rounds the
        ' seconds-since-midnight value, so at 100.7 the start becomes 101 and the loop runs until
        ' 102, about 1.3 seconds.
        waitTime = 1
        lngTime = CInt(VB.Timer())
        Do While VB.Timer() < lngTime + waitTime
            Application.DoEvents()
        Loop

        lblStatusMsg.Text = "Please wait..."
        ProgressBar1.Value = 100


        With MDIForm1
            ' D219 and B800 share the same main window caption.
            If g_strUF = "S081" Then
                .Text = "PORTAFLOW-C"
            Else
                .Text = "Portable Type Ultrasonic Flowmeter"
            End If

            .versionInfo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 890)
            .calcSensorSpacing.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1382)

            '-----------------
            Select Case LANG_FLAG
                ' LANG_FLAG values 0 to 5 name the language in status item 1; any other value
                ' leaves that text unchanged.
                Case 0
                    '21.05.25 1ｺﾝｿﾞｸｲﾝｽｳﾄﾚﾝﾄﾞｾｲgog_nc
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2280)  '"Auto"
                Case 1
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 3890)  '"English"
                Case 2
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2290)  '"German"
                Case 3
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2300)  '"French"
                Case 4
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2310)  ' "Italian"
                Case 5
                    .StatusBar1.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2285)  '"Spanish"
            End Select

            '-----------------
            If UNIT_FLAG = 0 Then
                '21.05.25 1ｺﾝｿﾞｸｲﾝｽｳﾄﾚﾝﾄﾞｾｲgog_nc
                .StatusBar1.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2260) '"Metric"
            Else
                ' Reached for any nonzero UNIT_FLAG, not only 1.
                .StatusBar1.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2270) 'Engineering
            End If

            '21.05.25 1ｺﾝｿﾞｸｲﾝｽｳﾄﾚﾝﾄﾞｾｲgog_nc
            .StatusBar1.Items.Item(3).Text = Now.ToString("H:mm")

            ' Button captions come from the BASE-offset resource strings, so they follow the
            ' language chosen at load.
            .CmdMeasure.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1310) '"Measure"
            .CmdLogger.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513)
            .CmdSiteSetUp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7500) '"Input"
            .CmdRange.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1170) '"Range"
            .CmdFlowVelocity.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3810) '"Flow velocity"
            .CmdSystemSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 650) '"Configuration"
            .CmdMaintenance.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1070) '"Maintenance"
            .CmdEnd.Text = My.Resources.ResourceManager.GetString("str" & BASE + 400)

            ' Standard users do not see the range and system setting buttons.
            If USER_INFO = "Standard" Then
                .CmdRange.Visible = False
                .CmdSystemSet.Visible = False
            End If
            ' Fonts are applied after every caption is set, and before the main form's own timer
            ' starts.
            Call Font_Set(MDIForm1.Controls)
            .Timer1.Enabled = True

            '背景色取得21.07.09 logger
            bf_btn_color = .CmdEnd.BackColor
            ' MDIForm1 is shown before the splash closes, with CmdEnd's back color already stored
            ' in bf_btn_color.
            .Show()
        End With

        ' The splash closes last, once the main window is up.
        Me.Close()
    End Sub
End Class

' Reads logger records from a connected device with Modbus request frames (function codes 3, 4 and
' 6). It lets the user list record names and download one record's data into a CSV file. Each
' device operation follows a handshake on the command register at 3*256+168 = 936: the code reads
' it, requires 65535 before writing a command value, polls until the register shows the value that
' step expects, and writes 0 to end or abandon the exchange. Listing runs on the UI thread through
' Get_AllLogger and Get_Logger. Downloading runs on BackgroundWorker1, which repeats
' Read_Logger_File while frmProgress is shown modally; RunWorkerCompleted then closes that dialog
' and re-enables the main window's buttons. Entered values and listed names survive closing
' through gtLogger_Disp, written by Taihi_Log and read back by SetteiHannei.
Option Explicit On

Imports System.Threading
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' MDI child of MDIForm1. Fields do not outlive a deactivation, since frmLogger_Deactivate closes
''' the form, so anything kept between openings goes through gtLogger_Disp.
''' </summary>
Friend Class frmLogger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The click handlers set this True just before Get_AllLogger so that, on success, it leaves
    ''' the buttons disabled for the step that follows. It is cleared once that step is about to
    ''' start its own device work.
    ''' </summary>
    Dim Continue_Flg As Boolean
    ''' <summary>
    ''' Result of the last Read_Logger_File pass in BackgroundWorker1_DoWork; True ends the download
    ''' loop.
    ''' </summary>
    Dim mblnLogger As Boolean
    ''' <summary>
    ''' Record number passed to every Read_Logger_File pass. ReadParameter_Click sets it from the
    ''' list's Tag (the first listed record number) plus the selected index before starting the
    ''' worker.
    ''' </summary>
    Public StartLogNumber As Integer
    ''' <summary>
    ''' Progress dialog for the background download. ReadParameter_Click creates it and shows it
    ''' modally, the worker thread updates its SizeOfReal, and BackgroundWorker1_RunWorkerCompleted
    ''' closes and disposes it.
    ''' </summary>
    Public mfrmProgress As frmProgress = Nothing

    ''' <summary>
    ''' Text collected from the data blocks of one Get_Wave_Data call; it is printed to the save
    ''' file and emptied at the end of that call.
    ''' </summary>
    Dim outputdata As String

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Attaching to MDIForm1 makes the form open inside the main window; MDIForm1 is shown here
        ' so the parent is visible when this child appears.
        Me.MdiParent = MDIForm1
        MDIForm1.Show()
    End Sub

    Private Sub frmLogger_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim blnRetValue As Boolean
        ' While gblnUnderComm is set, CheckDenso is not consulted and the five device buttons are
        ' disabled.
        If (gblnUnderComm = True) Then
            blnRetValue = False
        Else
            blnRetValue = CheckDenso(Me)
        End If

        With Me
            ' A single result enables or disables all five buttons that start device work or
            ' choose a file, so they always change together.
            If (blnRetValue = False) Then
                .ReadParameter.Enabled = False
                .cmdLoggerList.Enabled = False
                .cmdSaveFile.Enabled = False
                .CmdSDSave.Enabled = False
                .CmdSDReadGo.Enabled = False
            Else
                .ReadParameter.Enabled = True
                .cmdLoggerList.Enabled = True
                .cmdSaveFile.Enabled = True
                .CmdSDSave.Enabled = True
                .CmdSDReadGo.Enabled = True
            End If
        End With

        ' The control box is hidden on every activation as well as on load.
        Me.ControlBox = False

    End Sub

    Private Sub frmLogger_Deactivate(sender As Object, e As EventArgs) Handles MyBase.Deactivate
        ' Restores the main window's logger button to bf_btn_color when this form stops being the
        ' active child.
        MDIForm1.CmdLogger.BackColor = bf_btn_color
        ' Under Mono an MDI child that closes inside another's activation, or again while closing, breaks the MDI client:
        ' close once that activation is over, and not when the form is already closing (hidden).
        If Me.Visible Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
    End Sub

    ''' <summary>
    ''' Order: saved values first, then localized captions, then fonts applied over all controls.
    ''' </summary>
    Private Sub frmLogger_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Call SetteiHannei()

        Call C02_LOGGER_FrmInit()

        Call Font_Set(Me.Controls)
        Me.ControlBox = False

    End Sub
    ''' <summary>
    ''' Copies the values saved by Taihi_Log back into the text boxes and the list, then re-checks
    ''' and selects the item of the last chosen record.
    ''' </summary>
    Sub SetteiHannei()
        txtLoggerNum.Text = gtLogger_Disp.Logger_Number.sData
        txtSetLoggerNum.Text = gtLogger_Disp.Logger_Number2.sData
        txtSetLogger.Text = gtLogger_Disp.Set_Logger_Number.sData
        txtSaveFile.Text = gtLogger_Disp.Save_File.sData

        ' Log_Name is Nothing before any save, and the list then stays empty; a zero-length array
        ' also adds nothing.
        If Not (gtLogger_Disp.Log_Name Is Nothing) Then
            For idx As Integer = 0 To gtLogger_Disp.Log_Name.Length - 1
                lstLoggerList.Items.Add(gtLogger_Disp.Log_Name(idx).sData, False)
            Next
        End If
        ' List item i stands for record number Tag + i, where Tag is the first listed record
        ' (txtSetLoggerNum). The saved record n is therefore item n - m: with m = 5 and n = 7,
        ' item 2 is checked and selected.
        If Not String.IsNullOrEmpty(txtLoggerNum.Text) And lstLoggerList.Items.Count > 0 Then
            Dim n As Integer = Integer.Parse(txtLoggerNum.Text)
            Dim m As Integer = Integer.Parse(txtSetLoggerNum.Text)
            lstLoggerList.Tag = m
            ' A saved record number of 0 or below leaves nothing selected.
            If n > 0 Then
                lstLoggerList.SetItemChecked(n - m, True)
                lstLoggerList.SelectedIndex = n - m
            End If
        End If
    End Sub

    '**********************************************************************
    '*  概要説明：ロガーデータを装置から読込み
    '*  機能： Get_Logger
    '*********************************************************************

    Private Function Get_Logger(ByVal Logger_Num As Integer, ByVal Mode As Boolean) As Boolean '流量　Mode=false full set =true

        ' Fetches record names one at a time into lstLoggerList, from Logger_Num to Logger_End.
        ' Returns False when the device cannot be opened, a name read fails, or a register step
        ' fails after its message. A failed read of the register at the top of a pass shows a
        ' message but ends through GetLogger_EXIT with True.
        Get_Logger = True


        Dim Mess As String = ""

        Dim Logger_End As Integer

        Dim RetVal As Integer
        Dim RetFlg As Boolean
        Dim WaitFlag As Integer

        ' Both callers reach this after Get_AllLogger ran with Continue_Flg set, so the buttons
        ' are already disabled; each exit below re-enables them.
        If Not Device_Open() Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
            Call modifyStateButtonCtrl(Me, 1)
            Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 3950)
            Return False
        End If


        ' Mode False reads the fixed range Logger_Num..99. Mode True replaces the passed number
        ' with txtSetLoggerNum when that box has text, and caps the range at 100 records and at
        ' the device's record count in txtSetLogger.
        If Mode = False Then
            Logger_End = 99
        Else
            If Not String.IsNullOrEmpty(txtSetLoggerNum.Text) Then
                Logger_Num = CInt(txtSetLoggerNum.Text)
            End If


            ' Worked cases with 250 records: start 120 gives 120 + 99 = 219, which fits, so the
            ' range is 120..219. Start 200 gives 299 > 250, so the range ends at 250. With 50
            ' records (fewer than 100) the range always ends at 50.
            If CInt(txtSetLogger.Text) < 100 Or Logger_Num + 99 > CInt(txtSetLogger.Text) Then
                Logger_End = CInt(txtSetLogger.Text)
            Else
                Logger_End = Logger_Num + 99
            End If
            ' Tag keeps the first record number, so the selection handlers and ReadParameter_Click
            ' can map list index i back to record Tag + i.
            lstLoggerList.Tag = Logger_Num
        End If


        For Logger_Count As Integer = Logger_Num To Logger_End

            ' cmdLoggerList_Click sets the progress maximum to the record count, so the bar value
            ' is the record number itself.
            frmWait.pbWait.Value = Logger_Count
            frmWait.Refresh()

            RetFlg = Read_Logger_Mem(RetVal)

            If RetFlg Then
                ' A command is written only once the register reads 65535; any other value here
                ' goes to the error label.
                If RetVal = 65535 Then
                    ' Only the first record writes 32769 and waits for the register to return to
                    ' 65535. Later records skip straight to writing the record number, with RetVal
                    ' set to 32769 so the next checks pass.
                    If Logger_Count = Logger_Num Then
                        RetFlg = Write_Logger_Mem(RetVal, 32769)
                    Else

                        RetFlg = True
                        RetVal = 32769
                    End If

                    If RetFlg Then
                        If RetVal = 32769 Then
                            If Logger_Count = Logger_Num Then

                                ' Polls up to 500 times with 100 ms pauses, about 50 seconds; a
                                ' failed read is retried at once without a pause. Exit For leaves
                                ' WaitFlag below 501, so 501 means the wait ran out.
                                For WaitFlag = 1 To 500
                                    RetFlg = Read_Logger_Mem(RetVal)

                                    If RetFlg Then
                                        If RetVal = 65535 Then
                                            Exit For
                                        Else

                                            Sleep(100)
                                        End If
                                    End If
                                Next WaitFlag

                                If (WaitFlag = 501) Then

                                    GoTo Read_Logger_Mem_ERROR


                                End If

                            End If

                            ' Writing the record number (the 1 to 32767 branch of
                            ' Write_Logger_Mem) asks for that record's name; the echoed value must
                            ' equal Logger_Count.
                            RetFlg = Write_Logger_Mem(RetVal, Logger_Count)

                            If RetFlg Then
                                If RetVal = Logger_Count Then

                                    ' Waits, again up to 500 × 100 ms, for the register to show
                                    ' 65533 before reading the name block.
                                    For WaitFlag = 1 To 500
                                        RetFlg = Read_Logger_Mem(RetVal)

                                        If RetFlg Then
                                            If RetVal = 65533 Then

                                                If Not Get_LoggerNAME(Logger_Count, _
                                                                        My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                                                        & My.Resources.ResourceManager.GetString("str" & BASE + 7574), Mess) Then
                                                    Get_Logger = False
                                                    GoTo GetLogger_ERROR

                                                End If

                                                ' An empty name ends the listing early, through the
                                                ' normal exit that resets the register.
                                                If (String.IsNullOrEmpty(Mess)) Then
                                                    GoTo GetLogger_EXIT

                                                End If
                                                ' Names are appended without clearing.
                                                ' cmdLoggerList_Click clears the list before
                                                ' calling; ReadParameter_Click does not.
                                                lstLoggerList.Items.Add(Mess, False)
                                                Exit For
                                            Else
                                                Sleep(100)

                                            End If
                                        Else
                                            GoTo Read_Logger_Mem_ERROR

                                        End If
                                    Next WaitFlag

                                    If (WaitFlag = 501) Then
                                        GoTo Read_Logger_Mem_ERROR

                                    End If


                                Else
                                    GoTo Read_Logger_Mem_ERROR

                                End If

                            Else
                                GoTo Read_Logger_Mem_ERROR


                            End If
                        Else
                            GoTo Read_Logger_Mem_ERROR

                        End If
                    Else
                        GoTo Read_Logger_Mem_ERROR

                    End If
                Else
                    GoTo Read_Logger_Mem_ERROR

                End If
            Else
                ' A failed read of the register at the top of a pass shows the message but leaves
                ' through GetLogger_EXIT, so the function still returns True.
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                            & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
                GoTo GetLogger_EXIT

            End If

        Next Logger_Count


' Normal end: writes 0 to the register to close the exchange, ignoring the result, then re-enables
' the buttons and posts the status line.
GetLogger_EXIT:
        '*******************
        Write_Logger_Mem(RetVal, 0)


        Call modifyStateButtonCtrl(Me, 1)

        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr

        Exit Function

' Reached when Get_LoggerNAME fails. That function has already written 0, so only the buttons and
' the status line are restored here.
GetLogger_ERROR:
        '*******************

        Call modifyStateButtonCtrl(Me, 1)

        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr
        Exit Function

' Register handshake failure: a message, a reset write of 0, then Control_Switch re-enables the
' buttons and shows the status line, which is set once more below.
Read_Logger_Mem_ERROR:
        MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                     & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)

        Write_Logger_Mem(RetVal, 0)

        Call Control_Switch(True, 7576)

        Get_Logger = False
        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr

    End Function


    '**********************************************************************
    '*  概要説明：ロガーデータを装置から読込み
    '*  機能： Get_AllLogger
    '*********************************************************************

    Private Function Get_AllLogger() As Boolean

        ' Asks the device for its record count and puts it in txtSetLogger: writes 32768, waits
        ' for 65533, then reads the count with Get_LoggerNUM. Returns False when the device does
        ' not open or a register step fails.
        Get_AllLogger = True


        Dim i As Integer
        Dim RetVal As Integer
        Dim flgRet As Boolean

        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7575) + " " + gstrModbusErr

        ' Buttons are disabled for the whole exchange. On success they stay disabled when
        ' Continue_Flg is set, so the caller's next device step starts with them still off.
        Call modifyStateButtonCtrl(Me, 0)

        Cursor.Current = Cursors.WaitCursor

        If Not Device_Open() Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
            Call modifyStateButtonCtrl(Me, 1)
            Return False
        End If


        flgRet = Read_Logger_Mem(RetVal)

        If flgRet Then
            If RetVal = 65535 Then
                flgRet = Write_Logger_Mem(RetVal, 32768)

                If flgRet Then
                    If RetVal = 32768 Then

                        ' Up to 10 polls 2 seconds apart, about 20 seconds.
                        For i = 1 To 10
                            flgRet = Read_Logger_Mem(RetVal)

                            If flgRet Then
                                If RetVal = 65533 Then
                                    ' A count of 0 or below, which includes a failed
                                    ' Get_LoggerNUM, shows as 0. A positive count calls
                                    ' Get_LoggerNUM again to fill the box, so it costs a second
                                    ' request.
                                    If Get_LoggerNUM() <= 0 Then
                                        txtSetLogger.Text = CType(0, String)
                                    Else
                                        txtSetLogger.Text = CType(Get_LoggerNUM, String)

                                    End If
                                    Exit For
                                Else
                                    Sleep(2000)

                                End If
                            Else
                                GoTo Read_All_Logger_Mem_ERROR

                            End If

                        Next i


                        ' When all 10 polls pass without 65533, the register is reset with 0 and
                        ' the function continues to the success path, returning True with
                        ' txtSetLogger unchanged.
                        If i = 11 Then
                            flgRet = Write_Logger_Mem(RetVal, 0)
                        End If
                    Else
                        GoTo Read_All_Logger_Mem_ERROR

                    End If
                Else
                    GoTo Read_All_Logger_Mem_ERROR

                End If
            Else

                GoTo Read_All_Logger_Mem_ERROR
            End If
        Else
            GoTo Read_All_Logger_Mem_ERROR

        End If

        If Not Continue_Flg Then
            Call modifyStateButtonCtrl(Me, 1)
        End If
        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr
        Exit Function

' The failure path writes 0 to the register and restores the controls through Control_Switch
' before returning False.
Read_All_Logger_Mem_ERROR:
        MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7516) _
                     & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
        flgRet = Write_Logger_Mem(RetVal, 0)
        Call Control_Switch(True, 7576)


        Get_AllLogger = False
        MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr
    End Function
    '**********************************************************************
    '*  概要説明：スイッチ変換関数
    '*  機能： Control_Switch
    '*********************************************************************

    Private Function Control_Switch(ByRef Switcher As Boolean, ByRef MesNum As Short) As Object
        ' Switcher False enters busy mode: buttons off, wait cursor, and status message MesNum.
        ' True leaves it: buttons on, default cursor, and the message followed by gstrModbusErr.
        ' The return value is always an empty string.
        Control_Switch = ""
        If Switcher = False Then
            Call modifyStateButtonCtrl(Me, 0)

            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + MesNum)
            Cursor.Current = Cursors.WaitCursor
        Else
            Call modifyStateButtonCtrl(Me, 1)
            Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + MesNum) + " " + gstrModbusErr
        End If
    End Function


    '**********************************************************************
    '*  概要説明：ロガーデータを読込み
    '*  機能： Read_Logger_Mem
    '*********************************************************************

    Private Function Read_Logger_Mem(ByRef RetVal As Integer) As Boolean

        ' Builds a Modbus read request (function 3) for one register at 3*256+168 = 936 on station
        ' gstrCommStaitionNo. The value comes back in response bytes 3 and 4, after station,
        ' function and byte count.
        Dim activeDataSend, activeDataRecv As Byte()
        Const Sendlen As Short = 7

        ReDim activeDataSend(Sendlen)

        activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)

        activeDataSend(1) = 3

        activeDataSend(2) = 3

        activeDataSend(3) = 168

        activeDataSend(4) = 0

        activeDataSend(5) = 1

        Const Recvlen As Short = 6

        ReDim activeDataRecv(Recvlen)

        Read_Logger_Mem = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)

        ' RetVal is taken from the buffer whether or not execProcess succeeded, so callers test
        ' the Boolean before the value.
        RetVal = ByteToUInt16(activeDataRecv(3), activeDataRecv(4))


    End Function


    '**********************************************************************
    '*  概要説明：ロガーデータを書込み
    '*  機能： Write_Logger_Mem
    '*********************************************************************

    Private Function Write_Logger_Mem(ByRef RetVal As Integer, ByRef Mode As Integer) As Boolean

        ' Writes Mode to the register at 936 with a Modbus single-register write (function 6).
        ' Returns True only when the exchange succeeds and checkWriteWord accepts the reply.
        ' RetVal receives the value echoed in reply bytes 4 and 5, which callers compare with the
        ' value they wrote.
        Dim activeDataSend() As Byte
        Dim activeDataRecv() As Byte
        Dim bytData() As Byte
        Const Sendlen As Short = 7

        ReDim activeDataSend(Sendlen)


        activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)
        activeDataSend(1) = 6
        activeDataSend(2) = 3
        activeDataSend(3) = 168


        ' Values above 32767 cannot pass through CShort, so the command values used by this form
        ' are laid out by hand as high byte then low byte: 33025 = 129*256 + 1 and 32771 = 128*256
        ' + 3.
        If (Mode = 32768) Then
            activeDataSend(4) = 128
            activeDataSend(5) = 0

        ElseIf (Mode = 32785) Then
            activeDataSend(4) = 128
            activeDataSend(5) = 17

        ElseIf (Mode = 33025) Then
            activeDataSend(4) = 129
            activeDataSend(5) = 1

        ElseIf (Mode = 32769) Then
            activeDataSend(4) = 128
            activeDataSend(5) = 1

        ElseIf (Mode = 32771) Then
            activeDataSend(4) = 128
            activeDataSend(5) = 3

        ElseIf (Mode >= 1) And (Mode <= 32767) Then
            ReDim bytData(1)
            Int16ToByte(Fix(CShort(Mode)), bytData)
            activeDataSend(4) = bytData(0)
            activeDataSend(5) = bytData(1)

        End If

        Const Recvlen As Short = 7

        ReDim activeDataRecv(Recvlen)

        Dim RetFlg As Boolean

        RetFlg = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)
        Write_Logger_Mem = True

        If RetFlg Then
            If Not checkWriteWord(activeDataRecv, Mode, 1) Then
                ' Failures of a reset write (Mode 0) show no message; the result is still False.
                If (Mode <> 0) Then
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
                End If

                Write_Logger_Mem = False

            End If
            RetVal = ByteToUInt16(activeDataRecv(4), activeDataRecv(5))

        Else
            If (Mode <> 0) Then
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) _
                         & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
            End If

            Write_Logger_Mem = False

        End If

    End Function


    '**********************************************************************
    '*  概要説明：ロガーナンバー読込み
    '*  機能： Get_LoggerNUM
    '*********************************************************************

    Private Function Get_LoggerNUM() As Integer
        ' Reads one input register (Modbus function 4) at 2*256+38 = 550 and returns it as a
        ' signed 16-bit count. A failed exchange returns 0, which Get_AllLogger shows as 0
        ' records.
        Dim RetFlg As Boolean
        Dim activeDataSend, activeDataRecv As Byte()
        Const Sendlen As Short = 7
        ReDim activeDataSend(Sendlen)

        activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)

        activeDataSend(1) = 4

        activeDataSend(2) = 2

        activeDataSend(3) = 38

        activeDataSend(4) = 0

        activeDataSend(5) = 1

        Const Recvlen As Short = 6

        ReDim activeDataRecv(Recvlen)

        RetFlg = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)

        Dim LoggerCount As Short

        If RetFlg Then
            LoggerCount = ByteToInt16(activeDataRecv(3), activeDataRecv(4))
        Else
            Get_LoggerNUM = 0
            Exit Function

        End If

        Get_LoggerNUM = LoggerCount
    End Function


    '**********************************************************************
    '*  概要説明：ロガ-データ名称を装置から読込み
    '*  機能： Get_LoggerNAME
    '*********************************************************************

    Private Function Get_LoggerNAME(ByVal Site_Num As Integer, ByVal MES As String, ByRef StrOne As String) As Boolean
        ' Reads 15 holding registers from 3*256+26 = 794, a 30-byte block, into StrOne. On a
        ' failed exchange it shows MES, writes 0 to the command register and returns False, so
        ' Get_Logger does not reset again.
        Dim RetFlg As Boolean
        Dim activeDataSend, activeDataRecv As Byte()
        Const Sendlen As Short = 7

        ' 15 registers of 2 bytes each. The reply carries them after station, function and byte
        ' count, which is why the copy below starts at byte 3.
        Const Receivedatalen = 15 * 2

        ReDim activeDataSend(Sendlen)
        StrOne = ""

        activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)

        activeDataSend(1) = 3

        activeDataSend(2) = 3

        activeDataSend(3) = 26

        activeDataSend(4) = 0

        activeDataSend(5) = 15

        Const Recvlen As Short = Receivedatalen + 4

        ReDim activeDataRecv(Recvlen)

        RetFlg = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)
        If Not RetFlg Then
            MsgBox(MES, MsgBoxStyle.OkOnly, MSG_TITLE)

            Dim info As Integer

            Write_Logger_Mem(info, 0)
            Get_LoggerNAME = False
            Exit Function
        End If


        If Chr(activeDataRecv(3)) = "" Then
            Dim info As Integer

            Write_Logger_Mem(info, 0)
            Get_LoggerNAME = False
            Exit Function
        End If


        Dim i As Integer

        ' Bytes 3 to 32 are copied. Zero bytes are skipped rather than treated as the end of the
        ' name.
        For i = 3 To 32
            If Not Chr(activeDataRecv(i)) = Chr(0) Then
                StrOne = StrOne & Chr(activeDataRecv(i))
            End If
        Next
        Get_LoggerNAME = True

    End Function
    ''' <summary>
    ''' Lists record names from the start number in txtSetLoggerNum. It refreshes the device's
    ''' record count, checks that 1 ≤ start ≤ count, clears the list, then fills it with Get_Logger.
    ''' On success the start becomes the current record and item 0 is checked.
    ''' </summary>
    Private Sub cmdLoggerList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoggerList.Click
        Continue_Flg = True
        If Not Get_AllLogger() Then
            Exit Sub

        End If

        ' An empty or out-of-range start ends here with the buttons re-enabled, since Continue_Flg
        ' kept them disabled after Get_AllLogger. Example: with a count of 40, a start of 41 or 0
        ' stops here.
        If txtSetLoggerNum.Text = "" Then
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub

        End If

        If CInt(txtSetLoggerNum.Text) > CInt(txtSetLogger.Text) Or CInt(txtSetLoggerNum.Text) <= 0 Then
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub

        Else
            lstLoggerList.Items.Clear()
            Continue_Flg = False
        End If

        If txtSetLoggerNum.Text = "" Or txtSetLogger.Text = "" Then
            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7513) + My.Resources.ResourceManager.GetString("str" & BASE + 7565)
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        ' frmWait is set up but not shown here; Get_Logger drives its bar, with the record count
        ' as maximum.
        frmWait.lblMssg.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7577)
        frmWait.pbWait.Maximum = CInt(txtSetLogger.Text)
        frmWait.cmdCan.Visible = False
        Call Font_Set(frmWait.Controls)
        frmWait.Refresh()

        ' frmWait is closed whether or not Get_Logger succeeded.
        If Not Get_Logger(CInt(txtSetLoggerNum.Text), True) Then
            frmWait.Close()
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        frmWait.Close()
        ' The listed start becomes the current record and is saved in
        ' gtLogger_Disp.Logger_Number2, which Taihi_Log does not write.
        txtLoggerNum.Text = txtSetLoggerNum.Text
        txtSetLoggerNum.Text = txtSetLoggerNum.Text
        gtLogger_Disp.Logger_Number2.sData = txtSetLoggerNum.Text

        ' Moving the selection to item 0 fires SelectedValueChanged, which checks only that item
        ' and sets txtLoggerNum to Tag + 0.
        If lstLoggerList.Items.Count = 0 Then
            lstLoggerList.SelectedIndex = -1
        Else
            lstLoggerList.SelectedIndex = 0
            lstLoggerList.SetItemChecked(0, True)
        End If


    End Sub


    '**********************************************************************
    '*  概要説明：ロガー測定装置番号を設定
    '*  機能： Set_LoggerNUM
    '*********************************************************************

    Private Function Set_LoggerNUM(ByVal Log_Num As Integer, ByVal MES As String) As Boolean

        ' Writes the record number to the holding register at 3*256+170 = 938 (function 6) and
        ' checks the echo through Check_Ret6. On False it has already made a reset write of 0.
        Dim blnRetValue As Boolean
        Dim activeDataSend, activeDataRecv As Byte()
        Const Sendlen As Short = 7
        ReDim activeDataSend(Sendlen)

        activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)

        activeDataSend(1) = 6

        activeDataSend(2) = 3

        activeDataSend(3) = 170

        ' The record number is the register's word: high byte, then low byte.
        activeDataSend(4) = CByte(Log_Num \ 256)

        ' Example: record 300 gives 300 \ 256 = 1 and 300 Mod 256 = 44.
        activeDataSend(5) = CByte(Log_Num Mod 256)

        Const Recvlen As Short = 7

        ReDim activeDataRecv(Recvlen)

        blnRetValue = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)

        ' Check_Ret6 compares the echo with Log_Num and returns False only when the user cancels
        ' its question; choosing OK carries on as if the write had worked.
        If Not Check_Ret6(blnRetValue, activeDataRecv, MES, 1, Log_Num) Then
            Dim Ret_Val As Integer
            Write_Logger_Mem(Ret_Val, 0)

            Return False
        End If

        Return True

    End Function

    '**********************************************************************
    '*  概要説明：データが読込出来たかをチェック
    '*  機能： Check_Ret6
    '*********************************************************************

    Private Function Check_Ret6(ByRef blnRtn As Boolean, ByRef bytResponseMsg() As Byte, ByRef MES As String, ByRef WordSize As Integer, ByRef UintFlg As Short) As Boolean
        ' Judges a write reply. When the exchange failed or checkWriteWord rejects the echo, it
        ' asks the user OK/Cancel. Cancel restores the controls through Me.Invoke, closes the
        ' device and returns False; OK, or a good reply, returns True.
        Dim MesString As String
        Dim res As Object
        Dim Ret_Val As Boolean
        Dim MesNum As Short

        Check_Ret6 = True

        If blnRtn Then
            '成功

            If Not checkWriteWord(bytResponseMsg, UintFlg, WordSize) Then

                MesString = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf

                MesString = MesString & My.Resources.ResourceManager.GetString("str" & BASE + 4170)

                res = MsgBox(MesString, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)

                If res = MsgBoxResult.Cancel Then
                    Ret_Val = True

                    MesNum = 7576

                    ' Me.Invoke runs Control_Switch on the form's thread. This function is reached
                    ' from Read_Logger_File on the BackgroundWorker thread as well as from
                    ' Get_FileSize on the UI thread.
                    Me.Invoke(Sub() Control_Switch(Ret_Val, MesNum))

                    Check_Ret6 = False

                    Device_Close()

                End If
            End If
        Else
            '失敗

            MesString = MES & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3930) & vbCrLf

            MesString = MesString & My.Resources.ResourceManager.GetString("str" & BASE + 4170)

            res = MsgBox(MesString, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)

            If res = MsgBoxResult.Cancel Then
                Ret_Val = True

                MesNum = 7576

                Me.Invoke(Sub() Control_Switch(Ret_Val, MesNum))

                Device_Close()

                Check_Ret6 = False

            End If
        End If



    End Function

    ''' <summary>
    ''' One button, two jobs. With no current record (txtLoggerNum empty) it lists names from record
    ''' 1. Otherwise, with a save file, a selection and a checked item, it measures the chosen
    ''' record, starts BackgroundWorker1 to download it and blocks in the modal progress dialog
    ''' until the worker finishes.
    ''' </summary>
    Private Sub ReadParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadParameter.Click
        Continue_Flg = True
        If Not Get_AllLogger() Then
            Exit Sub

        End If
        Continue_Flg = False

        ' An empty or zero record count stops here, with a status message and the buttons
        ' re-enabled.
        If txtSetLogger.Text = "" Or txtSetLogger.Text = "0" Then

            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7513) + My.Resources.ResourceManager.GetString("str" & BASE + 7565)
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If


        If txtLoggerNum.Text = "" Then

            frmWait.lblMssg.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7614)
            frmWait.pbWait.Maximum = CInt(txtSetLogger.Text)
            frmWait.cmdCan.Visible = False
            Call Font_Set(frmWait.Controls)
            frmWait.Show()
            frmWait.Refresh()
            ' Get_Logger replaces the 1 with txtSetLoggerNum when that box has text, so the list
            ' starts at that record.
            If Not Get_Logger(1, True) Then
                frmWait.Close()

                Exit Sub

            End If
            ' Both boxes are set to 1 after the listing, whatever start Get_Logger used.
            txtLoggerNum.Text = CType(1, String)
            txtSetLoggerNum.Text = CType(1, String)

            lstLoggerList.SelectedIndex = 0
        Else
            If txtSaveFile.Text <> "" And lstLoggerList.SelectedIndex <> -1 Then
                If lstLoggerList.CheckedItems.Count > 0 Then

                    ' Get_Wave_Data opens the file in append mode, so an existing file is deleted
                    ' after the user confirms; Cancel leaves everything as it is.
                    If System.IO.File.Exists(txtSaveFile.Text) = True Then

                        Dim Ret As Integer

                        Ret = CType(MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7622), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, My.Resources.ResourceManager.GetString("str" & BASE + 7518)), Integer)
                        If (Ret = MsgBoxResult.Cancel) Then
                            GoTo Read_Logger_File_EXIT
                        Else
                            System.IO.File.Delete(txtSaveFile.Text)
                        End If
                    End If

                    Dim SizeOfLog As Long
                    ' Get_FileSize returns the record size in bytes, or -1 after showing its own
                    ' error; -1 skips the download and falls through to the list reset below.
                    SizeOfLog = Get_FileSize()
                    If SizeOfLog <> -1 Then

                        mfrmProgress = New frmProgress

                        ' Bytes to KB, rounded up for any remainder: 1500 bytes gives 1.46 +
                        ' 0.99999, which truncates to 2; 2048 bytes gives exactly 2; 0 bytes gives
                        ' 0.
                        SizeOfLog = CType(Int(SizeOfLog / 1024 + 0.99999), Long)

                        ' Same mapping as txtLoggerNum: Tag 5 and selected index 2 give record 7.
                        StartLogNumber = CType(lstLoggerList.Tag + lstLoggerList.SelectedIndex, Integer)

                        mfrmProgress.mintFormFunc = 1
                        ' When the worker is already busy, nothing starts and the handler falls
                        ' through to the list reset.
                        If Not BackgroundWorker1.IsBusy Then

                            BackgroundWorker1.RunWorkerAsync()   'メイン処理部起動

                            ' Busy mode is entered after the worker starts; RunWorkerCompleted
                            ' leaves it with Control_Switch(True, …).
                            Call Control_Switch(False, 7575)


                            ' The main window's function buttons are disabled for the download and
                            ' re-enabled in BackgroundWorker1_RunWorkerCompleted.
                            With MDIForm1
                                .CmdFlowVelocity.Enabled = False
                                .CmdMaintenance.Enabled = False
                                .CmdLogger.Enabled = False
                                .CmdMeasure.Enabled = False
                                .CmdRange.Enabled = False
                                .CmdSiteSetUp.Enabled = False
                                .CmdSystemSet.Enabled = False
                            End With


                            Dim TotalTime As Long
                            Dim TotalTimeString As String
                            Dim SizeOfSecond As Double

                            ' Estimated time is SizeOfLog × about 0.90335 seconds. Example: 100 KB
                            ' gives 90 s, which is at least 60, so it is shown as Fix(90 / 60) = 1
                            ' with unit string 7740. 50 KB gives 45 s, shown as 45 with string
                            ' 7750.
                            TotalTime = Get_TotalTime(SizeOfLog)
                            SizeOfSecond = Get_SizeOfSecond(SizeOfLog)

                            TotalTimeString = String.Empty

                            TotalTimeString = My.Resources.ResourceManager.GetString("str" & BASE + 7700)
                            TotalTimeString = TotalTimeString & " : " & CType(SizeOfLog, String)
                            TotalTimeString = TotalTimeString & My.Resources.ResourceManager.GetString("str" & BASE + 7730)

                            TotalTimeString = TotalTimeString & "/"
                            If (TotalTime < 60) Then

                                TotalTimeString = TotalTimeString & My.Resources.ResourceManager.GetString("str" & BASE + 7710)
                                TotalTimeString = TotalTimeString & " : " & CType(TotalTime, String)
                                TotalTimeString = TotalTimeString & My.Resources.ResourceManager.GetString("str" & BASE + 7750)
                            Else
                                TotalTime = CType(Fix(TotalTime / 60), Long)
                                TotalTimeString = TotalTimeString & My.Resources.ResourceManager.GetString("str" & BASE + 7710)
                                TotalTimeString = TotalTimeString & " : " & CType(TotalTime, String)
                                TotalTimeString = TotalTimeString & My.Resources.ResourceManager.GetString("str" & BASE + 7740)
                            End If


                            With mfrmProgress

                                .Label1.Visible = True
                                .Label1.Text = TotalTimeString

                                .Label2.Visible = True
                                .Label2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7720) & " : 0"

                                .cmdCancel.Visible = True

                                .Timer1.Enabled = True

                                .Height = CType(110 + 5, Integer)

                                ' ShowDialog blocks here while the worker runs. RunWorkerCompleted
                                ' closes the dialog, and the Exit Sub after it skips the list
                                ' reset below.
                                .ShowDialog()

                            End With

                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If


        ' Reached when listing from record 1 succeeded, or when the download could not start: no
        ' file, nothing selected or checked, size read failed, or worker busy.
        gtLogger_Disp.Logger_Number2.sData = txtSetLoggerNum.Text

        ' Resets the selection to item 0; when the index changes, SelectedValueChanged also sets
        ' txtLoggerNum to Tag + 0.
        If lstLoggerList.Items.Count = 0 Then
            lstLoggerList.SelectedIndex = -1
        Else
            lstLoggerList.SelectedIndex = 0
            lstLoggerList.SetItemChecked(0, True)
        End If

' Shared exit, also reached when the user declines to overwrite the save file. It re-enables the
' buttons and closes frmWait whether or not it was shown.
Read_Logger_File_EXIT:
        Call modifyStateButtonCtrl(Me, 1)
        frmWait.Close()

    End Sub

    Private Sub lstLoggerList_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstLoggerList.SelectedValueChanged
        ' Keeps at most one checked item, the selected one, and shows its record number Tag +
        ' index in txtLoggerNum. With Tag 5 and index 3, txtLoggerNum shows 8; with no selection
        ' every item is unchecked.
        Dim i As Integer

        Dim Num As Integer

        Num = lstLoggerList.SelectedIndex

        For i = 0 To lstLoggerList.Items.Count - 1
            If Num = i Then
                lstLoggerList.SetItemChecked(i, True)
            Else
                lstLoggerList.SetItemChecked(i, False)
            End If
        Next i

        txtLoggerNum.Text = CType(lstLoggerList.Tag + lstLoggerList.SelectedIndex, String)

    End Sub

    Private Sub lstLoggerList_KeyDown(sender As Object, e As KeyEventArgs) Handles lstLoggerList.KeyDown

        ' Arrow keys check the neighbouring item in the direction pressed, or the same end item at
        ' the first or last position. The handler then recomputes txtLoggerNum from the current
        ' selection. An empty list is ignored.
        Dim intSelectedIndex As Integer

        If lstLoggerList.Items.Count = 0 Then
            Exit Sub
        End If
        intSelectedIndex = lstLoggerList.SelectedIndex

        Select Case e.KeyCode
            Case Keys.Left, Keys.Up

                If intSelectedIndex = 0 Then
                    lstLoggerList.SetItemChecked(0, True)
                Else
                    lstLoggerList.SetItemChecked(intSelectedIndex - 1, True)
                End If
            Case Keys.Right, Keys.Down

                If intSelectedIndex = (lstLoggerList.Items.Count - 1) Then
                    lstLoggerList.SetItemChecked(lstLoggerList.Items.Count - 1, True)
                Else
                    lstLoggerList.SetItemChecked(intSelectedIndex + 1, True)

                End If
        End Select

        txtLoggerNum.Text = CType(lstLoggerList.Tag + lstLoggerList.SelectedIndex, String)


    End Sub

    '**********************************************************************
    '*  概要説明：ロガーデータの保存ファイル名設定
    '*  機能： cmdSaveFile_Click
    '*********************************************************************

    Private Sub cmdSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveFile.Click

        ' Lets the user pick a CSV target. Only a non-empty chosen name is stored in txtSaveFile,
        ' and cancelling keeps the previous path. Error 2 is swallowed; any other error is shown.
        On Error GoTo ErrHandler

        Me.SaveFileDialog1.Filter = "(*.csv)|*.csv"
        Me.SaveFileDialog1.FilterIndex = 1
        ' The dialog asks about overwriting at pick time; ReadParameter_Click asks again before
        ' deleting the file.
        Me.SaveFileDialog1.OverwritePrompt = True
        Me.SaveFileDialog1.CreatePrompt = False
        Me.SaveFileDialog1.CheckPathExists = True

        Dim result As System.Windows.Forms.DialogResult = Me.SaveFileDialog1.ShowDialog()

        If result = Windows.Forms.DialogResult.Cancel Then
            Cursor.Current = Cursors.Default

            Exit Sub
        End If

        If Me.SaveFileDialog1.FileName = "" Then
            Exit Sub
        End If

        txtSaveFile.Text = Me.SaveFileDialog1.FileName
        Exit Sub

ErrHandler:
        If Err.Number = 2 Then

            Exit Sub
        Else

            MsgBox(ErrorToString(Err.Number), MsgBoxStyle.Critical, MSG_TITLE)
        End If

    End Sub


    '**********************************************************************
    '*  概要説明： 読込みコマンド   　　　　
    '*  機能： Read_Logger_File
    '*  戻り値： 正常, False=失敗
    '*********************************************************************

    Public Function Read_Logger_File(ByRef Log_Num As Integer) As Boolean
        ' Downloads one pass of record Log_Num into the save file. With the register at 65535 it
        ' writes 33025, waits for 65532, sends the record number with Set_LoggerNUM, waits for
        ' 65533, then appends data with Get_Wave_Data. It runs on the BackgroundWorker thread, so
        ' status and button changes go through Me.Invoke.
        Read_Logger_File = True
        Dim RetFlg As Boolean
        Dim RetVal As Integer
        Dim WaitY As Integer
        Dim j As Integer

        If Not Device_Open() Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
            Me.Invoke(Sub() modifyStateButtonCtrl(Me, 1))
            Cursor.Current = Cursors.Default
            Me.Invoke(Sub() MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 3950))
            Exit Function
        End If

        'ロガーデータ読出し要求

        RetFlg = Read_Logger_Mem(RetVal)

        If RetFlg Then
            If RetVal = 65535 Then
                RetFlg = Write_Logger_Mem(RetVal, 33025)

                If RetFlg Then
                    If RetVal = 33025 Then
                        ' Up to 5 polls 100 ms apart for 65532.
                        For WaitY = 1 To 5
                            RetFlg = Read_Logger_Mem(RetVal)

                            If RetFlg Then
                                If RetVal = 65532 Then

                                    ' Set_LoggerNUM may question the user through Check_Ret6. A
                                    ' Cancel there closes the device and, after Set_LoggerNUM's
                                    ' own reset write, jumps to Read_Logger_File_ERROR.
                                    If Not Set_LoggerNUM(Log_Num, My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574)) Then
                                        GoTo Read_Logger_File_ERROR
                                    End If
                                    Exit For
                                Else
                                    Sleep(100)
                                End If
                            Else
                                GoTo Read_Logger_File_ERROR1
                            End If

                        Next WaitY
                        If WaitY = 6 Then
                            GoTo Read_Logger_File_ERROR1
                        End If
                    Else
                        GoTo Read_Logger_File_ERROR1

                    End If
                Else
                    GoTo Read_Logger_File_ERROR1

                End If
            Else
                GoTo Read_Logger_File_ERROR1
            End If

        Else
            ' A failed first read shows a message but does not leave; the code goes on to the
            ' polling loop below.
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)

        End If
        'ロガーデータ読出し確認

        For j = 1 To 10

            ' Up to 10 polls one second apart for 65533 before the data blocks are read; a failed
            ' read or an exhausted wait ends in Read_Logger_File_ERROR1.
            RetFlg = Read_Logger_Mem(RetVal)

            If RetFlg Then
                If RetVal = 65533 Then

                    If (Not Get_Wave_Data()) Then
                        ' The result is False only when Get_Wave_Data returns False. Every other
                        ' exit, including both error labels, leaves it True, and True ends the
                        ' loop in BackgroundWorker1_DoWork.
                        Read_Logger_File = False
                    End If
                    Exit For

                Else
                    Sleep(1000)
                End If
            Else

                GoTo Read_Logger_File_ERROR1
            End If

        Next j

        If j = 11 Then

            GoTo Read_Logger_File_ERROR1


        End If

' The normal end and the Set_LoggerNUM failure share this label; the status line is posted only
' while the result is still True.
Read_Logger_File_ERROR:

        If (Read_Logger_File = True) Then
            Me.Invoke(Sub() MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr)
        End If

        Exit Function
' Handshake failure: a MsgBox from the worker thread, a reset write of 0, then the status line
' through Me.Invoke.
Read_Logger_File_ERROR1:
        MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
        Write_Logger_Mem(RetVal, 0)

        Me.Invoke(Sub() MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 7576) + " " + gstrModbusErr)


    End Function

    '**********************************************************************
    '*  概要説明：誘導管路の流量、流速、時刻を読込み及び作成 
    '*  機能： Get_Wave_Data
    '*********************************************************************

    Private Function Get_Wave_Data() As Boolean
        ' Reads up to 32 data blocks of 64 input registers (128 bytes) each and appends their
        ' bytes as characters to the save file. Block j starts at register &H1700 + 128 × j. After
        ' each block it reads the command register: 65534 resets it and ends, and 65535 ends with
        ' False. A short or empty block or a failed exchange also ends the read. One call writes
        ' at most 32 × 128 = 4096 bytes.
        Dim PRTS As Integer
        Dim RetFlg As Boolean
        Dim b(1) As Byte
        Dim activeDataSend, activeDataRecv As Byte()
        Dim Sendlen As Short
        Dim Recvlen As Short
        Dim i_1024 As Short
        Dim j_16 As Short
        Dim i As Short

        ' Any run-time error, such as a file that cannot be opened, jumps to the label that closes
        ' file number 1; the result then stays True.
        On Error GoTo Get_WaveData_End

        Get_Wave_Data = True
        ' File number 1 is fixed, and Append adds to what earlier passes of the same download
        ' wrote.
        FileOpen(1, txtSaveFile.Text, OpenMode.Append)

        Sendlen = 7
        i_1024 = &H1700

        For j_16 = 0 To 31
            Application.DoEvents()

            Int16ToByte(i_1024, b)

            ReDim activeDataSend(Sendlen)

            activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)
            activeDataSend(1) = 4
            activeDataSend(2) = b(0)
            activeDataSend(3) = b(1)

            activeDataSend(4) = 0
            activeDataSend(5) = 64

            ' Room for station, function and byte count plus 128 data bytes.
            Recvlen = 132

            ReDim activeDataRecv(Recvlen)

            RetFlg = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 2)

            ' An empty block ends the read; a failed read leaves the buffer empty too, and goes to
            ' the failure branch below.
            If RetFlg And activeDataRecv(2) = 0 Then
                Exit For
            End If

            If RetFlg = True Then

                ' activeDataRecv(2) is the reply's byte count, so only the bytes actually sent are
                ' appended. With 128 bytes, i runs 0 to 127 over reply bytes 3 to 130.
                For i = 0 To activeDataRecv(2) - 1

                    If outputdata = "" Then
                        outputdata = Chr(activeDataRecv(i + 3))
                    Else
                        outputdata = outputdata & Chr(activeDataRecv(i + 3))
                    End If

                Next

                ' Checked after every successful block, so a finished or stopped transfer is
                ' noticed before the next request.
                RetFlg = Read_Logger_Mem(PRTS)
                If RetFlg Then
                    If PRTS = 65534 Then
                        Write_Logger_Mem(PRTS, 0)
                        Exit For
                    End If
                    If PRTS = 65535 Then
                        Get_Wave_Data = False
                        Exit For
                    End If
                End If
                ' A block shorter than 128 bytes is taken as the last one.
                If activeDataRecv(2) <> 128 Then
                    Exit For
                End If

            Else
                MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
                Write_Logger_Mem(PRTS, 0)
                Exit For
            End If

            ' Advances the start register by 128 for the next block: &H1700, &H1780, &H1800 and so
            ' on.
            i_1024 = CShort(i_1024 + 128)

        Next

        ' Print writes the text without a line ending, so successive passes join without
        ' separators in the file.
        Print(1, outputdata)
        outputdata = ""

        FileClose(1)

        Exit Function

Get_WaveData_End:
        FileClose(1)

    End Function

    '**********************************************************************
    '*  概要説明： 画面の文字を設定   　　　　
    '*  機能： C02_LOGGER_FrmInit
    '*********************************************************************

    Private Sub C02_LOGGER_FrmInit()

        ' Fills each caption from resources keyed "str" & (BASE + id). When BASE is 0, combined
        ' captions are joined directly; otherwise a space separates the parts.
        With Me
            .ReadParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
            .Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513)

            .grpLogger.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513)
            .lbLoggerList.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514)
            .lbLoggerNum.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7515)
            If BASE = 0 Then

                .grpLoggerSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 2120)
            Else
                .grpLoggerSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & " " & My.Resources.ResourceManager.GetString("str" & BASE + 2120)

            End If

            .lbSetLogger.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7516)

            .lbSetLoggerNum.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7515)
            If BASE = 0 Then

                .cmdLoggerList.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 2090)
                .CmdLogClear.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 3880)
            Else

                .cmdLoggerList.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & " " & My.Resources.ResourceManager.GetString("str" & BASE + 2090)
                .CmdLogClear.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7514) _
                                      & " " & My.Resources.ResourceManager.GetString("str" & BASE + 3880)

            End If


            If BASE = 0 Then

                .grpReadData.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 2030)
            Else
                .grpReadData.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513) _
                                      & " " & My.Resources.ResourceManager.GetString("str" & BASE + 2030)

            End If

            .lbSaveFile.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7518)
            .cmdSaveFile.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7519)

            .grpSD.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7509) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 2030)

            .lbSDPath.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7518)
            .CmdSDSave.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7519)
            .CmdSDReadGo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030) _
                                      & My.Resources.ResourceManager.GetString("str" & BASE + 3922)

            ' Record numbers and counts are limited to five characters.
            .txtLoggerNum.MaxLength = 5
            .txtSetLogger.MaxLength = 5
            .txtSetLoggerNum.MaxLength = 5

        End With

    End Sub

    ''' <summary>
    ''' Saves the entries on every close, including the close queued by frmLogger_Deactivate, so
    ''' SetteiHannei can restore them next time.
    ''' </summary>
    Private Sub frmLogger_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Call Taihi_Log()

    End Sub
    Sub Taihi_Log()
        ' Writes the current record, the record count, the save path and every list name into
        ' gtLogger_Disp. The start number (Logger_Number2) is stored elsewhere: when a listing
        ' completes, or when the form is cleared.
        With Me
            gtLogger_Disp.Logger_Number.sData = .txtLoggerNum.Text
            gtLogger_Disp.Set_Logger_Number.sData = .txtSetLogger.Text
            gtLogger_Disp.Save_File.sData = .txtSaveFile.Text

            ' Count - 1 is -1 for an empty list, which gives a zero-length array, so SetteiHannei
            ' then adds nothing.
            ReDim gtLogger_Disp.Log_Name(.lstLoggerList.Items.Count - 1)
            For idx As Integer = 0 To .lstLoggerList.Items.Count - 1
                gtLogger_Disp.Log_Name(idx).sData = .lstLoggerList.Items(idx).ToString()
            Next

        End With
    End Sub
    Private Sub CmdLogClear_Click(sender As Object, e As EventArgs) Handles CmdLogClear.Click
        ' Empties all entries and the list, and clears the saved start number too; Taihi_Log
        ' overwrites the other saved values when the form closes.
        Me.txtLoggerNum.Text = ""
        Me.txtSetLoggerNum.Text = ""

        Me.txtSetLogger.Text = ""
        Me.txtSaveFile.Text = ""

        Me.lstLoggerList.Items.Clear()
        gtLogger_Disp.Logger_Number2.sData = ""

    End Sub

    Private Sub txtSetLoggerNum_Leave(sender As Object, e As EventArgs) Handles txtSetLoggerNum.Leave

        ' Rejects non-numeric input (chkNumeric below 0): it selects the whole text, shows a
        ' message and returns focus to the box.
        Dim RetVal As Integer

        RetVal = chkNumeric((txtSetLoggerNum.Text), Len(txtSetLoggerNum.Text))

        If RetVal < 0 Then
            txtSetLoggerNum.SelectionStart = 0
            txtSetLoggerNum.SelectionLength = Len(txtSetLoggerNum.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3920))
            txtSetLoggerNum.Focus()

            Exit Sub
        End If

    End Sub

    Private Function Get_FileSize() As Long
        Dim activeDataSend, activeDataRecv As Byte()
        ' Returns the byte size of record txtLoggerNum, or -1 after showing an error. Handshake:
        ' with the register at 65535, write 32769 and expect 65535 at once, then write 32771, wait
        ' for 65532, send the record number and wait for 65533. Finally it reads two input
        ' registers at 2*256+172 = 684 as one 32-bit value. Any unexpected register value falls
        ' through the nested Ifs to the error label.
        Dim Sendlen As Short
        Dim Recvlen As Short
        Dim Ret_Val As Integer
        Dim RetFlg As Boolean
        Dim i As Integer
        Dim j As Integer

        'ダイアログフラッシュを避けるため
        Call modifyStateButtonCtrl(Me, 0)

        '接続チェック
        If Not Device_Open() Then

            MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 3950), CType(MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, MsgBoxStyle), Nothing)
            Call modifyStateButtonCtrl(Me, 1)
            Cursor.Current = Cursors.Default
            MDIForm1.StatusBar1.Items(0).Text = CType(Now, String) + " " + My.Resources.ResourceManager.GetString("str" & BASE + 3950)
            Return -1
        End If

        ' On success the buttons stay disabled. ReadParameter_Click enters busy mode right after,
        ' and on -1 it re-enables them at its exit label.
        RetFlg = Read_Logger_Mem(Ret_Val)

        If RetFlg Then
            If Ret_Val = 65535 Then
                RetFlg = Write_Logger_Mem(Ret_Val, 32769)
                If RetFlg Then
                    If Ret_Val = 32769 Then

                        RetFlg = Read_Logger_Mem(Ret_Val)
                        If RetFlg Then
                            If Ret_Val = 65535 Then
                                RetFlg = Write_Logger_Mem(Ret_Val, 32771)

                                If RetFlg Then
                                    If Ret_Val = 32771 Then
                                        ' Up to 10 polls 100 ms apart for 65532, and inside that
                                        ' up to 10 more for 65533; when the inner wait runs out,
                                        ' the outer loop carries on polling.
                                        For i = 1 To 10

                                            RetFlg = Read_Logger_Mem(Ret_Val)
                                            If RetFlg Then
                                                If Ret_Val = 65532 Then
                                                    If Not Set_LoggerNUM(CType(txtLoggerNum.Text, Integer), My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574)) Then
                                                        GoTo Read_Logger_File_ERROR
                                                    End If
                                                    For j = 1 To 10
                                                        RetFlg = Read_Logger_Mem(Ret_Val)
                                                        If RetFlg Then
                                                            If Ret_Val = 65533 Then
                                                                Sendlen = 7
                                                                ReDim activeDataSend(Sendlen)
                                                                activeDataSend(0) = CType(CType(gstrCommStaitionNo, Short), Byte)
                                                                activeDataSend(1) = 4
                                                                activeDataSend(2) = 2
                                                                activeDataSend(3) = 172
                                                                activeDataSend(4) = 0
                                                                activeDataSend(5) = 2
                                                                Recvlen = 8
                                                                ReDim activeDataRecv(Recvlen)
                                                                RetFlg = execProcess(activeDataSend, Sendlen, activeDataRecv, Recvlen, 0)
                                                                If RetFlg Then
                                                                    ' Bytes 3 to 6 hold the two registers, after
                                                                    ' station, function and byte count.
                                                                    Get_FileSize = ByteToInt32(activeDataRecv(3), activeDataRecv(4), activeDataRecv(5), activeDataRecv(6))
                                                                    Exit Function
                                                                End If
                                                                GoTo Read_Logger_File_ERROR
                                                            End If
                                                            Sleep(100)
                                                        Else
                                                            GoTo Read_Logger_File_ERROR
                                                        End If
                                                    Next j
                                                Else
                                                    Sleep(100)
                                                End If
                                            Else
                                                GoTo Read_Logger_File_ERROR
                                            End If
                                        Next i
                                        If i = 11 Then
                                            GoTo Read_Logger_File_ERROR
                                        End If
                                        Exit Function
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

' Error end: a message and a status line, a reset write of 0, and -1 so the caller skips the
' download.
Read_Logger_File_ERROR:
        MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)
        MDIForm1.StatusBar1.Items(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7513) & My.Resources.ResourceManager.GetString("str" & BASE + 7574)
        Write_Logger_Mem(Ret_Val, 0)

        Get_FileSize = -1

    End Function


    Private Function Get_TotalTime(ByVal LoggFileSize As Long) As Long

        ' Estimated download seconds for a size of LoggFileSize KB. It multiplies the size by the
        ' average of the three factors, about 0.90335 s per KB, and converts the product to Long
        ' with rounding. Example: 100 KB gives 90.3, which becomes 90. Anything that rounds to 0,
        ' including a 0 KB size, returns 1.
        Dim SizeOfSecond_1 As Double
        Dim SizeOfSecond_2 As Double
        Dim SizeOfSecond_3 As Double

        Dim SizeOfSecond As Double

        SizeOfSecond_1 = 0.8978494623655914
        SizeOfSecond_2 = 0.9096045197740112
        SizeOfSecond_3 = 0.902605459057072

        SizeOfSecond = (SizeOfSecond_1 + SizeOfSecond_2 + SizeOfSecond_3) / 3

        Get_TotalTime = CType(LoggFileSize * SizeOfSecond, Long)


        If (Get_TotalTime = 0) Then

            Return 1
        End If

    End Function

    Private Function Get_SizeOfSecond(ByVal LoggFileSize As Long) As Double

        ' Returns the average of three fixed factors, about 1.107, whatever size is passed.
        Dim SizeOfSecond_1 As Double
        Dim SizeOfSecond_2 As Double
        Dim SizeOfSecond_3 As Double

        Dim SizeOfSecond As Double
        SizeOfSecond_1 = 1.1137724550898203
        SizeOfSecond_2 = 1.0993788819875776
        SizeOfSecond_3 = 1.1079037800687286

        SizeOfSecond = (SizeOfSecond_1 + SizeOfSecond_2 + SizeOfSecond_3) / 3

        Get_SizeOfSecond = SizeOfSecond
        Exit Function

    End Function

    Private Function Cancel_Read_Logger_File() As Boolean
        ' After a one-second pause, writes 0 to the command register and polls up to 10 times, a
        ' second apart, for 65535. Returns True only when 65535 is seen; a failed write, a failed
        ' read or an exhausted wait returns False.
        Dim i As Integer

        Dim RetFlg As Boolean
        Dim Ret_Val As Integer

        Threading.Thread.Sleep(1000)

        Cancel_Read_Logger_File = False
        RetFlg = Write_Logger_Mem(Ret_Val, 0)

        If RetFlg = True Then
            For i = 1 To 10
                RetFlg = Read_Logger_Mem(Ret_Val)

                If RetFlg Then
                    If Ret_Val = 65535 Then
                        Exit For
                    Else
                        Sleep(1000)
                    End If
                Else
                    Cancel_Read_Logger_File = False
                    GoTo Read_Logger_File_ERROR

                End If
            Next i
            If i = 11 Then
                Cancel_Read_Logger_File = False
            Else
                Cancel_Read_Logger_File = True
            End If

        End If

Read_Logger_File_ERROR:

        Exit Function

    End Function

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        ' Closing the progress form ends the ShowDialog call in ReadParameter_Click. Under Mono a modal form
        ' disposed without Close leaves the forms it disabled disabled, so it is closed first.
        mfrmProgress.Close()
        mfrmProgress.Dispose() 'フォームを閉じる

        ' A cancelled run ends with status message 7627 and any other end with 7576; both
        ' re-enable the form's buttons through Control_Switch.
        If e.Cancelled Then 'キャンセル終了

            Call Control_Switch(True, 7627)


        Else

            Call Control_Switch(True, 7576)

        End If


        ' Re-enables the main window buttons that ReadParameter_Click disabled.
        With MDIForm1

            .CmdFlowVelocity.Enabled = True
            .CmdMaintenance.Enabled = True
            .CmdLogger.Enabled = True
            .CmdMeasure.Enabled = True
            .CmdRange.Enabled = True
            .CmdSiteSetUp.Enabled = True
            .CmdSystemSet.Enabled = True
        End With
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Repeats Read_Logger_File for StartLogNumber until it returns True or cancellation is
        ' requested. Cancellation is checked only after a pass, so the current pass always
        ' finishes first.
        Dim worker As System.ComponentModel.BackgroundWorker
        worker = CType(sender, System.ComponentModel.BackgroundWorker)

        ' Read_Logger_File runs on this thread; what it changes on the screen goes through Me.Invoke.

        Dim Loopstr As Long

        Loopstr = 1
        Do While True

            mblnLogger = Read_Logger_File(StartLogNumber)


            ' Each pass counts as 4096 bytes, the most one Get_Wave_Data call reads: after pass 3,
            ' SizeOfReal = 4096 × 3 / 1024 = 12 KB.
            mfrmProgress.SizeOfReal = CType((4096 * Loopstr) / 1024, Long)

            If worker.CancellationPending Then

                Dim blnRet As Boolean
                ' On cancel the register is reset. e.Cancel is set only when the register returns
                ' to 65535; otherwise a message is shown and the worker ends as a normal
                ' completion.
                blnRet = Cancel_Read_Logger_File()

                If blnRet Then
                    e.Cancel = True
                Else
                    MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 7514) & My.Resources.ResourceManager.GetString("str" & BASE + 7574), MsgBoxStyle.OkOnly, MSG_TITLE)

                End If
                Exit Sub

            End If

            ' True ends the download. False, which follows a block after which the register read
            ' 65535, starts another pass with a fresh request.
            If mblnLogger Then
                Exit Sub
            End If

            Loopstr = Loopstr + 1
        Loop

    End Sub
End Class

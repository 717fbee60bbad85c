' Reads maintenance values from the connected unit and shows them on the form, releases the unit's
' test mode, and runs a full configuration read into a chosen CSV file. Each device request is a
' byte frame built in place, with the station number first. execProcess sends it, and the fields
' are taken from fixed offsets in the reply. Check boxes choose which fields a read fills in, and
' their CheckStateChanged handlers enable the matching controls. modifyStateButtonCtrl(Me, 0) and
' (Me, 1) are called in pairs around device work. The full read runs Read_Start on
' BackgroundWorker1 behind a modal progress form and hands its result back through mblnAllRead.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

Partial Friend Class frmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs three request/reply exchanges in turn and fills only the controls whose check boxes are
    ''' ticked. A failed exchange skips its own fields but does not stop the later exchanges. The
    ''' final status line appends gstrModbusErr, so it shows the outcome of the exchanges. When
    ''' mblnWriteFlag is set, the buttons, cursor and status bar are left untouched, which leaves
    ''' them to whatever code set the flag.
    ''' </summary>
    Private Sub ReadParameter2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadParameter2.Click
        Dim blnRet As Boolean
        Dim bytSndBuf() As Byte
        Dim bytRcvBuf() As Byte
        Dim Value As Double
        Dim dataLen As Short
        Dim i As Integer
        Dim wkStr As String
        Dim cntAddr As Short
        Dim linefeedPos As Short

        ' ﾁｪｯｸ                 2
        If checkMainteTab(Me, 2) = False Then Exit Sub

        ' The buttons are disabled here and re-enabled before each later exit, but only when
        ' mblnWriteFlag is False, so the two calls always match.
        If mblnWriteFlag = False Then
            Call modifyStateButtonCtrl(Me, 0)

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7605))
        End If

        'PFCユニットオープン
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.OkOnly)
            If mblnWriteFlag = False Then
                Call modifyStateButtonCtrl(Me, 1)
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950))
            End If
            Exit Sub
        End If

        '-------------------------2006/02/24 ------------------------begin
        '運転モード(新)
        '--------------------------------
        'I入力チェック読み込み
        '--------------------------------
        ' Bの変更で毎回読込みを行う
        ' (AGのデータも取得)
        dataLen = 7
        ' ReDim (7) gives 8 bytes. Only indexes 0 to 5 are filled, and execProcess is told the
        ' frame length is 7. The last byte (24) matches the reply layout: 24 two-byte values are
        ' 48 bytes, which fill reply indexes 3 to 50.
        ReDim bytSndBuf(dataLen)
        bytSndBuf(0) = CShort(gstrCommStaitionNo)
        bytSndBuf(1) = 4
        bytSndBuf(2) = 2
        bytSndBuf(3) = 12
        bytSndBuf(4) = 0
        bytSndBuf(5) = 24
        dataLen = 52
        ' ReDim (52) gives 53 bytes, indexes 0 to 52, so the reply buffer holds the 3 leading
        ' bytes, the 48 data bytes and 2 more.
        ReDim bytRcvBuf(dataLen)

        blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
        If blnRet = True Then

            'I_CHｸﾘｯｸ
            If chkIInCheck.Checked = True Then
                ' The channel radio buttons pick which 8-byte block fills txtIInCheck: the block
                ' at offset 3 for CH1 or at offset 11 for CH2. If neither button is checked, the
                ' box keeps its old text.
                If RdoCH1.Checked = True Then
                    cntAddr = 3
                    linefeedPos = 8
                    getDouble(bytRcvBuf, cntAddr, linefeedPos, Value)
                    ' Value is filled by getDouble through its ByRef argument. It is rounded by
                    ' FncHalfAdjust and then always shown with exactly three decimals, for example
                    ' "0.000".
                    wkStr = VB6.Format(FncHalfAdjust(Value, 3), "0.000")
                    txtIInCheck.Text = wkStr

                ElseIf RdoCH2.Checked = True Then
                    cntAddr = 11
                    linefeedPos = 8
                    getDouble(bytRcvBuf, cntAddr, linefeedPos, Value)
                    wkStr = VB6.Format(FncHalfAdjust(Value, 3), "0.000")
                    txtIInCheck.Text = wkStr
                End If
            End If

            If chkDInCheck.Checked = True Then
                ' Offset 19 is the next 8-byte block after the channel 2 block at 11.
                cntAddr = 19
                linefeedPos = 8
                getDouble(bytRcvBuf, cntAddr, linefeedPos, Value)
                wkStr = VB6.Format(FncHalfAdjust(Value, 3), "0.000")
                txtDInCheck.Text = wkStr
            End If

            'ﾊﾞｰｼﾞｮﾝ読み込み
            If chkVersion.CheckState = System.Windows.Forms.CheckState.Checked Then

                wkStr = ""
                ' The version is the last 8 data bytes, indexes 43 to 50, each turned into one
                ' character by Chr. The text is therefore always 8 characters long, including any
                ' padding bytes the unit sends.
                wkStr = wkStr & Chr(bytRcvBuf(43)) & Chr(bytRcvBuf(44)) & Chr(bytRcvBuf(45)) & Chr(bytRcvBuf(46)) & Chr(bytRcvBuf(47)) & Chr(bytRcvBuf(48)) & Chr(bytRcvBuf(49)) & Chr(bytRcvBuf(50))
                txtVersion.Text = wkStr

            End If
        End If

        '--------------------------------
        ' 流量単位の読込み
        ' 仕様の読込み
        '--------------------------------
        dataLen = 7
        ' Second exchange: the last byte is 3, and the reply buffer has 11 bytes (indexes 0 to
        ' 10). The three two-byte values sit at 3-4, 5-6 and 7-8. Only the first and third values
        ' are used.
        ReDim bytSndBuf(dataLen)
        bytSndBuf(0) = CShort(gstrCommStaitionNo)
        bytSndBuf(1) = 3
        bytSndBuf(2) = 3
        bytSndBuf(3) = 108
        bytSndBuf(4) = 0
        bytSndBuf(5) = 3
        dataLen = 10
        ReDim bytRcvBuf(dataLen)
        blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
        If blnRet = True Then

            ' 流量単位
            If chkFlowOpt.CheckState = System.Windows.Forms.CheckState.Checked Then

                i = ByteToInt16(bytRcvBuf(3), bytRcvBuf(4))
                ' The value read from the unit is used directly as the item index. It must lie
                ' between -1 and the combo's item count minus 1, or the SelectedIndex assignment
                ' throws.
                cmbFlowOpt.SelectedIndex = i

            End If

            ' 仕様
            If ChkSpecification.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(bytRcvBuf(7), bytRcvBuf(8))
                cmbSpecification.SelectedIndex = i
            End If

        End If

        '--------------------------------
        ' 電流出力値
        ' テストモード
        '--------------------------------
        dataLen = 7
        ' Third exchange: the last byte is 4, and the reply buffer has 13 bytes. The four values
        ' sit at 3-4, 5-6, 7-8 and 9-10, and all of them are used below.
        ReDim bytSndBuf(dataLen)
        bytSndBuf(0) = CShort(gstrCommStaitionNo)
        bytSndBuf(1) = 3
        bytSndBuf(2) = 3
        bytSndBuf(3) = 202
        bytSndBuf(4) = 0
        bytSndBuf(5) = 4
        dataLen = 12
        ReDim bytRcvBuf(dataLen)
        blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
        If blnRet = True Then
            '電流出力値
            If chkIOutCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(bytRcvBuf(3), bytRcvBuf(4))
                txtIOutCheck.Text = CStr(i)
            End If
            'テストモード
            If chkTestMode.CheckState = System.Windows.Forms.CheckState.Checked Then
                i = ByteToInt16(bytRcvBuf(5), bytRcvBuf(6))
                ' Setting SelectedIndex raises cmbTestMode_SelectedIndexChanged, which enables
                ' txtTestData and txtTrac only when the new index is 1.
                cmbTestMode.SelectedIndex = i

                'テストデータ
                i = ByteToInt16(bytRcvBuf(7), bytRcvBuf(8))
                txtTestData.Text = CStr(i)
                'ﾄﾗｯｷﾝｸﾞ
                i = ByteToInt16(bytRcvBuf(9), bytRcvBuf(10))
                txtTrac.Text = CStr(i)
            End If
        End If
        '-------------------------2006/02/24 ------------------------end

        If mblnWriteFlag = False Then
            Call modifyStateButtonCtrl(Me, 1)

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' Message BASE+7606 is shown whether or not the exchanges succeeded. The appended
            ' gstrModbusErr carries the error detail.
            StatusBar2.Items.Item(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7606)) & " " & gstrModbusErr
        End If

    End Sub

    ''' <summary>
    ''' Master check box. Each assignment below raises that box's own CheckStateChanged handler
    ''' (when the state actually changes), so the dependent controls are enabled or disabled too.
    ''' </summary>
    Private Sub chkCheck2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCheck2.CheckStateChanged
        If chkCheck2.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkIInCheck.CheckState = System.Windows.Forms.CheckState.Checked
            chkDInCheck.CheckState = System.Windows.Forms.CheckState.Checked
            chkFlowOpt.CheckState = System.Windows.Forms.CheckState.Checked
            chkVersion.CheckState = System.Windows.Forms.CheckState.Checked
            chkIOutCheck.CheckState = System.Windows.Forms.CheckState.Checked
            chkTestMode.CheckState = System.Windows.Forms.CheckState.Checked
            ChkSpecification.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            chkIInCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkDInCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkFlowOpt.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkVersion.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkIOutCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkTestMode.CheckState = System.Windows.Forms.CheckState.Unchecked
            ChkSpecification.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' These handlers keep each value control enabled only while its check box is ticked, so
    ''' ReadParameter2_Click only fills controls the user can see as active.
    ''' </summary>
    Private Sub chkIInCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIInCheck.CheckStateChanged
        If chkIInCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            RdoCH1.Enabled = True
            RdoCH2.Enabled = True
            txtIInCheck.Enabled = True
        Else
            RdoCH1.Enabled = False
            RdoCH2.Enabled = False
            txtIInCheck.Enabled = False
        End If
    End Sub

    Private Sub chkDInCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDInCheck.CheckStateChanged
        If chkDInCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            lbCH1.Enabled = True
            txtDInCheck.Enabled = True
        Else
            lbCH1.Enabled = False
            txtDInCheck.Enabled = False
        End If
    End Sub

    Private Sub chkFlowOpt_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkFlowOpt.CheckStateChanged
        If chkFlowOpt.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbFlowOpt.Enabled = True
        Else
            cmbFlowOpt.Enabled = False
        End If
    End Sub

    Private Sub chkVersion_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkVersion.CheckStateChanged
        If chkVersion.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtVersion.Enabled = True
        Else
            txtVersion.Enabled = False
        End If
    End Sub

    Private Sub chkIOutCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIOutCheck.CheckStateChanged
        If chkIOutCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtIOutCheck.Enabled = True
        Else
            txtIOutCheck.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking the box enables the test data and tracking boxes only in test mode 1. Unticking
    ''' always disables them.
    ''' </summary>
    Private Sub chkTestMode_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTestMode.CheckStateChanged
        If chkTestMode.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbTestMode.Enabled = True
            If cmbTestMode.SelectedIndex = 1 Then
                txtTestData.Enabled = True
                txtTrac.Enabled = True
            End If
        Else
            cmbTestMode.Enabled = False
            txtTestData.Enabled = False
            txtTrac.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' CmdReadGo is enabled only once mstrAllConfFileName holds a file name. CmdSaveFileSet_Click
    ''' sets that name, so with no name yet the user must pick a file first.
    ''' </summary>
    Private Sub chkAllRead_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAllRead.CheckStateChanged

        If chkAllRead.CheckState = System.Windows.Forms.CheckState.Checked Then
            txtAllReadFile.Enabled = True
            If mstrAllConfFileName <> "" Then
                CmdReadGo.Enabled = True
            End If
            CmdSaveFileSet.Enabled = True
        Else
            txtAllReadFile.Enabled = False
            CmdReadGo.Enabled = False
            CmdSaveFileSet.Enabled = False
        End If

    End Sub

    Private Sub cmbTestMode_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTestMode.SelectedIndexChanged
        Dim pcheck As Boolean

        ' Both conditions are needed. The index can change while the check box is off, for example
        ' when a read sets it, and the fields must stay disabled then.
        pcheck = chkTestMode.Checked = True AndAlso cmbTestMode.SelectedIndex = 1
        If pcheck Then
            txtTestData.Enabled = True
            txtTrac.Enabled = True
        Else
            txtTestData.Enabled = False
            txtTrac.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Releases test mode with a read, then a write, then a read back. It asks for confirmation
    ''' first and does nothing if the user cancels. The release counts as successful only if the
    ''' value read back is 0.
    ''' </summary>
    Private Sub CmdReleaseTestMode_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdReleaseTestMode.Click
        Dim blnRet As Boolean
        Dim bytSndBuf() As Byte
        Dim bytRcvBuf() As Byte
        Dim dataLen As Short
        Dim i As Integer

        If MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7559)), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, MSG_TITLE) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        Call modifyStateButtonCtrl(Me, 0)

        ' The flag is cleared before any device exchange in this handler.
        g_iRcv_Stop_F = 0

        'PFCユニットオープン
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        'テストモード状態読み込み
        dataLen = 7
        ReDim bytSndBuf(dataLen)
        bytSndBuf(0) = CShort(gstrCommStaitionNo)
        bytSndBuf(1) = 3
        bytSndBuf(2) = 3
        bytSndBuf(3) = 218
        bytSndBuf(4) = 0
        bytSndBuf(5) = 1
        dataLen = 6
        ReDim bytRcvBuf(dataLen)

        blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
        If blnRet = True Then
            ' テストモードは有効か?
            i = ByteToInt16(bytRcvBuf(3), bytRcvBuf(4))
            ' A value of 0 means nothing needs releasing, and message BASE+7560 is shown at the
            ' else branch below.
            If i <> 0 Then
                'テストモード解除
                dataLen = 7
                ' The frame has the same address as the read, but the function byte is 6 and bytes
                ' 4 and 5 hold the value 0 to be written. The reply buffer has 8 bytes.
                ReDim bytSndBuf(dataLen)
                bytSndBuf(0) = CShort(gstrCommStaitionNo)
                bytSndBuf(1) = 6
                bytSndBuf(2) = 3
                bytSndBuf(3) = 218
                bytSndBuf(4) = 0
                bytSndBuf(5) = 0
                dataLen = 7
                ReDim bytRcvBuf(dataLen)

                blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
                If blnRet = True Then
                    'テストモードが解除されたか確認
                    dataLen = 7
                    ' Reads the same value back to confirm the write took effect.
                    ReDim bytSndBuf(dataLen)
                    bytSndBuf(0) = CShort(gstrCommStaitionNo)
                    bytSndBuf(1) = 3
                    bytSndBuf(2) = 3
                    bytSndBuf(3) = 218
                    bytSndBuf(4) = 0
                    bytSndBuf(5) = 1
                    dataLen = 6
                    ReDim bytRcvBuf(dataLen)

                    blnRet = execProcess(bytSndBuf, 7, bytRcvBuf, dataLen, 0)
                    If blnRet = True Then
                        i = ByteToInt16(bytRcvBuf(3), bytRcvBuf(4))
                        ' A nonzero value after the write means the release did not take effect.
                        ' The user gets an error, and the buttons are restored.
                        If i <> 0 Then
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4160)), MsgBoxStyle.Critical, MSG_TITLE)
                            Call modifyStateButtonCtrl(Me, 1)

                            Exit Sub
                        End If
                    Else
                        ' If the read back fails, this branch shows a message but does not exit.
                        ' Control falls through to the modifyStateButtonCtrl(Me, 1) call at the
                        ' end of the handler.
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE)
                    End If
                Else
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE)
                    ' If the write fails, two messages are shown in sequence before the buttons
                    ' are restored.
                    MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)), MsgBoxStyle.OkOnly, MSG_TITLE)
                    Call modifyStateButtonCtrl(Me, 1)
                    Exit Sub
                End If
            Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7560)), MsgBoxStyle.Critical, MSG_TITLE)
                Call modifyStateButtonCtrl(Me, 1)
                Exit Sub
            End If
        Else
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 850)) & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3940)), MsgBoxStyle.Critical, MSG_TITLE)
            Call modifyStateButtonCtrl(Me, 1)
            Exit Sub
        End If

        Call modifyStateButtonCtrl(Me, 1)

    End Sub

    ''' <summary>
    ''' Chooses the CSV file for the full read. The name from the save dialog is copied to the open
    ''' dialog, to mstrAllConfFileName and to txtAllReadFile, and CmdReadGo is enabled.
    ''' </summary>
    Private Sub CmdSaveFileSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSaveFileSet.Click

        CommonDialog1Save.Filter = "CSVﾌｧｲﾙ (*.csv)|*.csv"
        CommonDialog1Save.DefaultExt = "csv"

        If CommonDialog1Save.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        CommonDialog1Open.FileName = CommonDialog1Save.FileName

        ' An empty name leaves the previous choice and the button states unchanged.
        If CommonDialog1Open.FileName = "" Then
            Exit Sub
        End If

        ' This is a plain string comparison with INI_FILENAME, so it rejects only a path exactly
        ' equal to that constant.
        If CommonDialog1Open.FileName = INI_FILENAME Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Call MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4510)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If

        CmdReadGo.Enabled = True
        mstrAllConfFileName = CommonDialog1Open.FileName
        txtAllReadFile.Text = mstrAllConfFileName

    End Sub

    Private Sub CmdReadGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdReadGo.Click

        ' ModFullRead receives references to the forms before the worker starts, so the worker can
        ' use them. ShowDialog blocks here until RunWorkerCompleted closes frmProgress.
        ' mblnAllRead is therefore already set by DoWork when the check below runs.
        If Not BackgroundWorker1.IsBusy Then
            ModFullRead.frmMaintenance = Me : ModFullRead.frmSiteSetting = frmSiteSetting : ModFullRead.form10 = form10
            BackgroundWorker1.RunWorkerAsync()
            frmProgress.ShowDialog()
        End If

        ' If the worker was already busy, no new read starts. The message then reflects whatever
        ' mblnAllRead held from the previous run.
        If mblnAllRead Then
            System.Windows.Forms.MessageBox.Show(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1700)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4040)), My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1700)), System.Windows.Forms.MessageBoxButtons.OK)
        Else
            System.Windows.Forms.MessageBox.Show(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1700)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3960)), My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1700)), System.Windows.Forms.MessageBoxButtons.OK)
        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs on a worker thread. The result reaches the UI through mblnAllRead, which is
        ' read after the progress dialog closes; Read_Start's status goes to this form's status bar.
        mblnAllRead = Read_Start(mstrAllConfFileName)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' RunWorkerCompleted is raised on the UI thread. Closing the modal frmProgress here ends
        ' its ShowDialog call in CmdReadGo_Click (under Mono a Dispose leaves the other forms disabled).
        frmProgress.Close()
    End Sub

    Private Sub txtIOutCheck_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtIOutCheck.Leave
        ' chkNumeric is given the text and its length, and a negative result marks the text as
        ' invalid. rinf is not declared in this handler, and the same variable is reused by the
        ' other Leave handlers.
        rinf = chkNumeric((txtIOutCheck.Text), Len(txtIOutCheck.Text))
        If rinf < 0 Then
            ' Selecting all the text and calling Focus keeps the user in the box with the bad
            ' entry highlighted, ready to be typed over.
            txtIOutCheck.SelectionStart = 0
            txtIOutCheck.SelectionLength = Len(txtIOutCheck.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OkOnly)
            txtIOutCheck.Focus()
        End If
    End Sub

    Private Sub txtTestData_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTestData.Leave
        ' This check works the same way as the one in txtIOutCheck_Leave, applied to the test data
        ' box.
        rinf = chkNumeric((txtTestData.Text), Len(txtTestData.Text))
        If rinf < 0 Then
            txtTestData.SelectionStart = 0
            txtTestData.SelectionLength = Len(txtTestData.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OkOnly)
            txtTestData.Focus()
        End If
    End Sub

    Private Sub txtTrac_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTrac.Leave
        ' This check works the same way as the one in txtIOutCheck_Leave, applied to the tracking
        ' box.
        rinf = chkNumeric((txtTrac.Text), Len(txtTrac.Text))
        If rinf < 0 Then
            txtTrac.SelectionStart = 0
            txtTrac.SelectionLength = Len(txtTrac.Text)
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920)), MsgBoxStyle.OkOnly)
            txtTrac.Focus()
        End If
    End Sub

End Class

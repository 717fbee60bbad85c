' Shows a settings dialog for a flow graph and holds the chosen data kind, collection mode,
' moving-average count and source index in private fields. The caller sets DispData, DispMode,
' DispCount and SourceIndex, then shows the form and reads the same properties back after OK. Load
' fills the source list from the value Get_Connect reads from the device, then restores the option
' buttons and count from the fields. SourceIndex's setter caches that device value in Connect_Val,
' which its getter needs. Until the setter runs, Connect_Val stays 0 and the getter reports 0.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmFlowSetting
	Inherits System.Windows.Forms.Form
	
	' モード
	Private mstrDispData As String
	' 測定間隔
	Private mintDispMode As Integer
	''' <summary>
	''' Moving-average count, kept between 1 and 1000 by Load and DispCount; instantaneous mode
	''' always stores 1000 here.
	''' </summary>
	Private mintDispCount As Integer
	Private mintSource As Integer
	''' <summary>
	''' Element 0 holds, as text, how many source names follow; elements 1 to 3 hold the names that
	''' Load puts in the combo box.
	''' </summary>
	Private str_Sensor_Set_Tab(3) As String
	''' <summary>
	''' Device connection value cached by the SourceIndex setter: 0, 1 or 2 as read, or -1 when the
	''' device can't be reached.
	''' </summary>
	Private Connect_Val As Integer = 0
	
	''' <summary>
	''' Copies the option buttons into the fields and closes with OK. If none of the data options is
	''' checked, the previous data kind stays. A count of 0 or over 1000 shows a message and returns
	''' without setting DialogResult, so the dialog stays open, but the fields set before that point
	''' keep their new values.
	''' </summary>
	Private Sub CmdSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdSet.Click
		' [設定]ボタン
		
		' モードセット
        If (DispdataFlowOption.Checked = True) Then
            mstrDispData = "1"
        ElseIf (DispdataSTDOption.Checked = True) Then
            mstrDispData = "2"
        ElseIf (DispdataPowerOption.Checked = True) Then
            mstrDispData = "3"
        End If

		If VProfileAverageOption.Checked = True Then
			' 移動平均
			mintDispMode = 0
			
			' 現在の設定値を移動平均本数にセット
			mintDispCount = CInt(VProfileAverageCountText.Text)
			If mintDispCount = 0 Then
                MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 4580)), MsgBoxStyle.Critical, MSG_TITLE)
				Exit Sub
			End If
			' 本数が 1000 本を越えたらメッセージ
			If mintDispCount > 1000 Then
                MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 4600)), MsgBoxStyle.Critical, MSG_TITLE)
				Exit Sub
			End If
		ElseIf VProfileSpotOption.Checked = True Then 
			' 瞬時
			mintDispMode = 1
			' Instantaneous mode stores 1000, the same count that Load and the DispMode setter use
			' for this mode.
			mintDispCount = 1000
		End If
		
		' ソース
		mintSource = cmbSource.SelectedIndex
		
		' Setting DialogResult on a form shown with ShowDialog closes it and returns OK to the
		' caller.
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub
	
	Private Sub CmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCancel.Click
		' [キャンセル]ボタン
		Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
	End Sub
	
	''' <summary>
	''' Sets every caption from resource strings keyed "str" plus an offset from BASE, fills the
	''' source list, then restores the controls from the fields that the properties set before
	''' showing.
	''' </summary>
	Private Sub frmFlowSetting_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Work As Integer = 0
		Dim i As Integer = 0
        Dim k As Integer = 0

        Me.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7531)) 'FLOWVIEW(グラフ表示設定)
        Me.Frame19.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 5001)) '種類
        Me.DispdataFlowOption.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 5402)) '流速分布
        Me.DispdataSTDOption.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 6625)) '標準偏差
        Me.DispdataPowerOption.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 970)) 'パワー
        Me.Frame20.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 1420)) '収集
        Me.VProfileSpotOption.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 1500)) '瞬時
        Me.VProfileAverageOption.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 1190)) '移動平均
        Me.grpMode.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7590)) 'モード
        Me.lblSource.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7591)) 'ソース
        Me.CmdSet.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 1650)) '設定
        Me.CmdCancel.Text = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 580)) 'キャンセル

        str_Sensor_Set_Tab(0) = "3"
        str_Sensor_Set_Tab(1) = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7528)) 'FC-A(SV4)
        str_Sensor_Set_Tab(2) = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7529)) 'FC-A(SV12)
        str_Sensor_Set_Tab(3) = My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7582)) 'FC-M(RX-10)

        ' The device query returns -1 when it fails, so Load still shows a full list without a
        ' connection.
        k = Get_Connect()
        Work = CInt(str_Sensor_Set_Tab(0))
        ' Trace: k = 0 adds only item 1, k = 1 adds only item 2, and k = 2 adds all three over the
        ' loop. k = -1 adds all three on the first pass and leaves the loop. Any other k adds
        ' nothing, so the list stays empty.
        For i = 1 To Work
            If k = 0 And i = 1 Then
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(i)))
            ElseIf k = 1 And i = 2 Then
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(i)))
            ElseIf k = 2 Then
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(i)))
            End If
            If k = -1 Then
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(1)))
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(2)))
                Me.cmbSource.Items.Add(CStr(str_Sensor_Set_Tab(3)))
                Exit For '未接続時は全ソースを表示
            End If
        Next
        ' モード
        If mstrDispData = "1" Then
            Me.DispdataFlowOption.Checked = True
        ElseIf mstrDispData = "2" Then
            Me.DispdataSTDOption.Checked = True
        ElseIf mstrDispData = "3" Then
            Me.DispdataPowerOption.Checked = True
        Else
            Me.DispdataFlowOption.Checked = True
            mstrDispData = "1"
        End If

        ' 測定間隔
        If mintDispMode = 0 Then
            ' 移動平均
            VProfileAverageOption.Checked = True
            ' 本数が不正ならば 1000 本とする
            If mintDispCount < 1 Or mintDispCount > 1000 Then
                mintDispCount = 1000
            End If
            ' 設定値を移動平均本数にセット
            VProfileAverageCountText.Text = CStr(mintDispCount)
        ElseIf mintDispMode = 1 Then
            ' 瞬時
            VProfileSpotOption.Checked = True
            ' 本数を 1000 本にする
            mintDispCount = 1000
            ' 設定値を移動平均本数にセット
            VProfileAverageCountText.Text = CStr(mintDispCount)
        End If

        ' An index outside 0 to 2 selects the last item, a three-item list (sensor type 2 or
        ' -1) selects the stored index, and anything else selects the first.
        If mintSource < 0 Or mintSource > 2 Then '0～2を超える場合
            ' With an empty list, Count - 1 is -1, which clears the selection and stores -1 as the
            ' source.
            Me.cmbSource.SelectedIndex = Me.cmbSource.Items.Count - 1
            mintSource = Me.cmbSource.Items.Count - 1
        ElseIf k = 2 Or k = -1 Then
            ' Only these two cases leave three items, so any stored index from 0 to 2 is a valid
            ' position.
            Me.cmbSource.SelectedIndex = mintSource
        Else
            Me.cmbSource.SelectedIndex = 0
        End If
        Call Font_Set(Me.Controls)

    End Sub
    ''' <summary>
    ''' The setter checks the matching option button and turns any unknown value into "1".
    ''' </summary>
    Public Property DispData() As String
        Get
            DispData = mstrDispData
        End Get
        Set(ByVal Value As String)
            mstrDispData = Value
            If mstrDispData = "1" Then
                DispdataFlowOption.Checked = True
            ElseIf mstrDispData = "2" Then
                DispdataSTDOption.Checked = True
            ElseIf mstrDispData = "3" Then
                DispdataPowerOption.Checked = True
            Else
                DispdataFlowOption.Checked = True
                mstrDispData = "1"
            End If
        End Set
    End Property
    ''' <summary>
    ''' A value other than 0 or 1 is stored but checks no option button. Mode 1 also forces the
    ''' count to 1000 and shows it.
    ''' </summary>
    Public Property DispMode() As Integer
        Get
            DispMode = mintDispMode
        End Get
        Set(ByVal Value As Integer)
            mintDispMode = Value
            If mintDispMode = 0 Then
                VProfileAverageOption.Checked = True
            ElseIf mintDispMode = 1 Then
                VProfileSpotOption.Checked = True
                mintDispCount = 1000
                VProfileAverageCountText.Text = CStr(mintDispCount)
            End If

        End Set
    End Property
    ''' <summary>
    ''' Out-of-range counts are clamped. For example, 0 or 1500 becomes 1000 and is written to the
    ''' count text box.
    ''' </summary>
    Public Property DispCount() As Integer
        Get
            DispCount = mintDispCount
        End Get
        Set(ByVal Value As Integer)
            mintDispCount = Value
            If mintDispCount < 1 Or mintDispCount > 1000 Then
                mintDispCount = 1000
            End If
            VProfileAverageCountText.Text = CStr(mintDispCount)
        End Set
    End Property
    ''' <summary>
    ''' For a connection value of 0 or 1, the getter returns that value, because the list then holds
    ''' one item. For -1 it returns the current combo selection. For 2 it returns the index that Set
    ''' or Load stored.
    ''' </summary>
    Public Property SourceIndex() As Integer
        Get
            If Connect_Val = 0 Or Connect_Val = 1 Then
                mintSource = Connect_Val
            End If
            If Connect_Val = -1 Then
                mintSource = cmbSource.SelectedIndex
            End If
            SourceIndex = mintSource
        End Get
        Set(ByVal Value As Integer)
            mintSource = Value
            ' Each assignment opens the device, queries it and closes it again.
            Connect_Val = Get_Connect()
            If mintSource < 0 Or mintSource > 2 Then
                ' If this runs before Load, the combo box is still empty, so the index becomes -1.
                ' Load then selects the last item.
                mintSource = cmbSource.Items.Count - 1
            End If
        End Set
    End Property
    ''' <summary>
    ''' Checks the count when focus leaves the box. The text must be numeric, with chkNumeric
    ''' returning 0 or more, and in the range 1 to 1000. On failure it shows a message, selects all
    ''' the text and puts focus back. It stores nothing; CmdSet reads the text later.
    ''' </summary>
    Private Sub VProfileAverageCountText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VProfileAverageCountText.Leave

        Dim lReti As Integer
        Dim tmp1 As String
        Dim textLen As Integer
        Dim Work As Integer

        tmp1 = VProfileAverageCountText.Text
        textLen = Len(VProfileAverageCountText.Text)
        lReti = chkNumeric(tmp1, textLen)
        If lReti < 0 Then
            VProfileAverageCountText.SelectionStart = 0
            VProfileAverageCountText.SelectionLength = Len(VProfileAverageCountText.Text)
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 3920))) '移動平均の本数は数字を入れてください。
            VProfileAverageCountText.Focus()
            Exit Sub
        End If
        Work = Convert.ToInt32(VProfileAverageCountText.Text)
        If Work <= 0 Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 4580)), MsgBoxStyle.Critical, MSG_TITLE)
            VProfileAverageCountText.SelectionStart = 0
            VProfileAverageCountText.SelectionLength = Len(VProfileAverageCountText.Text)
            VProfileAverageCountText.Focus()
            Exit Sub
        End If
        ' 本数が 1000 本を越えたらメッセージ
        If Work > 1000 Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 4600)), MsgBoxStyle.Critical, MSG_TITLE)
            VProfileAverageCountText.SelectionStart = 0
            VProfileAverageCountText.SelectionLength = Len(VProfileAverageCountText.Text)
            VProfileAverageCountText.Focus()
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' The count can only be edited while moving average is chosen.
    ''' </summary>
    Private Sub VProfileAverageOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VProfileAverageOption.CheckedChanged

        If VProfileAverageOption.Checked Then
            VProfileAverageCountText.Enabled = True
        Else
            VProfileAverageCountText.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Sends one request to the device and returns a value read from the reply, or -1 when the
    ''' device can't be opened or the exchange fails. The device is closed on every path.
    ''' </summary>
    Public Function Get_Connect() As Integer
        Dim sendBuf() As Byte
        Dim rcvBuf() As Byte
        Dim result As Boolean
        Dim usSendLen As Short
        Dim usRcvLen As Short

        If Device_Open() = False Then
            Call Device_Close()
            Get_Connect = -1
            Exit Function
        End If

        '送信電文格納
        usSendLen = 7
        ' ReDim with upper bound 7 gives eight bytes, indices 0 to 7; indices 6 and 7 stay zero.
        ReDim sendBuf(usSendLen)
        sendBuf(0) = CShort(gstrCommStaitionNo) '伝送局No
        sendBuf(1) = 3 '制御コード
        sendBuf(2) = 1 '軸No
        sendBuf(3) = 166 'コマンドNo（上位)
        sendBuf(4) = 0 'コマンドNo（下位)
        sendBuf(5) = &H1 '要素No

        '受信バッファ初期化
        usRcvLen = 6
        ReDim rcvBuf(usRcvLen)
        '送受信
        result = execProcess(sendBuf, usSendLen, rcvBuf, usRcvLen, 0)

        '返信結果判定
        If result = True Then
            ' Reply bytes 3 and 4 are combined into the result. Load expects 0, 1 or 2 from here.
            Get_Connect = CShort(ByteToInt16(rcvBuf(3), rcvBuf(4)))
        Else
            Get_Connect = -1
        End If
        Call Device_Close()
    End Function
End Class

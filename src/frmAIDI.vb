Option Strict Off
Option Explicit On
''' <summary>
''' Start-up and training dialog. The first click on cmdGo runs the start-up sequence
''' (Set_Proof_First). The next click runs the training sequence. Status must be set before the form
''' loads.
''' </summary>
Friend Class frmAIDI
	Inherits System.Windows.Forms.Form
	
	Private Counter As Short
	''' <summary>
	''' Stays 0 until the first click, so that click only runs Set_Proof_First.
	''' </summary>
	Private First_Show As Integer = 0
	''' <summary>
	''' 1, 2 or 3 selects the target and the byte-3 value (1→82, 2→84, 3→86). 0 makes both sequences
	''' do nothing. -1 marks a failed start-up, and Paint then hides the form.
	''' </summary>
	Public Status As Short
	Private LoopCount As Short
	Private SetSleeper As Short
	
	Dim Fnt As Font = Control.DefaultFont.Clone
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		
		' Under Mono only a modal form's FormClosed enables again the forms its ShowDialog disabled: close before disposing.
		Me.Close()
		Me.Dispose()
		
	End Sub
	
	Private Sub frmAIDI_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
		
		If Status = -1 Then
			Me.Hide()
			' Under Mono only a modal form's FormClosed enables again the forms its ShowDialog disabled.
			Me.Close()
		End If
		
	End Sub
	
	Private Sub frmAIDI_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Set_Proof_First polls LoopCount times (5 reads, up to 4 waits). cmdGo_Click polls
		' LoopCount + 1 times (6 reads, up to 5 waits). SetSleeper is the value passed to Sleep
		' between reads.
		LoopCount = 5
		SetSleeper = 1000
		
		' In VB, + binds tighter than &, so the key is "str" followed by the sum BASE + 3922.
		cmdGo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3922)
		cmdCancel.Text = My.Resources.ResourceManager.GetString("str" & BASE + 400)
		cmdCancel.Visible = False
		
		' Any other Status leaves the designer caption and label text in place.
		If Status = 1 Then
			Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7007))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7623))
		ElseIf Status = 2 Then 
			Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7008))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7624))
		ElseIf Status = 3 Then 
			Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7009))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7623))
		Else
		End If
		
		Call Font_Set(Me.Controls)
		
	End Sub
	
	Private Sub Set_Proof_First()
        Dim rec As Boolean
        Dim Str_Work As String = ""
        Dim Len1 As Short
        Dim bytWork_1() As Byte
        Dim Len2 As Short
        Dim bytWork_2() As Byte
        Dim Dat As Integer
        Dim i As Short
        ' Exits before any control or cursor state is changed, so nothing needs restoring.
        If Me.Status = 0 Then Exit Sub

        modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        ' Cleared before the first exchange of the sequence.
        g_iRcv_Stop_F = 0

        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)

            ' Every exit path re-enables these four frmSystem groups. Keep this list the same in
            ' all of them.
            frmSystem.grpTime.Enabled = True
            frmSystem.Frame4.Enabled = True
            frmSystem.Frame5.Enabled = True
            frmSystem.Frame6.Enabled = True
            Call Control_Switch(True, 3950)
            ' Paint hides the dialog once Status is -1.
            Me.Status = -1
            Exit Sub

        End If

        '①ﾓｰﾄﾞｽﾃｰﾀｽレジスタ（INTELレジスタ16）読出し
        Len1 = 7

        ' ReDim takes an upper bound, so this makes 8 bytes (0–7). Only bytes 0–5 are set here.
        ReDim bytWork_1(Len1)
        ' The station number string goes through Short into Byte. A non-numeric string or a value
        ' outside 0–255 raises an exception here.
        bytWork_1(0) = CShort(gstrCommStaitionNo)
        bytWork_1(1) = 003S    'HEX定数
        bytWork_1(2) = 003S
        bytWork_1(4) = 0S
        bytWork_1(5) = 1S

        ' If Status is not 1–3, byte 3 stays 0 and Str_Work stays empty.
        If Me.Status = 1 Then
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7010))

            Str_Work = "4" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7004))
            bytWork_1(3) = 82
        ElseIf Me.Status = 2 Then 
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7013))

            Str_Work = "1" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7005))
            bytWork_1(3) = 84
        ElseIf Me.Status = 3 Then 
            MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7010))

            Str_Work = "4" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7004))
            bytWork_1(3) = 86
        End If

        ' A read reply is sized 6 (7 bytes). A write reply is sized 7 (8 bytes).
        Len2 = 6        '返送ﾃﾞｰﾀﾊﾞｲﾄ数
        ReDim bytWork_2(Len2)

        rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
        If rec = True Then
            '通信成功
            Dat = ByteToInt16(bytWork_2(3), bytWork_2(4))
            ' Start-up is sent only when the status word is 0 or 7. Any other value is shown as-is
            ' in the error message.
            If Dat = 0 Or Dat = 7 Then

                '②立上げ運転指令
                Len1 = 7
                ReDim bytWork_1(Len1)
                bytWork_1(0) = CShort(gstrCommStaitionNo)
                bytWork_1(1) = 006S    'HEX定数
                bytWork_1(2) = 003S
                bytWork_1(4) = 0S
                bytWork_1(5) = 1S

                ' Must use the same Status→byte-3 mapping as the first request.
                If Me.Status = 1 Then bytWork_1(3) = 82 _
                Else If Me.Status = 2 Then bytWork_1(3) = 84 _
                Else If Me.Status = 3 Then bytWork_1(3) = 86

                Len2 = 7        '返送ﾃﾞｰﾀﾊﾞｲﾄ数
                ReDim bytWork_2(Len2)
                rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
                If rec = True Then
                    '通信成功
                    If checkWriteWord(bytWork_2, 1, 0) = False Then
                        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                        MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)

                        GoTo Error_Hundler_Proof_First
                    End If

                    '③ﾓｰﾄﾞｽﾃｰﾀｽレジスタ（INTELレジスタ16）読出し
                    Len1 = 7

                    ReDim bytWork_1(Len1)
                    bytWork_1(0) = CShort(gstrCommStaitionNo)
                    bytWork_1(1) = 003S    'HEX定数
                    bytWork_1(2) = 003S
                    bytWork_1(4) = 0S
                    bytWork_1(5) = 1S

                    If Me.Status = 1 Then bytWork_1(3) = 82 _
                     Else If Me.Status = 2 Then bytWork_1(3) = 84 _
                     Else If Me.Status = 3 Then bytWork_1(3) = 86

                    Len2 = 6        '返送ﾃﾞｰﾀﾊﾞｲﾄ数
                    ReDim bytWork_2(Len2)

                    ' Waits for status 3. There is no wait after the last read, so a failure is
                    ' reported straight away.
                    For i = 0 To (LoopCount - 1)
                        rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
                        If rec = True Then
                            '通信成功
                            Dat = ByteToInt16(bytWork_2(3), bytWork_2(4))
                            If Not (Dat = 3) Then
                                If i = (LoopCount - 1) Then
                                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                                    MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)

                                    GoTo Error_Hundler_Proof_First
                                Else
                                    Call Sleep(SetSleeper)
                                End If
                            Else
                                ' Status 3 reached: the loop ends and control falls through to the
                                ' success report.
                                Exit For

                            End If
                        Else
                            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                            MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)

                            GoTo Error_Hundler_Proof_First
                        End If
                    Next i
                Else
                    '通信失敗
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)

                    GoTo Error_Hundler_Proof_First
                End If
            Else
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                MsgBox(Str_Work & " 【ｽﾃｰﾀｽ】> " & Dat, MsgBoxStyle.Critical, MSG_TITLE)

                GoTo Error_Hundler_Proof_First
            End If
        Else
            '通信失敗
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)

            GoTo Error_Hundler_Proof_First
        End If

        Call Control_Switch(True, 7016)
        ' Re-enabled so the next click can start the training sequence.
        cmdGo.Enabled = True
        If Me.Status = 1 Then
            lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7011)) & vbLf & vbCr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7618))
        ElseIf Me.Status = 2 Then 
            lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7014)) & vbLf & vbCr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7619))
        ElseIf Me.Status = 3 Then 
            lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7011)) & vbLf & vbCr & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7618))
        End If
        Exit Sub

' Status is set to -1 here, so the dialog hides on its next paint.
Error_Hundler_Proof_First:
        frmSystem.grpTime.Enabled = True
        frmSystem.Frame4.Enabled = True
        frmSystem.Frame5.Enabled = True
        frmSystem.Frame6.Enabled = True
        Call Control_Switch(True, 7017)
        Me.Status = -1

	End Sub
	
	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
		
		Dim rec As Boolean
		Dim Str_Work As String = ""
		Dim Len1 As Short, bytWork_1() As Byte
		Dim Len2 As Short, bytWork_2() As Byte
		Dim Dat As Integer
		Dim i As Short
		
		If First_Show = 0 Then
			
			If Status = 1 Then 
				Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7007))
				lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7010))
			ElseIf Status = 2 Then 
				Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7008))
				lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7013))
			ElseIf Status = 3 Then 
				Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7009))
				lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7010))
			End If
			
			' Forces the new label to paint now, because the exchanges below block the UI thread
			' until they finish.
			Me.Refresh()
			
			Call Set_Proof_First()
			
			' Counts up whether Set_Proof_First succeeded or failed. After a failure, Status is -1
			' and Paint hides the form.
			First_Show = First_Show + 1
			
			Exit Sub
		End If
		
		If Me.Status = 0 Then Exit Sub
		
		modifyStateButtonCtrl(Me, 0)
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		g_iRcv_Stop_F = 0
		
		' On this path the dialog closes. Set_Proof_First only sets Status -1 instead.
		If Device_Open() = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)
			
			frmSystem.grpTime.Enabled = True
			frmSystem.Frame4.Enabled = True
			frmSystem.Frame5.Enabled = True
			frmSystem.Frame6.Enabled = True
			Call Control_Switch(True, 3950)
			Me.Close()
			Exit Sub
			
		End If
		
		'①ﾓｰﾄﾞｽﾃｰﾀｽレジスタ（INTELレジスタ16）書込み
		Len1 = 7
		ReDim bytWork_1(Len1)
		bytWork_1(0) = CShort(gstrCommStaitionNo)
		bytWork_1(1) = 006S    'HEX定数
		bytWork_1(2) = 003S
		bytWork_1(4) = 0S
		' Writes 4. Its reply is checked against 4 by checkWriteWord below.
		bytWork_1(5) = 4S
		If Status = 1 Then 
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
			Str_Work = "20" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7004))
			bytWork_1(3) = 82
		ElseIf Status = 2 Then 
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7015))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7015))
			Str_Work = "5" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7005))
			bytWork_1(3) = 84
		ElseIf Status = 3 Then 
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
			Str_Work = "20" & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7004))
			bytWork_1(3) = 86
		End If
		
		Me.Refresh()
		
		Len2 = 7
		ReDim bytWork_2(Len2)
		rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
		If rec = True Then
			'通信成功
			If checkWriteWord(bytWork_2, 4, 0) = False Then
				System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
				MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
				
				GoTo Error_Hundler_Proof
			End If
			
			'②ﾓｰﾄﾞｽﾃｰﾀｽレジスタ（INTELレジスタ16）読出し
			Len1 = 7
			ReDim bytWork_1(Len1)
			bytWork_1(0) = CShort(gstrCommStaitionNo)
			bytWork_1(1) = 003S    'HEX定数
			bytWork_1(2) = 003S
			bytWork_1(4) = 0S
			bytWork_1(5) = 1S
			
			If Me.Status = 1 Then 
				bytWork_1(3) = 82
			ElseIf Me.Status = 2 Then 
				bytWork_1(3) = 84
			ElseIf Me.Status = 3 Then 
				bytWork_1(3) = 86
			End If
			
			Len2 = 6        '返送ﾃﾞｰﾀﾊﾞｲﾄ数
			ReDim bytWork_2(Len2)
			' Runs LoopCount + 1 times (i = 0 to 5 with LoopCount 5). A failure is reported only
			' when i equals LoopCount.
			For i = 0 To LoopCount
				rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
				If rec = True Then
					'通信成功
					Dat = ByteToInt16(bytWork_2(3), bytWork_2(4))
					' Status 6 triggers the final write of 7. Any other value means wait and read
					' again.
					If Dat = 6 Then
						
						'③ﾓｰﾄﾞｽﾃｰﾀｽレジスタ（INTELレジスタ16）書込み
						Len1 = 7
						ReDim bytWork_1(Len1)
						bytWork_1(0) = CShort(gstrCommStaitionNo)
						bytWork_1(1) = 006S    'HEX定数
						bytWork_1(2) = 003S
						bytWork_1(4) = 0S
						bytWork_1(5) = 7S
						
						If Status = 1 Then 
							MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
							lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
							bytWork_1(3) = 82
						ElseIf Status = 2 Then 
							MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7015))
							lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7015))
							bytWork_1(3) = 84
						ElseIf Status = 3 Then 
							MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
							lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7012))
							bytWork_1(3) = 86
						End If
						
						Len2 = 7
						ReDim bytWork_2(Len2)
						rec = execProcess(bytWork_1, Len1, bytWork_2, Len2, 0) '実行
						If rec = True Then
							'通信成功
							If checkWriteWord(bytWork_2, 7, 0) = False Then
								System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
								MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
								
								GoTo Error_Hundler_Proof
							End If
							' After the write of 7 is confirmed, the loop ends and control falls
							' to the success path.
							Exit For
						Else
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
							
							GoTo Error_Hundler_Proof
						End If
					Else
						If i = LoopCount Then
							System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
							MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
							
							GoTo Error_Hundler_Proof
						Else
							Call Sleep(SetSleeper)
						End If
					End If
				Else
					'通信失敗
					System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
					MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
					
					GoTo Error_Hundler_Proof
				End If
			Next i
		Else
			'通信失敗
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			MsgBox(Str_Work & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7017)), MsgBoxStyle.Critical, MSG_TITLE)
			
			GoTo Error_Hundler_Proof
		End If
		
		Call Control_Switch(True, 7016)
		
		lbStatus.Visible = True
		
		If Status = 1 Then 
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7620))
		ElseIf Status = 2 Then 
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7621))
		ElseIf Status = 3 Then 
			lbStatus.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7620))
		End If
		
		frmSystem.grpTime.Enabled = True
		frmSystem.Frame4.Enabled = True
		frmSystem.Frame5.Enabled = True
		frmSystem.Frame6.Enabled = True
		
		' Go is hidden and Cancel shown, so the only way on from here is to dispose the dialog.
		cmdGo.Visible = False
		cmdCancel.Visible = True
		
		Exit Sub
		
' Unlike Set_Proof_First, Status is not set to -1 here, so the dialog stays visible.
Error_Hundler_Proof: 
		frmSystem.grpTime.Enabled = True
		frmSystem.Frame4.Enabled = True
		frmSystem.Frame5.Enabled = True
		frmSystem.Frame6.Enabled = True
		Call Control_Switch(True, 7017)
		
	End Sub
	
	''' <summary>
	''' With Switcher False, the wait cursor is shown and the message posted. With True, the cursor
	''' and buttons are restored and gstrModbusErr is appended to the message. MesNum is added to
	''' BASE to build the resource key. The return value is always an empty string.
	''' </summary>
	Private Function Control_Switch(ByRef Switcher As Boolean, ByRef MesNum As Short) As Object
		
		Control_Switch = ""
		
		If Switcher = False Then 
			
			modifyStateButtonCtrl(Me, 0)
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + MesNum))
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			
		Else
			
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			
			modifyStateButtonCtrl(Me, 1)
			
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + MesNum)) & " " & gstrModbusErr
			
		End If
		
	End Function
End Class

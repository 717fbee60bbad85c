' Offers a download of an .abs file through maint.exe, or a switch to the loader. Each path
' records the choice in g_iKino_F (1 for download or cancel, 0 for loader) and then closes the
' form. The load handler picks BASE from INI_LANG_FLAG and sets the button captions.
Option Strict Off
Option Explicit On
Partial Friend Class frmMssg
	Inherits System.Windows.Forms.Form

	''''ダウロード処理（機能名称：cmdDown_Click)
	''''　　第１引数（I)　：　なし
	''''　　戻り　　値　　：　なし
	''''   機能説明      ：       ローダー・ダウンをクリック
	''''

	Private Sub cmdDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.Click
		Dim strCmd_Exe_file As String
		Dim strHbkprompt As String
		Dim wCmd_Ret As Integer
		OpenFileDialog1.Filter = "(*.abs)|*.abs"
		OpenFileDialog1.FilterIndex = 1
		
		If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
			' Cancelling sets the same flag value as a finished download, so the flag alone does
			' not tell the two apart.
			g_iKino_F = 1
			Close()
			Exit Sub
		End If
		strCmd_Exe_file = OpenFileDialog1.FileName
		
		' The file path is wrapped in quotes so that a path with spaces reaches maint.exe as one
		' argument.
		strHbkprompt = My.Application.Info.DirectoryPath & "\" & "maint.exe " & """" & strCmd_Exe_file & """"
		
		''''アプリケーションの実行
		wCmd_Ret = CreatePro_End(strHbkprompt)
		' Only 0 and 2 have their own messages; any other return code gets the third.
		If wCmd_Ret = 0 Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4370), MsgBoxStyle.Information, MSG_TITLE) 'ダウンロード成功
		ElseIf wCmd_Ret = 2 Then 
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4390), MsgBoxStyle.Critical, MSG_TITLE) 'ダウンロード失敗
		Else
			MsgBox(My.Resources.ResourceManager.GetString("str" & BASE + 4380), MsgBoxStyle.Critical, MSG_TITLE) '書き込みエラー
		End If
		''''アプリケーションの実行
		g_iKino_F = 1
		Close()
	End Sub
	
	''''ローダー処理（機能名称：cmdLoader_Click)
	''''　　第１引数（I)　：　なし
	''''　　戻り　　値　　：　なし
	''''   機能説明      ：       Macのローダを起動
	''''
	
	Private Sub cmdLoader_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoader.Click
		g_iKino_F = 0
		Me.Close()
	End Sub
	
	Private Sub frmMssg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any flag other than 0 selects 15000, so offset 4420 becomes key "str19420".
		Select Case INI_LANG_FLAG
			Case 0
				BASE = 0
			Case Else
				BASE = 15000
		End Select

		Me.Text = My.Resources.ResourceManager.GetString("str" & BASE + 4420)
		Me.cmdDown.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1090) 'ダウンロード
		Me.cmdLoader.Text = My.Resources.ResourceManager.GetString("str" & BASE + 4410)
		
		'Font Size change
		Call Font_Set(Me.Controls)
	End Sub
End Class

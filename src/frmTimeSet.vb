' Lets the user enter a date and time, prefilled from the current local clock, checks it, and
' sends it to a device as one byte message. The load handler sets the captions from resource
' strings and fills the five text boxes. The setting handler then does these steps in order: it
' runs TimeCheck, disables the buttons, opens the device, builds the message and calls
' execProcess. It checks the reply with checkWriteWordCount, re-enables the buttons and closes the
' form. On a failed send or a bad reply, choosing Cancel leaves the form open for another try, and
' choosing OK closes it.
Option Strict Off
Option Explicit On

Friend Class frmTimeSet
    Inherits System.Windows.Forms.Form

    Private Sub frmTimeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stp As frmTimeSet

        stp = Me
        Me.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7537))  'MOD 2006.03.09
        CmdSetting.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 1650))  'MOD 2006.03.09
        CmdCancel.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 580))  'MOD 2006.03.09
        lbTimeYear.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7554))  'ADD 2006.03.09
        lbTimeMonth.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7555))  'ADD 2006.03.09
        lbTimeDay.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7556))  'ADD 2006.03.09
        lbTimeHour.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7557))  'ADD 2006.03.09
        lbMinute.Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7558))  'ADD 2006.03.09

        txtTimeYear.MaxLength = 4
        txtTimeMonth.MaxLength = 2
        txtTimeDay.MaxLength = 2
        txtTimeHour.MaxLength = 2
        txtMinute.MaxLength = 2

        ' Date.Now is read once per field, so each box holds the local time of its own read. The
        ' user can edit any box before pressing the setting button.
        stp.txtTimeYear.Text = CStr(Date.Now.Year)
        stp.txtTimeMonth.Text = CStr(Date.Now.Month)
        stp.txtTimeDay.Text = CStr(Date.Now.Day)
        stp.txtTimeHour.Text = CStr(Date.Now.Hour)
        stp.txtMinute.Text = CStr(Date.Now.Minute)
        stp = Nothing  'ADD 2006.04.06

        Font_Set(Me.Controls)
    End Sub

    Private Sub CmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancel.Click
        Me.Close()
    End Sub
	Private Sub CmdSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSetting.Click
        ' 機能：時計設定を行います。

        Dim success As Boolean
        Dim txmsg(), rxmsg() As Byte
        Dim wordLen, resultLen As Short
        Dim rc As Object
        Dim strMsg As String

        '入力チェック
        If TimeCheck() = False Then
            ' A failed check leaves the buttons enabled and the cursor unchanged, because both are
            ' changed only further down.
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)), MsgBoxStyle.OkOnly, MSG_TITLE)   'MOD 2006.03.09
            Exit Sub
        End If

        '画面のボタンを押せない状態にする(0をセット)
        modifyStateButtonCtrl(Me, 0)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor  'ADD 2006.02.14

        'USBオープン処理
        If Device_Open() = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.Critical)  'MOD 2006.03.09
            '画面のボタンを押せる状態にする(1をセット)
            modifyStateButtonCtrl(Me, 1)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  'ADD 2006.02.14
            Exit Sub
        End If

		'メッセージの送信バイト数設定
		wordLen = 14
		' ReDim takes an upper bound, so this gives 15 elements, indices 0 to 14. Only indices 0
		' to 12 are filled below, and indices 13 and 14 stay zero.
		ReDim txmsg(wordLen)

		'送信メッセージ
		txmsg(0) = CShort(gstrCommStaitionNo) 'station No
		txmsg(1) = 16 'function
		txmsg(2) = 1 '1
		txmsg(3) = 44 '44
		txmsg(4) = 0 '0
		txmsg(5) = 3 '3
		txmsg(6) = 6 '6
		' The year is split into two bytes. For example, 2024 gives 2024 \ 100 = 20 here and 2024
		' Mod 100 = 24 on the next line. TimeCheck limits the year to 1 through 9999, so both
		' parts fit in a byte and CByte does not overflow.
		txmsg(7) = CByte(CInt(txtTimeYear.Text) \ 100)   '年の上2けた
		txmsg(8) = CByte(CInt(txtTimeYear.Text) Mod 100)   '年の下2けた
		txmsg(9) = CByte(txtTimeMonth.Text) '月
		txmsg(10) = CByte(txtTimeDay.Text) '日
		txmsg(11) = CByte(txtTimeHour.Text) '時
		txmsg(12) = CByte(txtMinute.Text) '分

		'メッセージの返信バイト数設定
		resultLen = 7
		' An upper bound of 7 gives an 8-byte reply buffer.
		ReDim rxmsg(resultLen)

		'USB通信: メッセージを送信し、応答を受信する
		success = execProcess(txmsg, wordLen, rxmsg, resultLen, 0)

		If success = True Then
			'書き込みワード数チェック
			If checkWriteWordCount(rxmsg, 3) = False Then

                strMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
                strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
                rc = MsgBox(strMsg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
                ' rc is an Object, and Option Strict Off lets it be compared late-bound with the
                ' MsgBoxResult value. Any answer other than Cancel falls through to close the
                ' form.
                If rc = MsgBoxResult.Cancel Then
                    '画面のボタンを押せる状態にする(1をセット)
                    modifyStateButtonCtrl(Me, 1)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  'ADD 2006.02.14
                    Exit Sub
                End If
            End If

        Else
            '書き込み処理に失敗した場合

            strMsg = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7538)) & " " & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3930)) & vbCrLf
            strMsg = strMsg & My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4170))
            rc = MsgBox(strMsg, MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)
            If rc = MsgBoxResult.Cancel Then
                '画面のボタンを押せる状態にする(1をセット)
                modifyStateButtonCtrl(Me, 1)

                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  'ADD 2006.02.14
                Exit Sub
            End If
        End If

        '画面のボタンを押せる状態にする(1をセット)
        modifyStateButtonCtrl(Me, 1)

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default  'ADD 2006.02.14

        Me.Close()

    End Sub

	''' <summary>
	''' Returns True only when every field passes. Each Exit Function leaves the function's return
	''' value at its default of False.
	''' </summary>
	Public Function TimeCheck() As Boolean

		Dim TimeCheck_Renamed As Boolean
		Dim days As Integer

		TimeCheck_Renamed = False

        ' The numeric checks come first, so the CDbl and CInt conversions below see only text that
        ' chkNumeric did not reject.
        If chkNumeric((txtTimeYear.Text), Len(txtTimeYear.Text)) < 0 Then
            Exit Function
        End If
        If chkNumeric((txtTimeMonth.Text), Len(txtTimeMonth.Text)) < 0 Then
            Exit Function
        End If
        If chkNumeric((txtTimeDay.Text), Len(txtTimeDay.Text)) < 0 Then
            Exit Function
        End If
        If chkNumeric((txtTimeHour.Text), Len(txtTimeHour.Text)) < 0 Then
            Exit Function
        End If
        If chkNumeric((txtMinute.Text), Len(txtMinute.Text)) < 0 Then
            Exit Function
        End If

		' OrElse stops at the empty test, so CDbl never runs on empty text. The bounds come from
		' Date.MinValue and Date.MaxValue: years 1 to 9999 and months 1 to 12.
		If txtTimeYear.Text = "" OrElse Date.MinValue.Year > CDbl(txtTimeYear.Text) OrElse CDbl(txtTimeYear.Text) > Date.MaxValue.Year Then
            Exit Function
        End If
		If txtTimeMonth.Text = "" OrElse Date.MinValue.Month > CDbl(txtTimeMonth.Text) OrElse CDbl(txtTimeMonth.Text) > Date.MaxValue.Month Then
            Exit Function
        End If

		'The number of the day converted with the year and the month
		days = System.DateTime.DaysInMonth(CInt(txtTimeYear.Text), CInt(txtTimeMonth.Text))

		If txtTimeDay.Text = "" OrElse Date.MinValue.Day > CDbl(txtTimeDay.Text) OrElse CDbl(txtTimeDay.Text) > days Then
            Exit Function
        End If
		' Date.MinValue.Hour is 0 and Date.MaxValue.Hour is 23. The minute check below uses 0 and
		' 59 in the same way.
		If txtTimeHour.Text = "" OrElse Date.MinValue.Hour > CDbl(txtTimeHour.Text) OrElse CDbl(txtTimeHour.Text) > Date.MaxValue.Hour Then
            Exit Function
        End If
		If txtMinute.Text = "" OrElse Date.MinValue.Minute > CDbl(txtMinute.Text) OrElse CDbl(txtMinute.Text) > Date.MaxValue.Minute Then
            Exit Function
        End If
		TimeCheck_Renamed = True

		TimeCheck = TimeCheck_Renamed

	End Function
End Class

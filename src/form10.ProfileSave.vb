' Saves the form's trace data to a file the user chooses, and fills an empty gain text box with 0.
' The save handler needs intDataTraceCountOK to equal 1. It opens the save dialog in the folder of
' the last data file, stores the chosen name in gStrDataFile, and passes it to SetRawData. Message
' texts are resource strings keyed by BASE plus an offset.
Option Strict Off
Option Explicit On
Partial Friend Class form10
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Returns 0 without reading any argument.
	''' </summary>
	Private Function sendCommand(ByRef sDataCommand As String, ByRef gsFcodeCommand As String, ByRef sParameter As String, ByRef iDataLen As Short) As Object
		
		Return 0
		
	End Function
	
	Private Sub SgainUpDown_DownClick()
		' Only replaces empty text with 0; non-empty text is written back unchanged.
		SgainInput.Text = IIf(SgainInput.Text = "", 0, SgainInput.Text)
	End Sub
	
	Private Sub SgainUpDown_UpClick()
		SgainInput.Text = IIf(SgainInput.Text = "", 0, SgainInput.Text)
	End Sub
	
	Private Sub VProfileSaveButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VProfileSaveButton.Click
		
        ' Any runtime error in this handler jumps to the label below, which restores the
        ' cursor and shows the data saving error message.
        On Error GoTo evProfileSaveButton_ClickErr
        ' Saving goes ahead only when this flag is exactly 1.
        If intDataTraceCountOK <> 1 Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4520)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        CommonDialog1Save.Title = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4530))
        CommonDialog1Save.OverwritePrompt = True
        CommonDialog1Save.Filter = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4540)) & "(*.csv)|*.csv|" & (My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4550)) & "(*.*)|*.*")
        CommonDialog1Save.FilterIndex = 1
        Dim strchPath, cKey As String
        Dim nPosition, i, result As Integer
        nPosition = 0
        ' Finds the last backslash. For C:\data\run.csv, nPosition ends at 8 and the initial
        ' directory becomes C:\data; with no backslash, the dialog keeps its default folder.
        For i = 1 To Len(gStrDataFile)
            cKey = Mid(gStrDataFile, i, 1)
            If cKey = "\" Then nPosition = i
        Next
        If nPosition <> 0 Then
            strchPath = Mid(gStrDataFile, 1, nPosition - 1)
            CommonDialog1Save.InitialDirectory = strchPath
        End If

        ' Display dialog box.
        result = CommonDialog1Save.ShowDialog
        If result = System.Windows.Forms.DialogResult.Cancel Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' The global name is replaced before the checks below, so the next save starts in this
        ' folder.
        gStrDataFile = CommonDialog1Save.FileName
        If gStrDataFile = "" Then
            Cursor.Current = Cursors.Default
            Exit Sub
        End If

        ' An exact string match stops the settings file from being overwritten with data.
        If gStrDataFile = INI_FILENAME Then
            Cursor.Current = Cursors.Default
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4510)), MsgBoxStyle.Critical, MSG_TITLE)
            Exit Sub
        End If
        ' A False return shows the same message as a runtime error.
        If SetRawData(gStrDataFile) = False Then
            MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4903)), MsgBoxStyle.Critical, MSG_TITLE) '"Error with data saving"
        End If

        Cursor.Current = Cursors.Default

        Exit Sub

evProfileSaveButton_ClickErr:
        Cursor.Current = Cursors.Default
        MsgBox(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4903)), MsgBoxStyle.Critical, MSG_TITLE) '"Error with data saving"

    End Sub
End Class

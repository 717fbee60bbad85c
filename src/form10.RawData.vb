' Exports the stored measurement history to a comma-separated text file and reports success as a
' Boolean; three checkbox handlers also switch the velocity option controls on and off. SetRawData
' writes a settings row, a channel-number header row and a start/end marker row. It then copies
' the buffered records into SortData_Dop, sorts them through StrSort_Dop and writes one row per
' record. The layout depends on the sensor mode from frmFlowSetting.Get_Connect and on gsIntegral.
' frmWait shows progress during both the copy and the write, and either stage can be cancelled
' through g_iWait_Cancel_F.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class form10
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Opens file number 1 for output, overwriting any existing file. It returns True only when
	''' every row has been written. A cancellation or any runtime error leaves a partly written file
	''' and returns False.
	''' </summary>
	Private Function SetRawData(ByRef strFileName As String) As Boolean
		Dim n As Integer
		Dim ChkCnt As Integer
		Dim Temp As String
		Dim temp_str As String
		Dim start_year As Integer
		Dim start_month As Integer
		Dim strTimeUnit As String
		Dim lcnt2 As Integer
		Dim tmphour As Integer
		Dim tmpdate As Date
		Dim lngSensorMode As Integer
		Dim half_datano As Short

		Dim iCount As Integer
		Dim iSerialNo As Integer
		
		temp_str = ""
				
		' The sensor mode is read before the error handler is set, so a failure in Get_Connect is
		' not caught here. This value decides the column order; the header row instead records
		' mlngSensorMode.
		lngSensorMode = frmFlowSetting.Get_Connect
		' From here on, any runtime error jumps to ErrorFile, which closes the file and the wait
		' form.
		On Error GoTo ErrorFile

		SetRawData = False
		FileOpen(1, strFileName, OpenMode.Output)

		' A value of 1 selects inches; 0 and every other value fall back to millimetres.
		If mlngXUnit_Demo = 0 Then
			strTimeUnit = "[mm]"
		ElseIf mlngXUnit_Demo = 1 Then
			strTimeUnit = "[inch]"
		Else
			strTimeUnit = "[mm]"
		End If
		
		' The settings row is one line of label,value pairs. Its first cell is a bracketed label
		' followed by an empty cell.
		Temp = "<" & My.Resources.ResourceManager.GetString("str" & 19890) & ">,,"
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 18820) & strTimeUnit & "," & gdStartDistance & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 18830) & strTimeUnit & "," & gdChDistance & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 15840) & "," & glChannelNo & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 18840) & "," & glStartChannel & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 18850) & "," & glEndChannel & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 19210) & "," & gsIntegral & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 16240) & "," & gdblOuterDiameter & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 17880) & "," & gdblWallThickness & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 16110) & "," & gdblLiningThickness & ","
		Temp = Temp & "UNIT," & C1Chart1.ChartArea.AxisY.Text & ","
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 19860) & "/" & My.Resources.ResourceManager.GetString("str" & 19870) & " UNIT" & "," & lblUnit_Data.Text & ","


		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 22589) & "," & mlngSensorMode & ","

		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 20667) & "," & mlngXUnit_Demo & ","

		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 20001) & "," & gsDispData & ","

		PrintLine(1, Temp)

		
		' The full row holds two halves of glChannelNo columns, capped at 252. For example,
		' glChannelNo 100 gives 200 columns, while 128 gives 256, which is capped to 252. A value
		' of 127 gives 254, which is kept.
		lfullchannelNo = glChannelNo * 2
		If lfullchannelNo > 254 Then
			lfullchannelNo = 252
		End If
			
		' Header cells start with two label columns so that the channel numbers line up above the
		' data values. Each data row begins with the date and an empty cell.
		Temp = "<" & My.Resources.ResourceManager.GetString("str" & 19070) & ">,"
		Temp = Temp & My.Resources.ResourceManager.GetString("str" & 19900) & ","
		
		'-----------------------------------------------------------------------
		If intDataTraceCountOK <> 0 Then
			' The channel numbers are listed per half. Mode 0 counts down and then up, mode 1
			' counts up and then down, and mode 2 counts up twice. When intDataTraceCountOK is 0,
			' only the labels are written.
			Select Case lngSensorMode
				Case 0
					For lcnt2 = CInt(lfullchannelNo / 2) To 1 Step -1
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2

					For lcnt2 = 1 To CInt(lfullchannelNo / 2)
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2

				Case 1
					For lcnt2 = 1 To CInt(lfullchannelNo / 2)
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2
					For lcnt2 = CInt(lfullchannelNo / 2) To 1 Step -1
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2

				Case 2
					For lcnt2 = 1 To CInt(lfullchannelNo / 2)
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2
					For lcnt2 = 1 To CInt(lfullchannelNo / 2)
						Temp = Temp & Format(lcnt2, "###") & ","
					Next lcnt2
			End Select

			
			'----------------------------------
			Temp = Temp & My.Resources.ResourceManager.GetString("str" & 19860) & "/" & My.Resources.ResourceManager.GetString("str" & 19870) & " VALUE" & ","
			Temp = Temp & "RAS"
		End If
		PrintLine(1, Temp)
		Temp = "," & My.Resources.ResourceManager.GetString("str" & 19901) & ","
		
		If intDataTraceCountOK <> 0 Then
			' The marker row puts 1 under the start and end channel numbers in both halves and 0
			' elsewhere, in the same order as the header for each sensor mode.
			If lngSensorMode = 0 Then
				For lcnt2 = CInt(lfullchannelNo / 2) To 1 Step -1
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2

				' When the column count was capped, the second half shrinks by two channels. For
				' glChannelNo 128 this gives 252 - 126 = 126 columns, so both halves hold 126.
				If lfullchannelNo = 252 Then
					half_datano = glChannelNo - 2
				Else
					half_datano = glChannelNo
				End If

				For lcnt2 = 1 To lfullchannelNo - half_datano
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = (lfullchannelNo - half_datano) Then
						Temp = Temp & "0" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2

			ElseIf lngSensorMode = 1 Then
				For lcnt2 = 1 To CInt(lfullchannelNo / 2)
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2

				If lfullchannelNo = 252 Then
					half_datano = glChannelNo - 2
				Else
					half_datano = glChannelNo
				End If

				For lcnt2 = lfullchannelNo - half_datano To 1 Step -1
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = (lfullchannelNo - half_datano) Then
						Temp = Temp & "0" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2

			ElseIf lngSensorMode = 2 Then
				For lcnt2 = 1 To CInt(lfullchannelNo / 2)
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2

				If lfullchannelNo = 252 Then
					half_datano = glChannelNo - 2
				Else
					half_datano = glChannelNo
				End If

				For lcnt2 = 1 To lfullchannelNo - half_datano
					If lcnt2 = glStartChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = glEndChannel Then
						Temp = Temp & "1" & ","
					ElseIf lcnt2 = (lfullchannelNo - half_datano) Then
						Temp = Temp & "0" & ","
					Else
						Temp = Temp & "0" & ","
					End If
				Next lcnt2
			End If
		End If
		PrintLine(1, Temp)
		
		'-------------------------------------------------------------
		
		Select Case mlngKind_Demo
			' temp_str labels the data section. A kind other than 1, 2 or 3 leaves it empty.
			Case 1
				temp_str = My.Resources.ResourceManager.GetString("str" & 18810)
			Case 2
				temp_str = My.Resources.ResourceManager.GetString("str" & 21625)
			Case 3
				temp_str = My.Resources.ResourceManager.GetString("str" & 15970)
		End Select

		' ChkCnt counts every slot with a nonzero year and sets the progress bar maximum for the
		' copy stage.
		For n = 0 To 65532
			If gTdateBack(n).wYear <> 0 Then ChkCnt = ChkCnt + 1
		Next n

		g_iWait_Cancel_F = 0
		frmWait.lblMssg.Text = "Wait ...... Sort"
		frmWait.pbWait.Maximum = ChkCnt
		frmWait.pbWait.Minimum = 0
		frmWait.Show()
		System.Windows.Forms.Application.DoEvents()
			
		' Resetting the array to a single element ensures the sort and the write loop always have
		' valid bounds, even when nothing is copied.
		ReDim SortData_Dop(0)
		'[원본 데이터]
		If intDataTraceCountOK <> 0 Then
			For n = 0 To 65532
				' Copying stops at the first slot whose year is 0. Later slots are not read, even
				' if ChkCnt counted them.
				If gTdateBack(n).wYear <> 0 Then
					tmphour = gTdateBack(n).wHour
					' Hours above 24 roll into the next day. For example, wHour 26 becomes 2 and
					' the date advances one day through an OLE Automation day serial, so month and
					' year ends carry over. An hour of exactly 24 is left unchanged.
					If tmphour > 24 Then
						tmphour = tmphour - 24
						gTdateBack(n).wHour = tmphour
						
						tmpdate = DateSerial(gTdateBack(n).wYear, gTdateBack(n).wMonth, gTdateBack(n).wDay)
						start_year = CInt(tmpdate.ToOADate)
						tmpdate = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1, Date.FromOADate(start_year))
						start_month = CInt(tmpdate.ToOADate)
						gTdateBack(n).wYear = DatePart(Microsoft.VisualBasic.DateInterval.Year, Date.FromOADate(start_month))
						gTdateBack(n).wMonth = DatePart(Microsoft.VisualBasic.DateInterval.Month, Date.FromOADate(start_month))
						gTdateBack(n).wDay = DatePart(Microsoft.VisualBasic.DateInterval.Day, Date.FromOADate(start_month))
					End If
					' The date string is built as yyyy/MM/dd HH:mm:ss, using tmphour rather than
					' the stored hour.
					Temp = CStr(gTdateBack(n).wYear) & "/"
					Temp = Temp & VB6.Format(gTdateBack(n).wMonth, "00") & "/"
					Temp = Temp & VB6.Format(gTdateBack(n).wDay, "00") & " "
					Temp = Temp & VB6.Format(tmphour, "00") & ":"
					Temp = Temp & VB6.Format(gTdateBack(n).wMinute, "00") & ":"
					Temp = Temp & VB6.Format(gTdateBack(n).wSecond, "00")
					
					' Elements are indexed by their source slot n. Preserve keeps the earlier
					' elements, and each new element gets its dblData array from Initialize.
					ReDim Preserve SortData_Dop(n)
					SortData_Dop(n).Initialize()
					SortData_Dop(n).sDate = Temp
					SortData_Dop(n).sFlow = gsFlowDataBack(n)
					SortData_Dop(n).sRas = gsRasDataBack(n)
						
					' First-half values come from buffer columns 1 to lfullchannelNo/2.
					For iSerialNo = 1 To CInt(lfullchannelNo / 2)
						SortData_Dop(n).dblData(iSerialNo) = gdblDataBack(n, iSerialNo)
					Next
					If lfullchannelNo = 252 Then
						half_datano = glChannelNo - 2
					Else
						half_datano = glChannelNo
					End If
					' Second-half values start at buffer column glChannelNo+1 and fill slots from
					' lfullchannelNo/2+1 on. For glChannelNo 128, slots 127 to 252 take columns
					' 129 to 254. For glChannelNo 100, slots 101 to 200 take columns 101 to 200.
					lcnt2 = CShort(lfullchannelNo / 2 + 1)
					For iSerialNo = glChannelNo + 1 To glChannelNo + (lfullchannelNo - half_datano)
						SortData_Dop(n).dblData(lcnt2) = gdblDataBack(n, iSerialNo)
						lcnt2 = lcnt2 + 1
					Next
				Else : Exit For
				End If

				' The progress bar advances after each record, and DoEvents below keeps the wait
				' form responsive. A cancel flag of 1 closes everything and returns the False set
				' at the start.
				frmWait.pbWait.Value = n + 1
				If g_iWait_Cancel_F = 1 Then
					frmWait.Close()
					FileClose(1)
					Exit Function
				End If
				System.Windows.Forms.Application.DoEvents()
			Next n
		End If
		
		' The whole array is sorted, including element 0 when nothing was copied, before any data
		' row is written.
		Call StrSort_Dop(SortData_Dop, LBound(SortData_Dop), UBound(SortData_Dop), 0)
		'--------------------------------------------------------
		
		g_iWait_Cancel_F = 0
		
		frmWait.lblMssg.Text = "Wait ...... DATA WRITE"
		frmWait.pbWait.Maximum = UBound(SortData_Dop) + 1
		System.Windows.Forms.Application.DoEvents()
		
		' When BASE is 0, the data section label gets one extra resource string appended.
		If BASE = 0 Then
			PrintLine(1, My.Resources.ResourceManager.GetString("str" & 19080) & ",, " & temp_str & " " & My.Resources.ResourceManager.GetString("str" & 19540))
		Else
			PrintLine(1, My.Resources.ResourceManager.GetString("str" & 19080) & ",, " & temp_str)
		End If
		
		If intDataTraceCountOK <> 0 Then
			For n = 0 To UBound(SortData_Dop)
				Temp = SortData_Dop(n).sDate
				' An empty date marks an element that was never filled, and writing stops there.
				If Temp = "" Or IsDBNull(Temp) Then Exit For

				' Each row holds the date, then an empty cell, since every channel value is
				' preceded by its own comma.
				Temp = Temp & ","
				For iCount = 1 To lfullchannelNo
					Temp = Temp & ","

					' In modes 0 and 1, gsIntegral 0 or 1 writes 0.000 for one half, with the
					' halves swapped between the two modes. gsIntegral 2 writes both halves. Any
					' other gsIntegral value leaves the cell empty; mode 2 always writes both
					' halves.
					Select Case lngSensorMode
						Case 0
							Select Case gsIntegral
								Case 0
									If iCount <= lfullchannelNo / 2 Then
										Temp = Temp & "0.000"
									Else
										Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
									End If
								Case 1
									If iCount <= lfullchannelNo / 2 Then
										Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
									Else
										Temp = Temp & "0.000"
									End If
								Case 2
									Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
							End Select
						Case 1
							Select Case gsIntegral
								Case 0
									If iCount <= lfullchannelNo / 2 Then
										Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
									Else
										Temp = Temp & "0.000"
									End If
								Case 1
									If iCount <= lfullchannelNo / 2 Then
										Temp = Temp & "0.000"
									Else
										Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
									End If
								Case 2
									Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")
							End Select
						Case 2
							Temp = Temp & VB6.Format(SortData_Dop(n).dblData(iCount), "#####0.000")

					End Select
				
				Next
				' The flow and RAS values end the row, matching the last two header cells. The RAS
				' value is written with a leading apostrophe.
				Temp = Temp & "," & SortData_Dop(n).sFlow
				Temp = Temp & ",'" & SortData_Dop(n).sRas
				PrintLine(1, Temp)

				' The write stage uses the same progress bar and cancel check as the copy stage.
				' Its maximum is the array length.
				frmWait.pbWait.Value = n + 1
				If g_iWait_Cancel_F = 1 Then
					FileClose(1)
					frmWait.Close()
					Exit Function
				End If
				System.Windows.Forms.Application.DoEvents()
			Next n
		End If
			
		' This is reached only when both stages finish without cancellation, so it is the only
		' path that returns True.
		FileClose(1)
		frmWait.Close()
		SetRawData = True
		Exit Function
' The error handler closes the file and the wait form, shows the runtime error text, and returns
' False.
ErrorFile:
		FileClose(1)
		frmWait.Close()
		MsgBox(ErrorToString(Err.Number), MsgBoxStyle.Critical, MSG_TITLE)
		SetRawData = False

	End Function
	
	
	
	''' <summary>
	''' Checking the box enables both the auto and manual options. The input field is enabled only
	''' when manual is already selected; with auto selected, the input is left as it was. Unchecking
	''' the box disables all three.
	''' </summary>
	Private Sub WedgeVelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WedgeVelCheck.CheckStateChanged

		If WedgeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			WedgeVelCtlAutoOption.Enabled = True
			WedgeVelCtlManualOption.Enabled = True
			If WedgeVelCtlManualOption.Checked Then WedgeVelInput.Enabled = True
		Else
			WedgeVelCtlAutoOption.Enabled = False
			WedgeVelCtlManualOption.Enabled = False
			WedgeVelInput.Enabled = False
		End If
	End Sub
	 
	''' <summary>
	''' Follows the same enable rule as the wedge handler, applied to the pipe controls.
	''' </summary>
	Private Sub PipeVelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PipeVelCheck.CheckStateChanged

		If PipeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			PipeVelCtlAutoOption.Enabled = True
			PipeVelCtlManualOption.Enabled = True
			If PipeVelCtlManualOption.Checked Then PipeVelInput.Enabled = True
		Else
			PipeVelCtlAutoOption.Enabled = False
			PipeVelCtlManualOption.Enabled = False
			PipeVelInput.Enabled = False
		End If
	End Sub
	 
	''' <summary>
	''' Follows the same enable rule as the wedge handler, applied to the lining controls.
	''' </summary>
	Private Sub LiningVelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LiningVelCheck.CheckStateChanged

		If LiningVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			LiningVelCtlAutoOption.Enabled = True
			LiningVelCtlManualOption.Enabled = True
			If LiningVelCtlManualOption.Checked Then LiningVelInput.Enabled = True
		Else
			LiningVelCtlAutoOption.Enabled = False
			LiningVelCtlManualOption.Enabled = False
			LiningVelInput.Enabled = False
		End If
	End Sub
	 
End Class

' Drives a USB serial bridge through the SI_ driver calls and runs Modbus RTU request and reply
' exchanges over it. Init_USB must run first, because it fills the status-code structures and the
' Communication defaults that the other routines compare against or pass to the driver.
' Device_Open opens the handle held in hDevice and configures flow, line, baud rate and timeouts.
' execProcess then appends a CRC16, writes the frame, waits on the receive queue through
' Device_CRead, reads and checks the reply, and retries on CRC failure. Every Device_ wrapper
' stores the driver result in the shared SI_STATUS and returns it, and a failed exchange closes
' the handle so the next Device_Open reopens it.
Option Strict Off
Option Explicit On

Module ModUSBProc
	
	''' <summary>
	''' hDevice holds the open driver handle; 0 or -1 means no device is open, which Device_Open
	''' tests and Device_Close restores by writing 0. DeviceNum is not assigned in this module, so
	''' SI_Open receives device index 0.
	''' </summary>
	Private DeviceNum, hDevice As Integer
	''' <summary>
	''' Status of the most recent SI_ call, shared by all wrappers. Device_CRead and
	''' Device_ReadCheck return it after a nested call, so at that point it holds the nested call's
	''' result.
	''' </summary>
	Private SI_STATUS As Short
	
	''' <summary>
	''' When nonzero, Device_Open skips the flow, line, baud, timeout and flush setup after a
	''' successful SI_Open. Check_Device resets it to 0 once the product string is read.
	''' </summary>
	Private SetteiOK_Flg As Integer
	
	''' <summary>
	''' Before Init_USB runs every field is 0, so all codes compare equal to one another and no
	''' nonzero status matches any named error.
	''' </summary>
	Structure TYPE_USB_RETURN_CODES
		'UPGRADE_WARNING: signed byte が変更されました！
		Dim SI_SUCCESS As Byte
		Dim SI_DEVICE_NOT_FOUND As Byte
		Dim SI_INVALID_HANDLE As Byte
		Dim SI_READ_ERROR As Byte
		Dim SI_RX_QUEUE_NOT_READY As Byte
		Dim SI_WRITE_ERROR As Byte
		Dim SI_RESET_ERROR As Byte
		Dim SI_INVALID_PARAMETER As Byte
		Dim SI_INVALID_REQUEST_LENGTH As Byte
		Dim SI_DEVICE_IO_FAILED As Byte
		Dim SI_INVALID_BAUDRATE As Byte
		Dim SI_FUNCTION_NOT_SUPPORTED As Byte
		Dim SI_GLOBAL_DATA_ERROR As Byte
		Dim SI_SYSTEM_ERROR_CODE As Byte
		Dim SI_READ_TIMED_OUT As Byte
		Dim SI_WRITE_TIMED_OUT As Byte
		Dim SI_IO_PENDING As Byte
	End Structure
	'======================================================
	'プロダクトストリングの列挙
	'======================================================
	Structure TYPE_USB_GETPRODUCTSTR
		'UPGRADE_WARNING: signed byte が変更されました！
		Dim SI_RETURN_SERIAL_NUMBER As Byte
		Dim SI_RETURN_DESCRIPTION As Byte
		Dim SI_RETURN_LINK_NAME As Byte
		Dim SI_RETURN_VID As Byte
		Dim SI_RETURN_PID As Byte
	End Structure
	'======================================================
	'受信データバッファの状態
	'======================================================
	Structure TYPE_USB_RX_QUEUE_STATUS
		'UPGRADE_WARNING: signed byte が変更されました！
		Dim SI_RX_NO_OVERRUN As Byte
		Dim SI_RX_EMPTY As Byte
		Dim SI_RX_OVERRUN As Byte
		Dim SI_RX_READY As Byte
	End Structure
	'======================================================
	'バッファのサイズの制限
	'======================================================
	Structure TYPE_USB_BUFFER_SIZE_LIM
		Dim SI_MAX_DEVICE_STRLEN As Integer
		Dim SI_MAX_READ_SIZE As Integer
		Dim SI_MAX_WRITE_SIZE As Integer
	End Structure
	'======================================================
	'DSR/DCD/RIの設定定数定義
	'======================================================
	Structure TYPE_USB_INOUT_PIN_CHAR
		'UPGRADE_WARNING: signed byte が変更されました！
		Dim SI_HELD_INACTIVE As Byte
		Dim SI_HELD_ACTIVE As Byte
		Dim SI_FIRMWARE_CONTROLLED As Byte
		Dim SI_RECEIVE_FLOW_CONTROL As Byte
		Dim SI_TRANSMIT_ACTIVE_SIGNAL As Byte
		Dim SI_STATUS_INPUT As Byte
		Dim SI_HANDSHAKE_LINE As Byte
	End Structure
	'======================================================
	'デバイスの種類
	'======================================================
	Structure TYPE_USB_GETDEVICEVER
		'UPGRADE_WARNING: signed byte が変更されました！
		Dim SI_CP2101_VERSION As Byte
		Dim SI_CP2102_VERSION As Byte
		Dim SI_CP2103_VERSION As Byte
	End Structure
	
	Public USB_Return_codes As TYPE_USB_RETURN_CODES
	Public USB_GetProductStr As TYPE_USB_GETPRODUCTSTR
	Public USB_RX_Queue_status As TYPE_USB_RX_QUEUE_STATUS
	Public USB_Buffer_size_lim As TYPE_USB_BUFFER_SIZE_LIM
	Public USB_InOut_pin_Char As TYPE_USB_INOUT_PIN_CHAR
	Public USB_GetDeviceVer As TYPE_USB_GETDEVICEVER
	
	''' <summary>
	''' Link settings passed to the driver by Device_Open: BaudRate to SI_SetBaudRate, ParityStopBit
	''' to SI_SetLineControl, W_Timeout and R_Timeout to SI_SetTimeouts. Station and Retrail are not
	''' read in this module.
	''' </summary>
	Public Structure TYPE_COMMUNICATION
		Dim Station As Byte
		Dim BaudRate As Integer
		Dim ParityStopBit As Short
		Dim Retrail As Short
		Dim W_Timeout As Short
		Dim R_Timeout As Short
	End Structure
	
	Public Communication As TYPE_COMMUNICATION
	Public gblnUnderComm As Boolean
	
	''' <summary>
	''' Frame sizes as execProcess uses them: for a size N it hashes bytes 0 to N-2, puts the CRC
	''' low byte at N-1 and the high byte at N, and transfers N+1 bytes, so request arrays are
	''' dimensioned (N). For function 03, N = 7 gives six header bytes plus two CRC bytes, eight in
	''' all.
	''' </summary>
	Public Const gint03ReqMsgFixedLen As Short = 7
	''' <summary>
	''' readFixProcess passes 6 for a one-register read, which is this value plus two data bytes.
	''' </summary>
	Public Const gint03ResMsgFixedLen As Short = 4
	
	Public Const gint04ReqMsgFixedLen As Short = 7
	Public Const gint04ResMsgFixedLen As Short = 4
	
	Public Const gint06ReqMsgFixedLen As Short = 7
	Public Const gint06ResMsgFixedLen As Short = 7
	
	Public Const gint10ReqMsgFixedLen As Short = 8
	Public Const gint10ResMsgFixedLen As Short = 7
	
	Private Const mintMaxResponseTime As Short = 74
	Private Const mintMinResponseTime As Short = 24
	Private Const mintTransmissionInterval As Short = 48
	
	Public glngWaitRequest As Integer
	
	''' <summary>
	''' Error text of the last exchange, set by checkErrMsg, checkCRC and Device_CRead, and cleared
	''' at the start of each execProcess call.
	''' </summary>
	Public gstrModbusErr As String
	
	''' <summary>
	''' Returns an empty string; calling it again resets Communication to these defaults.
	''' </summary>
	Public Function Init_USB() As Object
		Init_USB = ""
		USB_Return_codes.SI_SUCCESS = 0
		' &HFF sits in a Byte field while SI_STATUS is a Short, so the comparisons widen it to
		' 255, not -1.
		USB_Return_codes.SI_DEVICE_NOT_FOUND = &HFFs
		USB_Return_codes.SI_INVALID_HANDLE = 1
		USB_Return_codes.SI_READ_ERROR = 2
		USB_Return_codes.SI_RX_QUEUE_NOT_READY = 3
		USB_Return_codes.SI_WRITE_ERROR = 4
		USB_Return_codes.SI_RESET_ERROR = 5
		USB_Return_codes.SI_INVALID_PARAMETER = 6
		USB_Return_codes.SI_INVALID_REQUEST_LENGTH = 7
		USB_Return_codes.SI_DEVICE_IO_FAILED = 8
		USB_Return_codes.SI_INVALID_BAUDRATE = 9
		USB_Return_codes.SI_FUNCTION_NOT_SUPPORTED = 10
		USB_Return_codes.SI_GLOBAL_DATA_ERROR = 11
		USB_Return_codes.SI_SYSTEM_ERROR_CODE = 12
		USB_Return_codes.SI_READ_TIMED_OUT = 13
		USB_Return_codes.SI_WRITE_TIMED_OUT = 14
		USB_Return_codes.SI_IO_PENDING = 15
		
		USB_GetProductStr.SI_RETURN_SERIAL_NUMBER = 0
		USB_GetProductStr.SI_RETURN_DESCRIPTION = 1
		USB_GetProductStr.SI_RETURN_LINK_NAME = 2
		USB_GetProductStr.SI_RETURN_VID = 3
		USB_GetProductStr.SI_RETURN_PID = 4
		
		USB_RX_Queue_status.SI_RX_NO_OVERRUN = 0
		' NO_OVERRUN and EMPTY share the value 0, so a queue status of 0 cannot tell them apart.
		USB_RX_Queue_status.SI_RX_EMPTY = 0
		USB_RX_Queue_status.SI_RX_OVERRUN = 1
		USB_RX_Queue_status.SI_RX_READY = 2
		
		' 256 matches the 256-element DeviceString buffer that Check_Device hands to
		' SI_GetProductString.
		USB_Buffer_size_lim.SI_MAX_DEVICE_STRLEN = 256
		USB_Buffer_size_lim.SI_MAX_READ_SIZE = 4096
		USB_Buffer_size_lim.SI_MAX_WRITE_SIZE = 4096
		
		USB_InOut_pin_Char.SI_HELD_INACTIVE = 0
		USB_InOut_pin_Char.SI_HELD_ACTIVE = 1
		' FIRMWARE_CONTROLLED and RECEIVE_FLOW_CONTROL both get 2, and STATUS_INPUT and
		' HANDSHAKE_LINE reuse 0 and 1.
		USB_InOut_pin_Char.SI_FIRMWARE_CONTROLLED = 2
		USB_InOut_pin_Char.SI_RECEIVE_FLOW_CONTROL = 2
		USB_InOut_pin_Char.SI_TRANSMIT_ACTIVE_SIGNAL = 3
		USB_InOut_pin_Char.SI_STATUS_INPUT = 0
		USB_InOut_pin_Char.SI_HANDSHAKE_LINE = 1
		
		USB_GetDeviceVer.SI_CP2101_VERSION = 1
		USB_GetDeviceVer.SI_CP2102_VERSION = 2
		USB_GetDeviceVer.SI_CP2103_VERSION = 3
		
		Communication.Station = 0
		Communication.BaudRate = 500000
		Communication.ParityStopBit = &H810s
		Communication.Retrail = 5
		Communication.W_Timeout = 2000
		Communication.R_Timeout = 2000
		
	End Function
	
	''' <summary>
	''' Returns 1 when either the device-count query or the description query reports not-found or
	''' invalid-parameter. Otherwise it returns the SI_GetProductString status, 0 on success, and
	''' clears SetteiOK_Flg. The count in check_len and any other SI_GetNumDevices status are not
	''' tested before device 0 is queried.
	''' </summary>
	Public Function Check_Device() As Short
		
		Dim check_len As Integer
		Dim DeviceString(255) As Byte
		
		SI_STATUS = SI_GetNumDevices(check_len)
		
		If SI_STATUS = USB_Return_codes.SI_DEVICE_NOT_FOUND Then
			
			If ShowDeviceERR = True Then MsgBox("SI_GetNumDevices : SI_DEVICE_NOT_FOUND. Please reconnect the USB cable.", 0, "Status : " & SI_STATUS)
			Check_Device = 1
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			
			If ShowDeviceERR = True Then MsgBox("SI_GetNumDevices : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
			Check_Device = 1
			
		Else
			
			
			SI_STATUS = SI_GetProductString(0, DeviceString(0), USB_GetProductStr.SI_RETURN_DESCRIPTION)
			Check_Device = SI_STATUS
			
			If SI_STATUS = USB_Return_codes.SI_DEVICE_NOT_FOUND Then
				
				If ShowDeviceERR = True Then MsgBox("SI_GetProductString : SI_DEVICE_NOT_FOUND", 0, "Status : " & SI_STATUS)
				Check_Device = 1
				
			ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
				
				If ShowDeviceERR = True Then MsgBox("SI_GetProductString : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
				Check_Device = 1
				
			Else
				
				SetteiOK_Flg = 0
				
			End If
			
		End If
		
	End Function
	
	''' <summary>
	''' Returns True at once when hDevice already holds a handle, without touching the driver.
	''' Otherwise it opens the device and configures it in the order flow control, line format, baud
	''' rate, timeouts, then a receive-queue check. Any failing step calls Device_Close, which
	''' zeroes hDevice so the next call retries SI_Open from scratch.
	''' </summary>
	Public Function Device_Open() As Boolean
		
		Dim W_TOUT, R_TOUT As Integer
		Dim FlushFlg As Short
		
		If hDevice <> 0 And hDevice <> -1 Then
			Device_Open = True
		Else
			SI_STATUS = SI_Open(DeviceNum, hDevice)
			' Set before the status is inspected; each failure branch below overwrites it with
			' False.
			Device_Open = True
			' FlushFlg is still 0 in this branch, so the closing Device_ReadCheck flushes both
			' driver buffers if bytes are already queued, discarding stale data before the first
			' exchange.
			If SI_STATUS = USB_Return_codes.SI_SUCCESS Then
				
				'デバイスがすでに設定済みの場合
				If SetteiOK_Flg <> 0 Then GoTo SetOKEXIT
				
				'USB IN/OUT設定
				If Device_SetFlow() <> 0 Then Device_Close() : Device_Open = False : Exit Function
				
				'データ形式設定(Parity,Bits,Stops)
				If Device_SetLine() <> 0 Then Device_Close() : Device_Open = False : Exit Function
				
				'受信データ設定(boud)
				If Device_BaudRate() <> 0 Then Device_Close() : Device_Open = False : Exit Function
				
				'タイムアウトの設定
				SI_STATUS = SI_SetTimeouts(Communication.W_Timeout, Communication.R_Timeout)
				
				
				'フラグをクリアしたいが???
				If Device_ReadCheck(0, 0, FlushFlg) <> 0 Then Device_Close() : Device_Open = False : Exit Function
				
SetOKEXIT: 
				
			ElseIf SI_STATUS = USB_Return_codes.SI_DEVICE_NOT_FOUND Then 
				
				If ShowDeviceERR = True Then MsgBox("SI_Open : SI_DEVICE_NOT_FOUND", 0, "Status : " & SI_STATUS)
				Device_Open = False : Exit Function
				
			ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
				
				If ShowDeviceERR = True Then MsgBox("SI_Open : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
				Device_Open = False : Exit Function
			Else
				Device_Open = False : Exit Function
				
			End If
			
		End If
		
	End Function
	
	''' <summary>
	''' Asks the driver how many bytes wait in the receive queue, returning the count through
	''' checkRXBytes and the driver status as the result. queueStatus is ByVal, so the driver's
	''' queue state cannot reach the caller. With FlushFlg = 0 and bytes waiting it flushes both
	''' buffers; the polling in Device_CRead passes 1, so the awaited reply is kept.
	''' </summary>
	Public Function Device_ReadCheck(ByRef checkRXBytes As Integer, ByVal queueStatus As Integer, ByRef FlushFlg As Short) As Short
		
		
		SI_STATUS = SI_CheckRXQueue(hDevice, checkRXBytes, queueStatus)
		Device_ReadCheck = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_DEVICE_IO_FAILED Then
			
			If ShowDeviceERR = True Then MsgBox("Device_ReadCheck : SI_DEVICE_IO_FAILED", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_ReadCheck : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_ReadCheck : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		ElseIf checkRXBytes <> 0 And FlushFlg = 0 Then 
			
			' The flush has just overwritten SI_STATUS, so a failed flush reports the flush's own
			' status.
			If Device_Flush(1, 1) <> 0 Then Device_ReadCheck = SI_STATUS
			
		End If
		
	End Function
	
	''' <summary>
	''' Passes both flags straight to SI_FlushBuffers; Device_ReadCheck calls it with 1, 1. Only an
	''' invalid handle is shown to the user, and the status is returned either way.
	''' </summary>
	Public Function Device_Flush(ByRef W_Flush As Byte, ByRef R_Flush As Byte) As Short
		
		
		SI_STATUS = SI_FlushBuffers(hDevice, W_Flush, R_Flush)
		Device_Flush = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then
			
			If ShowDeviceERR = True Then MsgBox("Device_Flush : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		Else
			
		End If
		
	End Function
	
	''' <summary>
	''' Applies Communication.BaudRate (500000 after Init_USB); Device_Open treats any nonzero
	''' result as failure.
	''' </summary>
	Public Function Device_BaudRate() As Short
		
		SI_STATUS = SI_SetBaudRate(hDevice, Communication.BaudRate)
		Device_BaudRate = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_INVALID_BAUDRATE Then
			
			If ShowDeviceERR = True Then MsgBox("Device_BaudRate : SI_INVALID_BAUDRATE", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_BaudRate : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		End If
		
	End Function
	
	Public Function Device_SetLine() As Short
		
		SI_STATUS = SI_SetLineControl(hDevice, Communication.ParityStopBit)
		Device_SetLine = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_DEVICE_IO_FAILED Then
			
			If ShowDeviceERR = True Then MsgBox("Device_SetLine : SI_DEVICE_IO_FAILED", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_SetLine : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_SetLine : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		End If
		
	End Function
	
	''' <summary>
	''' The flow-control arguments are fixed literals, not fields of Communication; a nonzero status
	''' makes Device_Open close the device.
	''' </summary>
	Public Function Device_SetFlow() As Short
		SI_STATUS = SI_SetFlowControl(hDevice, 0, 1, 0, 0, 0, 0)
		Device_SetFlow = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_DEVICE_IO_FAILED Then
			If ShowDeviceERR = True Then MsgBox("Device_SetFlow : SI_DEVICE_IO_FAILED", 0, "Status : " & SI_STATUS)
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			If ShowDeviceERR = True Then MsgBox("Device_SetFlow : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			If ShowDeviceERR = True Then MsgBox("Device_SetFlow : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
		End If
		
	End Function
	
	
	
	
	
	''' <summary>
	''' Returns True only when a reply of intResMsgSize + 1 bytes arrives with a matching CRC. A
	''' write or read failure, including a reply that checkErrMsg flags as an exception, closes the
	''' device and returns False at once. Only a CRC mismatch is retried, for at most gintRetryNo +
	''' 1 attempts in all.
	''' </summary>
	Public Function execProcess(ByRef bytRequestMsg() As Byte, ByVal intReqMsgSize As Short, ByRef bytResponseMsg() As Byte, ByVal intResMsgSize As Short, Optional ByVal intFlag As Short = 0) As Boolean
		Dim intI, intCounter As Integer
		Dim intRetry As Short
		
		intI = 0
		gstrModbusErr = ""
		execProcess = True
		
		'Retry回数を設定
		intRetry = 0
		
		'データ送信メッセージのCRCを生成
		makeCRC16((bytRequestMsg), (intReqMsgSize - 1), bytRequestMsg(intReqMsgSize), bytRequestMsg(intReqMsgSize - 1))
		
		
		' The CRC is written into the request's last two slots before this loop, so every resend
		' reuses the same frame. On a retry the request is resent only when intFlag = 1; with the
		' default 0 the loop just reads again.
		Do 
			
			' 送信処理
			If intRetry = 0 Or intFlag = 1 Then
				' Writes intReqMsgSize + 1 bytes, e.g. 8 for a function 03 request of size 7,
				' covering the two CRC bytes.
				If Device_Write((bytRequestMsg), (intReqMsgSize + 1)) <> 0 Then execProcess = False : Device_Close() : hDevice = 0 : Exit Function
			End If
			
			' 受信を行う
			If Device_CRead((bytRequestMsg), bytResponseMsg, intResMsgSize + 1, 1) <> 0 Then execProcess = False : Device_Close() : hDevice = 0 : Exit Function
			
			' 受信したCRCのチェック
			If checkCRC((bytResponseMsg), intResMsgSize) = True Then execProcess = True : Exit Function
			
			' Reached only after a CRC mismatch, with checkCRC having already put "[CRC ERROR]"
			' into gstrModbusErr.
			intRetry = intRetry + 1
		Loop While intRetry <= gintRetryNo
		
		
		' 受信したメッセージにエラーが無かった場合：アプリケーションエラー
		If gstrModbusErr = "" Then
			gstrModbusErr = "[APPLICATION ERROR]"
			Device_Close()
		End If
		execProcess = False
		
	End Function
	
	''' <summary>
	''' Polls the receive queue until it holds exactly intResMsgSize bytes or 500000 polls have run,
	''' then reads. The limit counts loop passes, not time. Because the test is equality, a queue
	''' holding more bytes than expected also runs to the limit. Hitting it sets "[NO RESPONSE
	''' ERROR]", but the read is still tried. Returns 0, or the status of the call that failed.
	''' </summary>
	Public Function Device_CRead(ByRef bytRequestMsg() As Byte, ByRef bytResponseMsg() As Byte, ByVal intResMsgSize As Short, Optional ByRef intFlag As Short = 0) As Short
		
		Dim queueStatus, bytesInQueue, i As Integer
		Dim DummyFlg As Short
		
		
		'受信データが返るまで待機
		Do Until bytesInQueue = intResMsgSize Or i = 500000
			' A driver error ends the wait at once and returns that status.
			If Device_ReadCheck(bytesInQueue, queueStatus, intFlag) <> 0 Then
				Device_CRead = SI_STATUS
				Exit Function
			End If
			i = i + 1
		Loop 
		If i = 500000 Then gstrModbusErr = "[NO RESPONSE ERROR]"
		
		
		If Device_Read(bytRequestMsg, bytResponseMsg, intResMsgSize) <> 0 Then
			Device_CRead = SI_STATUS
		End If
		
	End Function
	
	''' <summary>
	''' Reads intResMsgSize bytes into bytResponseMsg from index 0. Whatever the driver status,
	''' checkErrMsg then compares the reply's function byte with bytRequestMsg(1). A mismatch forces
	''' SI_STATUS and the result to -1, which Device_CRead and execProcess treat as a failed read.
	''' </summary>
	Public Function Device_Read(ByRef bytRequestMsg() As Byte, ByRef bytResponseMsg() As Byte, ByVal intResMsgSize As Short, Optional ByRef intFlag As Short = 0) As Short
		
		Dim bytesRead As Integer
		
		SI_STATUS = SI_Read(hDevice, bytResponseMsg(0), intResMsgSize, bytesRead, intFlag)
		Device_Read = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_RX_QUEUE_NOT_READY Then
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_RX_QUEUE_NOT_READY", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_REQUEST_LENGTH Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_INVALID_REQUEST_LENGTH", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_READ_TIMED_OUT Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_READ_TIMED_OUT", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_IO_PENDING Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Read : SI_IO_PENDING", 0, "Status : " & SI_STATUS)
			
		End If
		
		If checkErrMsg((bytResponseMsg), bytRequestMsg(1), intResMsgSize) = False Then SI_STATUS = -1 : Device_Read = -1 : Exit Function
		
	End Function
	
	''' <summary>
	''' Writes intReqMsgSize bytes from the start of bytRequestMsg. A bytesWritten of zero forces -1
	''' whatever the driver reported, so a write that claims success but moves nothing still fails.
	''' </summary>
	Public Function Device_Write(ByRef bytRequestMsg() As Byte, ByVal intReqMsgSize As Short, Optional ByRef intFlag As Short = 0) As Short
		
		Dim bytesWritten As Integer
		
		
		SI_STATUS = SI_Write(hDevice, bytRequestMsg(0), intReqMsgSize, bytesWritten, intFlag)
		Device_Write = SI_STATUS
		
		If SI_STATUS = USB_Return_codes.SI_WRITE_ERROR Then
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_WRITE_ERROR", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_REQUEST_LENGTH Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_INVALID_REQUEST_LENGTH", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_PARAMETER Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_INVALID_PARAMETER", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_WRITE_TIMED_OUT Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_WRITE_TIMED_OUT", 0, "Status : " & SI_STATUS)
			
		ElseIf SI_STATUS = USB_Return_codes.SI_IO_PENDING Then 
			
			If ShowDeviceERR = True Then MsgBox("Device_Write : SI_IO_PENDING", 0, "Status : " & SI_STATUS)
			
		End If
		
		If bytesWritten = 0 Then
			If ShowDeviceERR = True Then MsgBox("Device_Write : Write No Size", 0, "Status : " & SI_STATUS)
			SI_STATUS = -1
			Device_Write = -1
			Exit Function
		End If
		
	End Function
	
	''' <summary>
	''' Computes the Modbus CRC16 over bData(0) to bData(iCnt - 1), using polynomial &amp;HA001 and
	''' a start value of all ones, and returns the bytes through CRC_L and CRC_H. ic is a 32-bit
	''' Integer used as a signed 16-bit register: a negative ic stands for a 16-bit value with bit
	''' 15 set, and the starting -1 stands for &amp;HFFFF.
	''' </summary>
	Public Function makeCRC16(ByRef bData() As Byte, ByRef iCnt As Short, ByRef CRC_H As Byte, ByRef CRC_L As Byte) As Boolean
		
		Dim ii, i1 As Byte
		Dim i2, ic, i3 As Integer
		ic = -1
		
		For ii = 0 To iCnt - 1
			
			ic = ic Xor bData(ii)
			
			For i1 = 1 To 8
				' The low bit is taken before the shift and decides whether the polynomial is
				' applied after it.
				i2 = ic And &H1
				
				' Emulates a 16-bit logical right shift. Bit 15 is noted and the value is masked
				' to 15 bits so that Int(ic / 2) acts on a non-negative number; the &H4000 OR then
				' brings that bit back as bit 14.
				If ic < 0 Then
					' MSBが1
					
					i3 = 1
					ic = ic And &H7FFF
				Else
					i3 = 0
					
				End If
				ic = Int(ic / 2)
				
				If i3 = 1 Then
					ic = ic Or &H4000s
				End If
				
				' &HA001s is a Short literal that widens to &HFFFFA001, so the XOR sets bit 15 and
				' leaves ic negative, matching the 16-bit view that the sign test relies on.
				If i2 = 1 Then ic = ic Xor &HA001s
			Next i1
		Next ii
		
		CRC_L = CByte(ic And 255)
		' &HFF00s also widens with its sign bits, so a negative ic stays negative here. For ic =
		' &HFFFF8100, CShort gives -32512, dividing by 256 gives -127, and -127 And 255 gives
		' &H81.
		CRC_H = CByte((CShort(ic And &HFF00s) / 256) And 255)
		
	End Function
	
	
	
	''' <summary>
	''' Returns False when the reply's function byte bytData(1) differs from the request's, which is
	''' how a Modbus exception reply arrives, and maps the exception code in bytData(2) to
	''' gstrModbusErr text. Comparing Hex strings gives the same result as comparing the byte
	''' values. If bytData has fewer than two elements, the handler returns with the result still
	''' True.
	''' </summary>
	Public Function checkErrMsg(ByRef bytData() As Byte, ByRef bytFuncNo As Byte, ByRef intDataLen As Short) As Boolean
		
		Dim bytCRC(1) As Byte
		
		
		On Error GoTo The_End
		
		' デフォルト：エラーなし
		checkErrMsg = True
		
		' Responseメッセージのファンクションコードが、リクエストメッセージのファンクションコードの場合
		If Hex(bytData(1)) <> Hex(bytFuncNo) Then
			
			checkErrMsg = False
			
			Select Case bytData(2)
				
				' エラーコード：01
				Case 1
					gstrModbusErr = "[FUNCTON CODE ERROR(01H)]"
					
					' エラーコード：02
				Case 2
					gstrModbusErr = "[ADDRESS ERROR(02H)]"
					
					' エラーコード：03
				Case 3
					gstrModbusErr = "[REGISTER COUNT ERROR(03H)]"
					
					' その他
				Case Else
					gstrModbusErr = "[UNKNOWN FUNCTION CODE ERROR]"
			End Select
		End If
		
		Exit Function
		
The_End: 
		
	End Function
	
	''' <summary>
	''' Recomputes the CRC over bytData(0) to bytData(intDataLen - 2) and compares it with the
	''' received low byte at intDataLen - 1 and high byte at intDataLen. For a one-register function
	''' 03 reply, intDataLen = 6: bytes 0 to 4 are hashed and bytes 5 and 6 hold the CRC.
	''' </summary>
	Public Function checkCRC(ByRef bytData() As Byte, ByRef intDataLen As Short) As Boolean
		Dim bytCRC(1) As Byte
		
		checkCRC = True
		
		makeCRC16((bytData), (intDataLen - 1), bytCRC(1), bytCRC(0))
		
		
		If bytData(intDataLen - 1) <> bytCRC(0) Or bytData(intDataLen) <> bytCRC(1) Then
			
			checkCRC = False
			gstrModbusErr = "[CRC ERROR]"
			Exit Function
			
		End If
		
		
	End Function
	
	''' <summary>
	''' Returns True and zeroes hDevice whatever SI_Close reports, so Device_Open calls SI_Open
	''' again next time.
	''' </summary>
	Public Function Device_Close() As Boolean
		SI_STATUS = SI_Close(hDevice)
		Device_Close = True
		
		hDevice = 0
		If SI_STATUS = USB_Return_codes.SI_INVALID_HANDLE Then
			If ShowDeviceERR = True Then MsgBox("Device_Close : SI_INVALID_HANDLE", 0, "Status : " & SI_STATUS)
		Else
		End If
		
	End Function
	
	''' <summary>
	''' Compares the word in reply bytes 4 and 5 with lngVal, read unsigned when intUINTFlag = 1 and
	''' signed otherwise. In a function 06 reply these bytes echo the written value, which
	''' writeFixProcess also relies on.
	''' </summary>
	Public Function checkWriteWord(ByRef bytResponseMsg() As Byte, ByVal lngVal As Integer, Optional ByVal intUINTFlag As Short = 0) As Boolean
		Dim lngTempMsg As Integer
		
		If intUINTFlag = 1 Then
			lngTempMsg = ByteToUInt16(bytResponseMsg(4), bytResponseMsg(5))
		Else
			lngTempMsg = ByteToInt16(bytResponseMsg(4), bytResponseMsg(5))
		End If
		
		If lngTempMsg = lngVal Then
			checkWriteWord = True
		Else
			checkWriteWord = False
		End If
		
	End Function
	
	''' <summary>
	''' Same comparison on bytes 4 and 5, always read signed; in a Modbus function 10 reply they
	''' hold the register count.
	''' </summary>
	Public Function checkWriteWordCount(ByRef bytResponseMsg() As Byte, ByVal lngVal As Integer) As Boolean
		Dim lngTempMsg As Integer
		
		lngTempMsg = ByteToInt16(bytResponseMsg(4), bytResponseMsg(5))
		
		If lngTempMsg = lngVal Then
			checkWriteWordCount = True
		Else
			checkWriteWordCount = False
		End If
	End Function
	
	''' <summary>
	''' Runs a read, write, read-back handshake on one register. It tries up to six reads until the
	''' register holds 0, writes 1 once, then tries up to six reads until it is 0 again, and returns
	''' True only then. Each attempt first calls Device_Open, which reopens the device if
	''' execProcess closed it, and each exchange is followed by Sleep(1000) even on success.
	''' </summary>
	Public Function execWriteSetting() As Boolean
		Dim i, retryNo As Integer
		Dim retVal, ret As Boolean
		
		retryNo = 0
		
		' On failure it shows the resource string numbered BASE + 3950, restores the cursor,
		' writes the time and message to the status bar, and returns False.
		If Device_Open() = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3950)), _
				MsgBoxStyle.Critical Or MsgBoxStyle.OKOnly)
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 3950))
			Exit Function
		End If
		
		'一回目のRetry
		For i = 0 To 5
			
			Device_Open()
			
			retVal = readFixProcess
			
			Sleep(1000)
			
			If retVal = True Then Exit For
			retryNo = retryNo + 1
			
		Next 
		
		If retVal = True Then
			
			retVal = writeFixProcess
			
			Sleep(1000)
			
			If retVal = True Then
				retryNo = 0
				
				For i = 0 To 5
					
					Device_Open()
					
					retVal = readFixProcess
					
					Sleep(1000)
					
					If retVal = True Then
						execWriteSetting = True
						Exit Function
					End If
					retryNo = retryNo + 1
				Next 
				execWriteSetting = False
				Exit Function
				
			End If
			
		End If
		
		execWriteSetting = False
		
	End Function
	
	''' <summary>
	''' Builds a function 03 request for one register at address bytes &amp;H03, &amp;HA0 for the
	''' station in gstrCommStaitionNo, leaving indices 6 and 7 for the CRC that execProcess writes.
	''' It is True only when the exchange succeeds and the value in reply bytes 3 and 4 is 0; a
	''' failed exchange leaves the default False.
	''' </summary>
	Private Function readFixProcess() As Boolean
		Dim retVal As Boolean
		Dim requestMsg(gint03ReqMsgFixedLen), responseMsg(6) As Byte
		Dim ret As Integer
		
		
		requestMsg(0) = CShort(gstrCommStaitionNo)
		requestMsg(1) = &H3s
		
		requestMsg(2) = &H3s
		requestMsg(3) = &HA0s
		requestMsg(4) = &H0s
		requestMsg(5) = &H1s
		
		
		' intFlag = 1 makes a CRC retry resend the request too.
		retVal = execProcess(requestMsg, gint03ReqMsgFixedLen, responseMsg, 6, 1)
		
		If retVal = True Then
			' 答え確認
			ret = ByteToInt16(responseMsg(3), responseMsg(4))
			If ret = 0 Then
				readFixProcess = True
			Else
				readFixProcess = False
			End If
		End If
		
	End Function
	
	''' <summary>
	''' Writes the value 1 to the same register with function 06 and succeeds only when the echoed
	''' value in bytes 4 and 5 is 1. It opens the device itself and shows the same message as
	''' execWriteSetting when that fails.
	''' </summary>
	Private Function writeFixProcess() As Boolean
		Dim retVal As Boolean
		Dim requestMsg(gint06ReqMsgFixedLen), responseMsg(gint06ResMsgFixedLen) As Byte
		Dim ret As Integer
		
		requestMsg(0) = CShort(gstrCommStaitionNo)
		requestMsg(1) = &H6s
		
		requestMsg(2) = &H3s
		requestMsg(3) = &HA0s
		requestMsg(4) = &H0s
		requestMsg(5) = &H1s
		
		If Device_Open() = False Then
			MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3950)))
			System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
			MDIForm1.StatusBar1.Items(0).Text = Now & " " & My.Resources.ResourceManager.GetString("str" & (BASE + 3950))
			Exit Function
		End If
		
		retVal = execProcess(requestMsg, gint06ReqMsgFixedLen, responseMsg, gint06ResMsgFixedLen, 1)
		
		If retVal = True Then
			' 答え確認
			ret = ByteToInt16(responseMsg(4), responseMsg(5))
			If ret = 1 Then
				writeFixProcess = True
			Else
				writeFixProcess = False
			End If
		Else
			writeFixProcess = False
		End If
		
	End Function
	
	''' <summary>
	''' Busy-waits and pumps Windows messages with DoEvents until timeGetTime has advanced by more
	''' than lngMS. Since the test sits at the loop's end, lngMS = 0 still runs one DoEvents pass.
	''' </summary>
	Public Sub subWait(ByVal lngMS As Integer)
		
		Dim st As Integer
		
		st = timeGetTime
		
		Do 
			
			System.Windows.Forms.Application.DoEvents()
		Loop Until timeGetTime - st > lngMS
		
	End Sub
	
End Module

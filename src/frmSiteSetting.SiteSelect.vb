' Adds two device handshakes to the site settings form, one that assigns a site number and one
' that clears it. Each handshake opens the device and expects the site memory word to read &HFFFF.
' It then writes a command word (&H8011 to select, &H8021 to delete), checks that the word came
' back, and polls up to five times, one second apart, for &HFFFC before calling Set_SiteNUM. Most
' failures jump to a label that reports the error, calls Control_Switch, updates the status bar
' and writes &H0 to the site memory. Del_SiteNum also reads and clears the site name in one of two
' grids, chosen by G_Site_Num.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class frmSiteSetting
	Inherits System.Windows.Forms.Form
	
    Public Function Select_SiteNum(ByVal SiteNum As Integer)

        Select_SiteNum = False

        Dim tmpValue(1) As Byte
        Dim ReturnBool As Boolean
        Dim CodeValue As Integer
        Dim i As Integer
        Dim TestStatu As Boolean
        Dim WriteValue As Integer
        ' When Other_Off is False, the buttons are disabled (state 0) and the wait cursor is
        ' shown; the same flag later decides whether the error dialog and status text appear.
        If Other_Off = False Then
            modifyStateButtonCtrl(Me, 0)
            Cursor.Current = Cursors.WaitCursor
        End If

        If Device_Open() = False Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            modifyStateButtonCtrl(Me, 1)
            Exit Function
        End If

        ReturnBool = Read_Site_Mem(CodeValue)
        If ReturnBool = False Then GoTo Read_err

        ' Any value other than &HFFFF aborts before a command is written.
        If CodeValue <> &HFFFF Then GoTo Read_err
        WriteValue = &H8011

        ' CodeValue is compared afterwards with the command, so the handshake goes on only if the
        ' written word reads back as &H8011.
        ReturnBool = Write_Site_Mem(CodeValue, WriteValue)
        If ReturnBool = False Then GoTo Read_err

        If CodeValue <> &H8011 Then GoTo Read_err

        ' Only a reading of &HFFFC within about five seconds leads to Set_SiteNUM, called with the
        ' site number and a message built around it.
        For i = 1 To 5
            ReturnBool = Read_Site_Mem(CodeValue)
            If ReturnBool = False Then GoTo Read_err
            If CodeValue = &HFFFC Then
                TestStatu = Set_SiteNUM(SiteNum, My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(SiteNum) & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), True)
                If TestStatu = False Then GoTo Read_err
                Exit For
            End If

            Sleep(1000)

        Next
        ' Exit For leaves i between 1 and 5, so i reaches 6 only when all five polls ran without
        ' seeing &HFFFC.
        If i = 6 Then GoTo Read_err
        ' On success the buttons are re-enabled and the status bar set only when Continue_Read is
        ' False.
        If Continue_Read = False Then
            modifyStateButtonCtrl(Me, 1)

            Me.StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & ModUSBProc.gstrModbusErr

        End If
        Exit Function
Read_err:
        If Other_Off = False Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & SiteNum & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7574)), MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, MSG_TITLE)

            Call Control_Switch(True, 7569)


            Me.StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & ModUSBProc.gstrModbusErr
        End If

        ' Runs after every failure in this method, even when Other_Off hid the message.
        Call Write_Site_Mem(CodeValue, &H0)

    End Function
    Private Function Del_SiteNum()

        Dim tmpValue(1) As Byte
        Dim ReturnBool As Boolean
        Dim CodeValue As Integer

        Dim i As Integer
        Dim TestStatu As Boolean
        Dim WriteValue As Integer
        Dim NumMsg As MsgBoxResult
        Dim tempStr As String

        Del_SiteNum = False

        ' Sites 1 to 16 map to rows 0 to 15 of DataGridView1, and other sites map to DataGridView2
        ' starting at site 17; for example, site 20 reads row 3 of DataGridView2.
        If G_Site_Num > 0 And G_Site_Num <= 16 Then
            tempStr = DataGridView1.Item(1, (G_Site_Num - 1)).Value
        Else
            tempStr = DataGridView2.Item(1, (G_Site_Num - 17)).Value
        End If

        ' An empty name ends the call with a message and no device access.
        If tempStr = "" Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & " " & CStr(G_Site_Num) & " " & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7565)), MsgBoxStyle.OkOnly, MSG_TITLE)
            Exit Function
        End If
        NumMsg = MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & " " & CStr(G_Site_Num) & " " & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7562)), MsgBoxStyle.OkCancel + MsgBoxStyle.Question, MSG_TITLE)

        ' Cancel returns before the buttons are disabled or the device is opened.
        If NumMsg = MsgBoxResult.Cancel Then Exit Function

        Refresh()
        Call modifyStateButtonCtrl(Me, 0)

        Cursor.Current = Cursors.WaitCursor
        If Device_Open() = False Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 3950)), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)

            modifyStateButtonCtrl(Me, 1)
            Exit Function
        End If

        ' A failed first read goes to Read_Err2, which skips the &H0 write; later failures go
        ' through Read_err.
        ReturnBool = Read_Site_Mem(CodeValue)
        If ReturnBool = False Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & G_Site_Num & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
            GoTo Read_Err2
        End If
        ' Same handshake as Select_SiteNum, but with command &H8021.
        If CodeValue <> &HFFFF Then GoTo Read_err
        WriteValue = &H8021
        ReturnBool = Write_Site_Mem(CodeValue, WriteValue)
        If ReturnBool = False Then GoTo Read_err
        If CodeValue <> &H8021 Then GoTo Read_err
        For i = 1 To 5
            ReturnBool = Read_Site_Mem(CodeValue)
            If ReturnBool = False Then GoTo Read_err
            If CodeValue = &HFFFC Then
                TestStatu = Set_SiteNUM(G_Site_Num, My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & CStr(G_Site_Num) & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), True)

                If TestStatu = False Then GoTo Read_Err2
                ' The text box and grid cell are cleared only after Set_SiteNUM succeeds, so a
                ' failed device step leaves the name shown.
                txtSiteName.Text = ""

                If G_Site_Num > 0 And G_Site_Num <= 16 Then
                    DataGridView1.Item(1, (G_Site_Num - 1)).Value = ""
                Else
                    DataGridView2.Item(1, (G_Site_Num - 17)).Value = ""
                End If
                Exit For
            End If

            Sleep(1000)

        Next
        ' The timeout case writes its own message and &H0, then reaches Read_Err2 through the GoTo
        ' below.
        If i = 6 Then
            MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & G_Site_Num & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)

            Call Write_Site_Mem(CodeValue, &H0)
            Call Control_Switch(True, 7569)

        End If

        ' Success and timeout both bypass Read_err, so its message and &H0 write never repeat.
        GoTo Read_Err2
Read_err:

        MsgBox(My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7525)) & G_Site_Num & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7571)), MsgBoxStyle.OkOnly, MSG_TITLE)
        Call Write_Site_Mem(CodeValue, &H0)
        Call Control_Switch(True, 7569)

' Shared exit: re-enables the buttons and stamps the status bar with the current time and
' ModUSBProc.gstrModbusErr.
Read_Err2:
        modifyStateButtonCtrl(Me, 1)
        Me.StatusBar2.Items(0).Text = CStr(Now) & " " & My.Resources.Resources.ResourceManager.GetString("str" & CStr(BASE + 7569)) & " " & ModUSBProc.gstrModbusErr


    End Function
End Class

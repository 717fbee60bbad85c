' Shared constants, global state and record structures used by the CSV aggregation and sorting
' screens live here, alongside general helpers: a Shift_JIS byte counter, a recursive quicksort of
' date-keyed records, a lookup that maps a 20-character RAS flag string to a resource message, and
' a shutdown routine that closes every form and then the communication and USB ports. Two routines
' wait on external processes through Win32 handles and keep calling Application.DoEvents so the UI
' stays responsive while they wait. Font_Set walks a control tree recursively and assigns a font
' by control type and Tag, and DropDownReSize widens a combo box's drop-down to fit its longest
' item.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Module Module3
    '画面ドライバー名の定数を定義
    Public Const STANDARD_CODE As String = "S081" 'スタンダード
    Public Const DWYER_CODE As String = "D219"    'ダウィエル
    Public Const BADGER_CODE As String = "B800"   'パージガス流量
    Public g_strUF As String

    ''' <summary>
    ''' Passed to CreateProcess as the creation flags in CreatePro_End; it is declared Short and
    ''' widened when passed.
    ''' </summary>
    Private Const NORMAL_PRIORITY_CLASS As Short = &H20S
    ''' <summary>
    ''' Access right handed to OpenProcess in ShellEnd, which is enough for the GetExitCodeProcess
    ''' polling done there.
    ''' </summary>
    Private Const PROCESS_QUERY_INFORMATION As Integer = 1024
    ''' <summary>
    ''' Exit code that GetExitCodeProcess reports while the process is still running; ShellEnd keeps
    ''' looping as long as it sees this value.
    ''' </summary>
    Private Const STILL_ACTIVE As Integer = 259

    '途中終了・初期化終了処理中で使用
    Public g_iWait_Cancel_F As Short


    '----- ソート処理中で使用する構造体（CSV集計処理中で使用） -----
    Public Structure SORT_TYPE
        ''' <summary>
        ''' One aggregated reading per date: a flow speed, a flow rate and its percentage, plus
        ''' forward and reverse totals and a RAS information string.
        ''' </summary>
        Dim strDate As String   '日付のデータ
        '#### 有効な有効データ配列の宣言 ####
        '6000
        Dim sngRyusoku As Single
        '8000
        Dim sngRyuryo As Single
        '8000
        Dim sngRyuryoPer As Single
        '9005
        Dim dblPlusSekisan As Double
        Dim dblMinusSekisan As Double
        '6000
        Dim lngPlusSekisanP As Integer
        Dim lngMinusSekisanP As Integer
        '6000
        Dim strRASInfo As String
    End Structure
    Public SortData() As SORT_TYPE
    '----- End ソート処理中で使用する構造体（CSV集計処理中で使用） ----

    '----- ソート処理中で使用する構造体（CSV集計処理中で使用） -----
    Public Structure SORT_DOP_TYPE
        ''' <summary>
        ''' Sort key for StrSort_Dop, which compares it as text, so dates sort chronologically only
        ''' if every one uses the same zero-padded, most-significant-first layout.
        ''' </summary>
        Dim sDate As String   '日付のデータ
        '#### 有効な有効データ配列を宣言 #### =>ＯＰでソート処理中に使用する
        '   273
        <VBFixedArray(256)> Dim dblData() As Double
        ' The flow and RAS of the same reading, so that the sort keeps them with its date.
        Dim sFlow As String
        Dim sRas As String
        ''' <summary>
        ''' The VBFixedArray attribute only records the intended size, so each instance must run
        ''' this before dblData is indexed; ReDim dblData(256) gives 257 elements, indexes 0 to 256.
        ''' </summary>
        Public Sub Initialize()
            '   273
            ReDim dblData(256)
        End Sub
    End Structure
    ''' <summary>
    ''' Array that StrSort_Dop reorders in place by sDate, carrying each record's data, flow and RAS
    ''' with it.
    ''' </summary>
    Public SortData_Dop() As SORT_DOP_TYPE
    '----- End ソート処理中で使用する構造体（CSV集計処理中で使用） ----

    Public g_iKino_F As Short

    '====================  構造体定義  =====================
    Public Structure COM0006_TYPE
        '21.流量
        Dim Ryuryou As String
        '23.測定式
        Dim SokuteiHosiki As String
        '25.動作範囲上限下限
        Dim DosaRange As String
        '87.RASエラー項目表示
        Dim RasJoho As String
        '38.ステータス
        Dim StatusJoho As String
    End Structure
    ''' <summary>
    ''' Global instance that holds the flow, measurement method, range, RAS and status texts as
    ''' strings.
    ''' </summary>
    Public gDop_Ryuryo As COM0006_TYPE

    Public Structure TS0000_TYPE
        '122.速度
        Dim Sokusen As String
        '123.方向
        Dim Houkou As String
        '499.周波数
        Dim Syuhasu As String
        '500.電圧
        Dim Denatu As String
    End Structure
    ''' <summary>
    ''' Global instance that holds the speed, direction, frequency and voltage texts as strings.
    ''' </summary>
    Public gMak_Sensor As TS0000_TYPE


    '----- COM0006.csv用構造体宣言 -----
    Public Structure PV_SORT_TYPE
        '   273
        Dim lngStationNo() As Integer
        '#### 日付の宣言 ####
        Dim strDate As String
        '6000
        Dim sngRyusoku() As Single
        '8000
        Dim sngRyuryo() As Single
        '8000
        Dim sngRyuryoPer() As Single
        '9005
        Dim dblPlusSekisan() As Double
        Dim dblMinusSekisan() As Double
        '6000
        Dim lngPlusSekisanP() As Integer
        Dim lngMinusSekisanP() As Integer
        '6000
        Dim strRASInfo() As String
        Dim lngError() As Integer
    End Structure
    ''' <summary>
    ''' Each element groups per-station parallel arrays under one date; a given index in every array
    ''' refers to the same station.
    ''' </summary>
    Public PVSortData() As PV_SORT_TYPE

    ''' <summary>
    ''' Same parallel-array layout as PV_SORT_TYPE but without a date, so index i across the arrays
    ''' describes one station.
    ''' </summary>
    Public Structure PV_DATA_TYPE
        '   273
        Dim lngStationNo() As Integer
        '6000
        Dim sngRyusoku() As Single
        '8000
        Dim sngRyuryo() As Single
        '8000
        Dim sngRyuryoPer() As Single
        '9005
        Dim dblPlusSekisan() As Double
        Dim dblMinusSekisan() As Double
        '6000
        Dim lngPlusSekisanP() As Integer
        Dim lngMinusSekisanP() As Integer
        '6000
        Dim strRASInfo() As String
        Dim lngError() As Integer
    End Structure

    '----- 各流量の測定結果一覧用構造体 ----
    Public Structure KESOKU_DATA_TYPE
        '6000
        Dim sngRyusoku As Single
        '8000
        Dim sngRyuryo As Single
        '8000
        Dim sngRyuryoPer As Single
        '9005
        Dim dblPlusSekisan As Double
        Dim dblMinusSekisan As Double
        '6000
        Dim lngPlusSekisanP As Integer
        Dim lngMinusSekisanP As Integer
        '6000
        Dim strRASInfo As String
    End Structure

    '----- CSV集計処理中で使用する構造体（CSV集計処理中で使用） -----
    Public Structure CSV_DATA_TYPE
        ''' <summary>
        ''' The parsed date of a CSV row is stored next to the untouched row text, so rows can be
        ''' ordered by date and written back unchanged.
        ''' </summary>
        Dim sDay As SYSTEMTIME          '日付のデータ
        Dim sData As String             'データ行
    End Structure

    Private Structure SECURITY_ATTRIBUTES
        Dim nLength As Integer
        Dim lpSecurityDescriptor As Integer
        Dim bInheritHandle As Integer
    End Structure

    ''' <summary>
    ''' Field order and types mirror the Win32 STARTUPINFO layout, because CreatePro_End passes this
    ''' structure to CreateProcess and sets cb from its marshaled size.
    ''' </summary>
    Private Structure STARTUPINFO
        Dim cb As Integer
        Dim lpReserved As String
        Dim lpDesktop As String
        Dim lpTitle As String
        Dim dwX As Integer
        Dim dwY As Integer
        Dim dwXSize As Integer
        Dim dwYSize As Integer
        Dim dwXCountChars As Integer
        Dim dwYCountChars As Integer
        Dim dwFillAttribute As Integer
        Dim dwFlags As Integer
        Dim wShowWindow As Short
        Dim cbReserved2 As Short
        Dim lpReserved2 As Integer
        Dim hStdInput As Integer
        Dim hStdOutput As Integer
        Dim hStdError As Integer
    End Structure

    ''' <summary>
    ''' CreateProcess fills this in; the caller owns hProcess and hThread and must close both, as
    ''' CreatePro_End does after the wait.
    ''' </summary>
    Private Structure PROCESS_INFORMATION
        Dim hProcess As Integer
        Dim hThread As Integer
        Dim dwProcessId As Integer
        Dim dwThreadId As Integer
    End Structure


    '文字列のバイト数を返す関数
    '文字列をバイト数に直して返す関数
    Public Function LenMbcs(ByVal str_Renamed As String)
        ' Counts encoded bytes instead of characters, so half-width characters count 1 and
        ' full-width Japanese characters count 2; for example "Aあ" gives 3. The function declares
        ' no return type, so with Option Strict Off it returns Object.
        LenMbcs = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(str_Renamed)
    End Function

    '===================   第八版以降(xp~)対応 ===========================
    '駆動確認ソート 2012/02/24
    '=====================================================================

    '**********************************************************************************
    '関  数  名：StrSort_Dop
    '機      能：文字列のクイックソート（MDP-101用）
    '引      数：strArray()：入力文字列形 （Dir stringから関数に渡される文字列配列）
    '          ：lngStart：先頭位置（初めは第一の配列要素のindex）
    '          ：lngEnd：最終位置（初めは最後の配列要素の次のindex）
    '戻  り  値：なし
    '**********************************************************************************
    Public Sub StrSort_Dop(ByRef strArray() As SORT_DOP_TYPE, ByVal lngStart As Integer, ByVal lngEnd As Integer, Optional ByVal lngCompare As Integer = 0)

        ' Both temporaries are overwritten by whole-structure assignments below; assigning a
        ' structure copies the reference to its dblData array, not the array elements.
        Dim typKey As SORT_DOP_TYPE, typTmp As SORT_DOP_TYPE
        ReDim typKey.dblData(256)
        ReDim typTmp.dblData(256)
        Dim i_L As Integer, i_R As Integer
        Dim j As Integer

        '入力された配列添字の調査
        If lngStart >= lngEnd Then Exit Sub

        'キーをi_Rと定める
        i_R = (lngStart + lngEnd) \ 2 '(\は除算の商を求める演算子)
        ' The middle element becomes the pivot. It is copied out, and its slot is filled with the
        ' start element, so the start slot is free to receive the pivot at the end. lngEnd is an
        ' inclusive index, because the loop reads strArray(lngEnd).
        typKey = strArray(i_R)
        strArray(i_R) = strArray(lngStart)

        'ピボット（基準値）より小さい要素を左に大きい要素を右に並べる
        i_L = lngStart
        For j = lngStart + 1 To lngEnd
            ' StrComp returns -1 only when strictly less, so records whose date equals the pivot
            ' stay to its right. The recursive calls below pass no lngCompare, so levels below the
            ' first use the default 0, which is binary comparison.
            If StrComp(strArray(j).sDate, typKey.sDate, lngCompare) = -1 Then
                i_L = i_L + 1

                '入れ替え
                typTmp = strArray(i_L)
                ' Swapping moves a smaller record into the left block, which grows by one at i_L;
                ' all of lngStart+1..i_L hold dates below the key.
                strArray(i_L) = strArray(j)
                strArray(j) = typTmp

            End If
        Next j

        '基準値をi_Lの位置に移動
        strArray(lngStart) = strArray(i_L)
        ' The first left-block record moves into the start slot and the pivot lands at i_L, its
        ' final place. Trace with dates C,A,B at 0..2: key A, the array becomes C,C,B, no date is
        ' smaller, i_L stays 0 and the result is A,C,B; the right half (1,2) then yields A,B,C.
        strArray(i_L) = typKey

        '再帰呼び出し
        StrSort_Dop(strArray, lngStart, i_L - 1)
        ' Each call returns at once when lngStart >= lngEnd, which ends recursion on empty or
        ' single-element ranges.
        StrSort_Dop(strArray, i_L + 1, lngEnd)

    End Sub

    '   273エラー表示
    Function RAS_Disp(ByRef strReciveData As String) As String
        ' Maps the first set flag among 20 character positions to a resource string; when no flag
        ' is set, the message built from BASE + 4880 is returned.
        Dim i As Short
        Dim sErr As Short
        Dim strDisp As String

        '初期化
        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4880))

        ' Positions are checked in order and Exit For stops at the first '1', so earlier positions
        ' take priority; positions 3-5, 11-13 and 17-19 each share one message. For example
        ' "0010..." stops at i = 3 and returns the BASE + 280 string.
        For i = 1 To 20
            ' Mid yields a one-character string that Option Strict Off converts to Short, so the
            ' input must hold at least 20 digit characters; an empty or non-numeric character
            ' cannot convert.
            sErr = Mid(strReciveData, i, 1)
            Select Case i

                Case 1
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 260))
                        Exit For
                    End If

                Case 2
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 250))
                        Exit For
                    End If

                Case 3, 4, 5
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 280))
                        Exit For
                    End If

                Case 6
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 270))
                        Exit For
                    End If

                Case 7
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 300))
                        Exit For
                    End If

                Case 8
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 310))
                        Exit For
                    End If

                Case 9
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 320))
                        Exit For
                    End If

                Case 10
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 290))
                        Exit For
                    End If

                Case 11, 12, 13
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 330))
                        Exit For
                    End If

                Case 14
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 340))
                        Exit For
                    End If

                Case 15
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 350))
                        Exit For
                    End If

                Case 16
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 360))
                        Exit For
                    End If

                Case 17, 18, 19
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 370))
                        Exit For
                    End If

                Case 20
                    If sErr = 1 Then
                        strDisp = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 375))
                        Exit For
                    End If
            End Select
        Next i

        ' The function's result is the message chosen above, or the default when the loop ends
        ' without a hit.
        RAS_Disp = strDisp
        If strDisp = "" Then strDisp = ""

    End Function

    '   440 全ウインドウを閉じる
    Public Sub sAllEnd()
        Dim cForm As Form
        Dim MaxWin As Integer
        Dim FWN() As String
        Dim i As Integer
        Dim j As Integer

        '*****　IDがMDIチャイルドの場合は終了 *****

        For Each cForm In MDIForm1.MdiChildren
            ' MDI children close first, before the remaining top-level forms are gathered below.
            cForm.Close()
        Next cForm

        '####　全ウインドウを閉じる処理　####
        Try
            '最大ウィンドウNoを寄せる
            MaxWin = My.Application.OpenForms.Count - 1

            'ウィンドウ名をNoにて寄せる
            ReDim FWN(MaxWin)
            ' Names are captured before any form closes, because closing removes forms from
            ' OpenForms and would shift the indexes during the loop.
            For i = 0 To MaxWin
                FWN(i) = My.Application.OpenForms.Item(i).Name
            Next i

            For j = 0 To MaxWin

                '全ウィンドウの終了
                If FWN(j) <> "MDIForm1" Then
                    ' Each form is looked up again by name and every form except the main MDI form
                    ' is closed; any exception in this loop switches to the Catch block.
                    My.Application.OpenForms.Item(FWN(j)).Close()
                End If

            Next j

        Catch ex As Exception
            ' Fallback path: closes a fixed set of forms directly. After the Try block, the
            ' communication port and the USB device are closed in both paths.
            Form10.Close() '   088
            frmMaintenance.Close() '   412
            Form9.Close()  '   087・編集画面が開いてる状態で「ファイル」⇒「終了」の場合_「22021　アプリケーションのエラーです。アプリケーションを再起動して下さい」が出力される
            frmSiteSetting.Close() '   359
            frmSystem.Close()  '   303
        End Try

        '通信用ポートのクローズ
        gblnPortOpen = MDIForm1.ClosePort()
        'ＵＳＢポートのクローズ
        Call ModUSBProc.Device_Close()

    End Sub

    'プロセスが終了するまでウェイトする関数（戻り値:戻りコード＝戻りコード取得不可）
    Public Function CreatePro_End(ByRef sEXE_Name As String) As Integer

        'スタートアップ情報を格納する変数を宣言
        Dim StartInfo As STARTUPINFO
        'プロセス作成された場合、戻り値（１＝プロセス作成成功、０＝プロセス作成失敗）
        Dim Proc As Integer
        'プロセス作成終了を待機するための戻り値
        Dim ret As Integer
        '新たに作成されたプロセスおよびスレッドの情報
        Dim PInfo As PROCESS_INFORMATION

        'プロセスの終了コード
        Dim Att As Integer



        ' Determines the size of the STARTUPINFO structure that Microsoft recommends.
        StartInfo.cb = 0
        StartInfo.cbReserved2 = 0
        StartInfo.dwFillAttribute = 0
        StartInfo.dwFlags = 0
        StartInfo.dwX = 0
        StartInfo.dwXCountChars = 0
        StartInfo.dwXSize = 0
        StartInfo.dwY = 0
        StartInfo.dwYCountChars = 0
        StartInfo.dwYSize = 0
        StartInfo.hStdError = 0
        StartInfo.hStdInput = 0
        StartInfo.hStdOutput = 0
        StartInfo.lpDesktop = ""
        StartInfo.lpReserved = ""
        StartInfo.lpReserved2 = 0
        StartInfo.lpTitle = ""
        StartInfo.wShowWindow = 0
        ' cb must hold the marshaled size of the structure before CreateProcess is called; the
        ' zero assigned first is replaced here.
        StartInfo.cb = Runtime.InteropServices.Marshal.SizeOf(StartInfo)

        'プロセスの作成成功の場合は１を返す
        Proc = CreateProcess(Nothing, sEXE_Name, 0, 0, 1, NORMAL_PRIORITY_CLASS, 0, Nothing, StartInfo, PInfo)

        ' Polls with a zero timeout while WaitForSingleObject returns 258 (WAIT_TIMEOUT), and
        ' DoEvents keeps the UI running between polls. After the wait, the exit code is read and
        ' both handles are closed. A failed launch returns 2, the same value a child that exits
        ' with code 2 would produce.
        Do
            '同期指定　プロセス終了を待機する
            ret = WaitForSingleObject(PInfo.hProcess, 0)

            '画面プロセス優先
            Application.DoEvents()
        Loop While ret = 258

        '関数呼び出し、戻りコード取得
        Call GetExitCodeProcess(PInfo.hProcess, Att)
        'スレッドハンドルの無効に
        Call CloseHandle(PInfo.hThread)
        'プロセスハンドルの無効に
        Call CloseHandle(PInfo.hProcess)

        'プロセス作成失敗の場合は２を返す
        If Proc = 0 Then CreatePro_End = 2 : Exit Function

        '戻りコード取得
        CreatePro_End = Att
    End Function

    'シェルの終了待ち
    Public Sub ShellEnd(ByRef ProcessID As Integer)
        ' Att starts at 0, so the loop ends after the first pass unless GetExitCodeProcess reports
        ' STILL_ACTIVE; the process ID is typically the value returned by Shell.
        Dim Att As Integer
        Dim LH As Integer
        Dim ret As Integer

        'プロセスハンドルの取得（引数:ProcessID=プロセスＩＤ）
        LH = OpenProcess(PROCESS_QUERY_INFORMATION, 1, ProcessID)

        'プロセスが実行中の間は繰返し
        Do
            '関数呼び出し、戻り値=0は失敗、ゼロ以外なら成功
            ret = GetExitCodeProcess(LH, Att)
            'Windowsメッセージの処理をまとめて行う
            System.Windows.Forms.Application.DoEvents()
        Loop While Att = STILL_ACTIVE

        'ハンドルの解放
        ret = CloseHandle(LH)
    End Sub

    '   コントロールのフォントを種類ごとに設定
    Public Sub Font_Set(ByVal Cont As Control.ControlCollection)
        Dim ctl As Control
        Dim CtlStr As String

        ' The type is chosen by the TypeName string, so only exact type names listed here are
        ' handled; GroupBox, Panel, TabControl, TabPage and NumericUpDown recurse into their own
        ' children. Every font uses the shared name in glCommFontNmae.
        For Each ctl In Cont
            CtlStr = TypeName(ctl)
            If CtlStr = "Button" Then
                ' A Button tagged "E" gets 9-point bold; any other Button gets 12-point bold.
                If ctl.Tag = "E" Then
                    ctl = CType(ctl, System.Windows.Forms.Button)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                    ctl.Font = FontChangeBold(ctl.Font, True)
                Else
                    ctl = CType(ctl, System.Windows.Forms.Button)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                    ctl.Font = FontChangeBold(ctl.Font, True)
                End If
            ElseIf CtlStr = "StatusStrip" Then
                ctl = CType(ctl, System.Windows.Forms.StatusStrip)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)
            ElseIf CtlStr = "MenuStrip" Then
                ctl = CType(ctl, System.Windows.Forms.MenuStrip)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
            ElseIf CtlStr = "MdiClient" Then

                ctl = CType(ctl, System.Windows.Forms.MdiClient)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 14.0!)

            ElseIf CtlStr = "GroupBox" Then
                ctl = CType(ctl, System.Windows.Forms.GroupBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)
                Font_Set(ctl.Controls)
            ElseIf CtlStr = "Panel" Then
                ctl = CType(ctl, System.Windows.Forms.Panel)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)
                Font_Set(ctl.Controls)
            ElseIf CtlStr = "Label" Then
                ctl = CType(ctl, System.Windows.Forms.Label)
                ' Labels tagged "1" or "3" get 10-point regular, "2" gets 8-point regular, and an
                ' untagged or other-tagged Label gets 12-point bold.
                If ctl.Tag = "1" Then
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 10.0!)
                    ctl.Font = FontChangeBold(ctl.Font, False)
                ElseIf ctl.Tag = "2" Then
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 8.0!)
                    ctl.Font = FontChangeBold(ctl.Font, False)
                ElseIf ctl.Tag = "3" Then 'ラベルサイズ先に10しておいて
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 10.0!)
                    ctl.Font = FontChangeBold(ctl.Font, False)
                Else
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                    ctl.Font = FontChangeBold(ctl.Font, True)
                End If
            ElseIf CtlStr = "ComboBox" Then
                ctl = CType(ctl, System.Windows.Forms.ComboBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
            ElseIf CtlStr = "TextBox" Then
                ctl = CType(ctl, System.Windows.Forms.TextBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
            ElseIf CtlStr = "CheckBox" Then
                ctl = CType(ctl, System.Windows.Forms.CheckBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ' These six named check boxes get 9 point, and the Arial name set next overrides
                ' the shared font name set just above. Their bold setting is left unchanged.
                If ctl.Name = "chkCheck" Or ctl.Name = "chkCheck2" Or ctl.Name = "chkCheck3" Or ctl.Name = "chkSystemONOFF" Or ctl.Name = "chkSystemONOFF2" Or ctl.Name = "chkSystemONOFF3" Then
                    ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                    ctl.Font = FontChangeName(ctl.Font, "Arial")

                Else
                    ' Other check boxes get 9 point for Tag "1", 11 point for Tag "2" and 12 point
                    ' otherwise, and all of them are then made bold.
                    If ctl.Tag = "1" Then    '   138
                        ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                    ElseIf ctl.Tag = "2" Then
                        ctl.Font = FontChangeSize(ctl.Font, 11.0!)
                    Else
                        '   112
                        If INI_LANG_FLAG <> 0 Then
                            ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                        Else
                            ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                        End If
                    End If
                    ctl.Font = FontChangeBold(ctl.Font, True)
                End If
            ElseIf CtlStr = "RadioButton" Then
                ' A RadioButton tagged "1" gets 10-point regular; any other gets 12-point bold.
                If ctl.Tag = "1" Then
                    ctl = CType(ctl, System.Windows.Forms.RadioButton)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 10.0!)
                    ctl.Font = FontChangeBold(ctl.Font, False)
                Else
                    ctl = CType(ctl, System.Windows.Forms.RadioButton)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                    ctl.Font = FontChangeBold(ctl.Font, True)
                End If
            ElseIf CtlStr = "CheckedListBox" Then
                ctl = CType(ctl, System.Windows.Forms.CheckedListBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
            ElseIf CtlStr = "CListBox" Then
                ' A control whose type name is "CListBox" is treated like a CheckedListBox and
                ' gets 9-point regular.
                ctl = CType(ctl, System.Windows.Forms.CheckedListBox)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
            ElseIf CtlStr = "TabControl" Then
                ctl = CType(ctl, System.Windows.Forms.TabControl)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)
                Font_Set(ctl.Controls)
            ElseIf CtlStr = "TabPage" Then
                ctl = CType(ctl, System.Windows.Forms.TabPage)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)
                Font_Set(ctl.Controls)
            ElseIf CtlStr = "DataGridView" Then
                ' The grid's own font, 11-point bold, affects its headers and other chrome. The
                ' cells read DefaultCellStyle.Font, which is set separately below to 10-point
                ' regular.
                ctl = CType(ctl, System.Windows.Forms.DataGridView)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 11.0!)
                ctl.Font = FontChangeBold(ctl.Font, True)

                'DataGridViewのパラメタ設定
                CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font = FontChangeSize(CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font, 10.0!)
                CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font = FontChangeName(CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font, glCommFontNmae)
                CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font = FontChangeBold(CType(ctl, System.Windows.Forms.DataGridView).DefaultCellStyle.Font, False)

            ElseIf CtlStr = "NumericUpDown" Then
                ctl = CType(ctl, System.Windows.Forms.NumericUpDown)
                ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                ctl.Font = FontChangeSize(ctl.Font, 12.0!)
                ctl.Font = FontChangeBold(ctl.Font, False)
                ' Recursing here reaches the inner child controls that a NumericUpDown contains.
                Font_Set(ctl.Controls)
            ElseIf CtlStr = "CmdMenuButton" Then
                ' CmdMenuButton text is 9 point when INI_LANG_FLAG is nonzero and 12 point when it
                ' is zero; both are bold.
                If INI_LANG_FLAG <> 0 Then
                    ctl = CType(ctl, CmdMenuButton)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 9.0!)
                    ctl.Font = FontChangeBold(ctl.Font, True)
                Else
                    ctl = CType(ctl, CmdMenuButton)
                    ctl.Font = FontChangeName(ctl.Font, glCommFontNmae)
                    ctl.Font = FontChangeSize(ctl.Font, 12.0!)   '125
                    ctl.Font = FontChangeBold(ctl.Font, True)
                End If
            End If
        Next
    End Sub

    '   298 DropDownItems番号：63行目（ソフトウェア選択のコンボボックス）の横幅を拡張
    Public Sub DropDownReSize(ByVal Cont As Control)
        Dim I As Integer
        Dim Margin As Integer = 10
        Dim MaxWidth As Double
        Dim siz As New SizeF
        Dim Graph As Graphics
        ' Cont must be a ComboBox, or the CType conversion fails before anything is measured.
        Dim cb As ComboBox = CType(Cont, ComboBox)
        Graph = cb.CreateGraphics()
        ' Each item's text is measured in the combo box's current font to find the widest one. For
        ' example, widths of 80.4 and 120.6 give CInt(10 + 120.6) = 131. An empty list leaves
        ' MaxWidth at 0, so the width becomes 10.
        For I = 0 To cb.Items.Count - 1
            siz = Graph.MeasureString(CStr(cb.Items(I)), cb.Font)
            If MaxWidth < siz.Width Then
                MaxWidth = siz.Width
            End If
        Next
        cb.DropDownWidth = CInt(Margin + MaxWidth)
        ' CreateGraphics allocates a device context for the combo box, so it is released once
        ' measuring is done.
        Graph.Dispose()
    End Sub

End Module

' Reads unit settings, modes and related codes from a device and turns unit codes into label text.
' Each read method builds a fixed request in the shared module buffers and passes it to
' execProcess. It takes the answer from fixed response positions, often stores it in a global as
' well, and returns -1 on failure (getMeasMethod returns 0 instead). UNIT_FLAG, set by
' getSystemUnit, chooses between the two label tables. Because of that, getSystemUnit must run
' before getSekisanUnit, SubTemp, getRyusokuUnit, getTempUnitString and getRangeKindUnit.
' Otherwise their results follow whatever unit system was last stored.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Module ModUnitProc

    '定数定義
    'IIS添字定数
    Public gintBfRyuryoUnitFlag As Short
    Public gintBfSekisanUnitFlag As Short

    ''' <summary>
    ''' Request buffer shared by every read method in this module. Each method re-creates it with
    ''' ReDim before filling it, so its contents belong only to the most recent call.
    ''' </summary>
    Dim mbytRequestMsg() As Byte '送信バイト配列
    ''' <summary>
    ''' Response buffer, also re-created for each call. Values are copied out of it right after
    ''' execProcess returns True, before any other read method can reallocate it.
    ''' </summary>
    Dim mbytResponseMsg() As Byte '受信バイト配列
    ''' <summary>
    ''' Request length handed to execProcess; every method sets it to 7. ReDim with 7 gives indices
    ''' 0 to 7, of which only 0 to 5 are filled here and the rest stay zero.
    ''' </summary>
    Dim mintReqMsgSize As Short '送信メッセージバイト数
    ''' <summary>
    ''' Response length handed to execProcess: 6 for a single-register read and 16 in get6Unit.
    ''' </summary>
    Dim mintResMsgSize As Short '受信メッセージバイト数

    'システム単位の取得
    Public Function getSystemUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        ' Function code 3, followed by a two-byte address and a two-byte count, is the Modbus read
        ' request layout. Address high 1 and low 38 give register 1*256+38 = 294, and the count
        ' 0/1 asks for one register.
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 1    'アドレス上位
        mbytRequestMsg(3) = 38    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        ' The last argument is 4 here and in the getPV methods, and 0 in the other read methods.
        ' The response buffer is only read when this returns True.
        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 4)

        If blnRet = True Then
            Dim intTemp As Integer
            ' The register value is rebuilt from response bytes 3 and 4; bytes 0 to 2 come before
            ' the data.
            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' UNIT_FLAG is the shared unit-system selector that the label and unit methods below
            ' branch on. Setting it here is what makes their output match the device.
            UNIT_FLAG = intTemp
            getSystemUnit = intTemp
            ' Only 0 and 1 update the status bar, using resource keys "str" plus BASE+2260 or
            ' BASE+2270. Any other value is still stored in UNIT_FLAG and returned, but the
            ' previous status text stays.
            Select Case UNIT_FLAG
                Case 0
                    MDIForm1.StatusBar1.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
                Case 1
                    MDIForm1.StatusBar1.Items(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
            End Select
        Else
            ' On failure UNIT_FLAG and the status bar keep their earlier values and the caller
            ' gets -1.
            Return -1
        End If


    End Function
    ''' <summary>
    ''' Same kind of one-register read as getSystemUnit, but at register 256 (1*256+0) and addressed
    ''' to the station number passed in. Nothing global is stored, and -1 signals failure.
    ''' </summary>
    Public Function getPVSystemUnit(ByVal lngStNo As Integer) As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(lngStNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 1    'アドレス上位
        mbytRequestMsg(3) = 0    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位


        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 4)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' The value goes only to the caller; UNIT_FLAG is not touched, so reading another
            ' station does not change the local unit system.
            getPVSystemUnit = intTemp

        Else
            Return -1

        End If

    End Function


    '流量単位の取得
    Public Function getRyuryoUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        ' Address 2,224 gives register 2*256+224 = 736. get6Unit starts its six-register read at
        ' this same address.
        mbytRequestMsg(3) = 224    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' gintRyuryoUnit is the index that getRangeKindUnit uses into g_Unt_M_Tab, whose
            ' entries run from 0 to 17.
            gintRyuryoUnit = intTemp

            getRyuryoUnit = intTemp

        Else
            ' On failure gintRyuryoUnit keeps its previous value.
            Return -1

        End If

    End Function


    '積算単位の取得
    Public Function getSekisanUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        ' Address 2,226 gives register 738.
        mbytRequestMsg(3) = 226    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean
        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' Under the SI system (UNIT_FLAG 0) a value of 8 is folded to 0. The SI table built by
            ' SubGetSekisanUnit holds only indices 0 to 7, while the other table reaches 8.
            ' Example: the device reports 8 with UNIT_FLAG 0, and 0 is stored and returned; with
            ' UNIT_FLAG 1 it stays 8. This depends on getSystemUnit having run first.
            If UNIT_FLAG = 0 And intTemp = 8 Then
                intTemp = 0
            End If
            ' gintSekisanUnit gets the adjusted value, not the raw register.
            gintSekisanUnit = intTemp
            getSekisanUnit = intTemp

        Else
            Return -1

        End If

    End Function

    ''' <summary>
    ''' Per-station read of register 4 (0*256+4) with the same frame shape; the value is returned
    ''' without updating gintRyuryoUnit.
    ''' </summary>
    Public Function getPVRyuryoUnit(ByVal lngStNo As Integer) As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(lngStNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 0    'アドレス上位
        mbytRequestMsg(3) = 4    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 4)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            getPVRyuryoUnit = intTemp

        Else
            Return -1

        End If

    End Function

    ''' <summary>
    ''' Per-station read of register 64 (0*256+64); the value goes only to the caller, and
    ''' gintSekisanUnit is not updated or remapped.
    ''' </summary>
    Public Function getPVSekisanUnit(ByVal lngStNo As Integer) As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(lngStNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 0    'アドレス上位
        mbytRequestMsg(3) = 64    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 4)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            getPVSekisanUnit = intTemp

        Else
            Return -1

        End If

    End Function


    '稼働モードの取得
    Public Function getOpeMode() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 0    'アドレス上位
        ' Address 0,62 gives register 62.
        mbytRequestMsg(3) = 62    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' gintOpeMode is only written on success, so after a failure it still holds the last
            ' good value.
            gintOpeMode = intTemp

            getOpeMode = intTemp

        Else
            Return -1

        End If

    End Function


    ' ***********************************************************
    '   機能        : ユニットコンボボックスを設定する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 体積流量単位コンボボックスのデータを設定する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Sub SubGetUnit(ByRef iFlag As Short)


        ' Flag 0 selects the metric and barrel labels; any nonzero value selects the gallon and
        ' cubic-foot labels. Both branches fill slots 0 to 17 and share entries 12 to 17, so an
        ' index keeps its position across systems. The table is not resized here, so it must
        ' already have at least 18 elements.
        If iFlag = 0 Then

            g_Unt_M_Tab(0) = "L/s"
            g_Unt_M_Tab(1) = "L/min"
            g_Unt_M_Tab(2) = "L/h"
            g_Unt_M_Tab(3) = "L/d"
            g_Unt_M_Tab(4) = "kL/d"
            g_Unt_M_Tab(5) = "ML/d"
            g_Unt_M_Tab(6) = "m3/s"
            g_Unt_M_Tab(7) = "m3/min"
            g_Unt_M_Tab(8) = "m3/h"
            g_Unt_M_Tab(9) = "m3/d"
            g_Unt_M_Tab(10) = "km3/d"
            g_Unt_M_Tab(11) = "Mm3/d"
            g_Unt_M_Tab(12) = "BBL/s"
            g_Unt_M_Tab(13) = "BBL/min"
            g_Unt_M_Tab(14) = "BBL/h"
            g_Unt_M_Tab(15) = "BBL/d"
            g_Unt_M_Tab(16) = "kBBL/d"
            g_Unt_M_Tab(17) = "MBBL/d"

        Else
            g_Unt_M_Tab(0) = "gaL/s"
            g_Unt_M_Tab(1) = "gaL/min"
            g_Unt_M_Tab(2) = "gaL/h"
            g_Unt_M_Tab(3) = "gaL/d"
            g_Unt_M_Tab(4) = "kgaL/d"
            g_Unt_M_Tab(5) = "MgaL/d"
            g_Unt_M_Tab(6) = "ft3/s"
            g_Unt_M_Tab(7) = "ft3/min"
            g_Unt_M_Tab(8) = "ft3/h"
            g_Unt_M_Tab(9) = "ft3/d"
            g_Unt_M_Tab(10) = "kft3/d"
            g_Unt_M_Tab(11) = "Mft3/d"
            g_Unt_M_Tab(12) = "BBL/s"
            g_Unt_M_Tab(13) = "BBL/min"
            g_Unt_M_Tab(14) = "BBL/h"
            g_Unt_M_Tab(15) = "BBL/d"
            g_Unt_M_Tab(16) = "kBBL/d"
            g_Unt_M_Tab(17) = "MBBL/d"
        End If

    End Sub



    ' ***********************************************************
    '   機能        : 積算単位コンボボックスを設定する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 積算単位コンボボックスのデータを設定する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Sub SubGetSekisanUnit(ByRef iFlag As Short)


        ' Unlike SubGetUnit, this resizes the table: upper bound 7 for flag 0 and 8 for any other
        ' value. Code walking it should use its upper bound rather than a fixed count.
        If iFlag = 0 Then
            ReDim g_SekisanUnt_Tab(7)

            g_SekisanUnt_Tab(0) = "mL"
            g_SekisanUnt_Tab(1) = "L"
            g_SekisanUnt_Tab(2) = "m3"
            g_SekisanUnt_Tab(3) = "km3"
            g_SekisanUnt_Tab(4) = "Mm3"
            g_SekisanUnt_Tab(5) = "mBBL"
            g_SekisanUnt_Tab(6) = "BBL"
            g_SekisanUnt_Tab(7) = "kBBL"

        Else
            ' ReDim without Preserve discards the previous labels before the nine entries are
            ' written.
            ReDim g_SekisanUnt_Tab(8)

            g_SekisanUnt_Tab(0) = "gal"
            g_SekisanUnt_Tab(1) = "kgal"
            g_SekisanUnt_Tab(2) = "ft3"
            g_SekisanUnt_Tab(3) = "kft3"
            g_SekisanUnt_Tab(4) = "Mft3"
            g_SekisanUnt_Tab(5) = "mBBL"
            g_SekisanUnt_Tab(6) = "BBL"
            g_SekisanUnt_Tab(7) = "kBBL"
            g_SekisanUnt_Tab(8) = "ACRf"

        End If
    End Sub

    ' ***********************************************************
    '   機能        : 流量単位（ユニット）にブランクを設定する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 流量単位（ユニット）にブランクを設定する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Sub setBlankRyuryoUnitLabel()

        '標準仕様
        gtRenge_Settei_Disp.Renji.FullScale1.sUnit = ""
        ' Only the sUnit strings of these display records are cleared; their other members are
        ' left as they are.
        gtRenge_Settei_Disp.Renji.FullScale2.sUnit = ""
        gtRenge_Settei_Disp.Renji.RateLimit.sUnit = ""

        'SIO仕様
        gtStatus_Settei_Disp.DO1_FlowSWHigh.sUnit = ""
        ' The high and low switch entries for outputs 1 to 3 are blanked along with the range
        ' fields above, so every flow-unit label shown on both displays is emptied in one call.
        gtStatus_Settei_Disp.DO1_FlowSWLow.sUnit = ""
        gtStatus_Settei_Disp.DO2_FlowSWHigh.sUnit = ""
        gtStatus_Settei_Disp.DO2_FlowSWLow.sUnit = ""
        gtStatus_Settei_Disp.DO3_FlowSWHigh.sUnit = ""
        gtStatus_Settei_Disp.DO3_FlowSWLow.sUnit = ""

    End Sub
    ' ***********************************************************
    '   機能        : 積算単位（ユニット）にブランクを設定する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 積算単位（ユニット）にブランクを設定する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Sub setBlankSekisanUnitLabel()

        '標準仕様
        gtSekisan_Settei_Disp.Teisu.sUnit = ""
        ' Both integration-display unit strings are cleared before the three total-switch outputs
        ' below.
        gtSekisan_Settei_Disp.F_Priset.sUnit = ""

        'SIO仕様
        gtStatus_Settei_Disp.DO1_TotalSW.sUnit = ""
        ' All three outputs are cleared, even if a given configuration uses fewer of them.
        gtStatus_Settei_Disp.DO2_TotalSW.sUnit = ""
        gtStatus_Settei_Disp.DO3_TotalSW.sUnit = ""

    End Sub
    ' ***********************************************************
    '   機能        : 設置パラメータ単位（ユニット）にブランクを設定する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 設置パラメータ単位（ユニット）にブランクを設定する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Sub setBlankForm1UnitLabel()

        '設置パラメータPJ
        '①配管仕様
        gtSechi_Settei_Disp.Haikan_Siyo.Toritsuke_Sunpou.sUnit = ""
        ' Each piping-specification field's unit text is emptied; the values themselves are not
        ' changed.
        gtSechi_Settei_Disp.Haikan_Siyo.Toritsuke_Sunpou2.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Gaikei_Sunpou.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Haikan_Onsoku.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Haikan_Atsusa.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Raining_Onsoku.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Raining_Atsusa.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Ryutai_Onsoku.sUnit = ""
        gtSechi_Settei_Disp.Haikan_Siyo.Donensei_Keisu.sUnit = ""

    End Sub

    ' ***********************************************************
    '   機能        : 設置パラメータ単位（ユニット)を取得する
    '
    '   返り値      : 無し
    '
    '   機能説明    : 設置パラメータ単位（ユニット)を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public gUnitForm1(3) As String
    ''' <summary>
    ''' Flag 0 gives the metric labels and any other value the imperial ones; slot 3 holds "Vpp" in
    ''' both. gUnitForm1 is declared with upper bound 3, so it has four slots and is never resized.
    ''' </summary>
    Public Sub SubGetUnitForm1(ByRef iFlag As Short)


        If iFlag = 0 Then

            gUnitForm1(0) = "mm"
            gUnitForm1(1) = "m/s"
            gUnitForm1(2) = "E-6m2/s"
            gUnitForm1(3) = "Vpp"

        Else
            gUnitForm1(0) = "inch"
            gUnitForm1(1) = "ft/s"
            gUnitForm1(2) = "E-6ft2/s"
            gUnitForm1(3) = "Vpp"
        End If

    End Sub
    ''' <summary>
    ''' Maps gintNRyuryoUnit codes 0 to 6 to hard-coded labels. Anything else, negative or above 6,
    ''' falls back to "MJ/h", the same as code 0. Unlike getNRyuryoUnitString, it does not read
    ''' resources.
    ''' </summary>
    Public Function SubNRyuuryo() As String
        '熱量単位
        Select Case gintNRyuryoUnit
            Case 0
                Return "MJ/h"
            Case 1
                Return "GJ/h"
            Case 2
                Return "BTU/h"
            Case 3
                Return "kBTU/h"
            Case 4
                Return "MBTU/h"
            Case 5
                Return "kWh"
            Case 6
                Return "MWh"
            Case Else
                Return "MJ/h"
        End Select
    End Function
    ''' <summary>
    ''' Same table as SubNRyuuryo but for a code passed in, so a value can be labelled without
    ''' changing gintNRyuryoUnit.
    ''' </summary>
    Public Function SubNRyuuryo2(ByVal Num As Integer) As String
        '熱量単位
        Select Case Num
            Case 0
                Return "MJ/h"
            Case 1
                Return "GJ/h"
            Case 2
                Return "BTU/h"
            Case 3
                Return "kBTU/h"
            Case 4
                Return "MBTU/h"
            Case 5
                Return "kWh"
            Case 6
                Return "MWh"
            Case Else
                Return "MJ/h"
        End Select

    End Function

    ''' <summary>
    ''' Totals counterpart driven by gintNSekisanUnit: codes 5 and 6 give "kW" and "MW", and unknown
    ''' codes fall back to "MJ".
    ''' </summary>
    Public Function SubNSekisannT() As String
        '積算熱量単位
        Select Case gintNSekisanUnit
            Case 0
                Return "MJ"
            Case 1
                Return "GJ"
            Case 2
                Return "BTU"
            Case 3
                Return "kBTU"
            Case 4
                Return "MBTU"
            Case 5
                Return "kW"
            Case 6
                Return "MW"
            Case Else
                Return "MJ"

        End Select
    End Function

    ''' <summary>
    ''' Same table as SubNSekisannT for a code passed in, leaving gintNSekisanUnit untouched.
    ''' </summary>
    Public Function SubNSekisannT2(ByVal Num As Integer) As String
        '積算熱量単位
        Select Case Num
            Case 0
                Return "MJ"
            Case 1
                Return "GJ"
            Case 2
                Return "BTU"
            Case 3
                Return "kBTU"
            Case 4
                Return "MBTU"
            Case 5
                Return "kW"
            Case 6
                Return "MW"
            Case Else
                Return "MJ"

        End Select
    End Function

    ''' <summary>
    ''' Only codes 0 and 1 are distinct; every other value of gintEnergyUnit is labelled "kWh".
    ''' </summary>
    Public Function SubEnergy() As String
        'エネルギー単位
        Select Case gintEnergyUnit
            Case 0
                Return "kWh"
            Case 1
                Return "MWh"
            Case Else
                Return "kWh"
        End Select
    End Function

    ''' <summary>
    ''' With UNIT_FLAG 0, code 0 maps to "℃"; with any other flag, code 0 maps to "F". Code 1 gives
    ''' "k" in either system, and other codes fall back to the label for code 0.
    ''' </summary>
    Public Function SubTemp() As String
        '温度単位
        If UNIT_FLAG = 0 Then
            Select Case gintTempUnit
                Case 0
                    Return "℃"
                Case 1
                    Return "k"
                Case Else
                    Return "℃"
            End Select
        Else
            Select Case gintTempUnit
                Case 0
                    Return "F"
                Case 1
                    Return "k"
                Case Else
                    Return "F"
            End Select
        End If

    End Function

    ' ***********************************************************
    '   機能        : 流速単位を取得する
    '
    '   返り値      : 流速単位
    '
    '   機能説明    : 流速単位を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Function getRyusokuUnit() As String

        ' Any nonzero UNIT_FLAG, not only 1, yields "ft/s".
        If UNIT_FLAG = 0 Then '単位系SI
            getRyusokuUnit = "m/s"
        Else '単位系USYS
            getRyusokuUnit = "ft/s"
        End If

    End Function


    ' ***********************************************************
    '   機能        :  総流量/純流量用レンジキッド用単位文字列を取得する
    '
    '   返り値      :  単位文字列
    '
    '   機能説明    :  総流量/純流量用レンジキッド用単位文字列を取得する。
    '
    '   備考        :  なし
    ' ***********************************************************
    Public Function getRangeKindUnit(ByRef lngKindVal As Integer) As String


        ' lngKindVal picks the unit family for the range label: 0 velocity, 1 volumetric flow, 2
        ' heat flow, 3 energy. Any other value falls back to velocity, like 0.
        Select Case lngKindVal

            Case 0


                getRangeKindUnit = getRyusokuUnit()

            Case 1

                ' The flow table is rebuilt for the current UNIT_FLAG before the lookup, so labels
                ' from the other system cannot come back. Example: UNIT_FLAG 1 and gintRyuryoUnit
                ' 8 give "ft3/h". An index outside 0 to 17 raises an index error.
                SubGetUnit(UNIT_FLAG)
                getRangeKindUnit = g_Unt_M_Tab(gintRyuryoUnit)

            Case 2

                ' Uses the resource-based label rather than SubNRyuuryo, so the text follows the
                ' resource strings.
                getRangeKindUnit = getNRyuryoUnitString(gintNRyuryoUnit)

            Case 3

                getRangeKindUnit = getEnergyUnitString(gintEnergyUnit)

            Case Else

                getRangeKindUnit = getRyusokuUnit()

        End Select


    End Function


    '瞬時熱量単位の取得
    Public Function getNRyuryoUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        ' Address 2,230 gives register 742.
        mbytRequestMsg(3) = 230    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' This assignment is replaced by the next line. The value goes only to the caller, and
            ' no global is set, unlike getNSekisanUnit.
            getNRyuryoUnit = CShort(intTemp)
            getNRyuryoUnit = intTemp
        Else
            Return -1

        End If

    End Function

    '積算熱量単位の取得
    Public Function getNSekisanUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        ' Address 2,232 gives register 744.
        mbytRequestMsg(3) = 232    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' gintNSekisanUnit is the code SubNSekisannT reads.
            gintNSekisanUnit = intTemp
            getNSekisanUnit = intTemp

        Else
            Return -1

        End If

    End Function

    'エネルギー単位の取得
    Public Function getEnergyUnit() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        ' Address 2,234 gives register 746.
        mbytRequestMsg(3) = 234    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            ' Returned only. gintEnergyUnit, read by SubEnergy and getRangeKindUnit, is set by
            ' get6Unit, not here.
            getEnergyUnit = intTemp

        Else
            Return -1

        End If

    End Function

    ' ***********************************************************
    '   機能        : 瞬時熱量単位文字列を取得する
    '
    '   返り値      : 文字列
    '
    '   機能説明    : パラメータから、瞬時熱量単位文字列を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Function getNRyuryoUnitString(ByRef intUnitVal As Short) As String
        '言語対応
        If UNIT_FLAG = 0 Then
            ' Both branches use the same resource keys, so the result depends only on intUnitVal.
            ' Unknown codes fall back to the key for code 0 (BASE+5647).
            Select Case intUnitVal
                Case 0
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5647))
                Case 1
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5648))
                Case 2
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5685))
                Case 3
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5686))
                Case 4
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5687))
                Case 5
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5691))
                Case 6
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5692))
                Case Else
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5647))
            End Select
        Else
            Select Case intUnitVal
                Case 0
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5647))
                Case 1
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5648))
                Case 2
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5685))
                Case 3
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5686))
                Case 4
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5687))
                Case 5
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5691))
                Case 6
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5692))
                Case Else
                    getNRyuryoUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5647))
            End Select
        End If
    End Function


    ' ***********************************************************
    '   機能        : 積算熱量単位文字列を取得する
    '
    '   返り値      : 文字列
    '
    '   機能説明    : パラメータから、積算熱量単位文字列を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Function getNSekisanUnitString(ByRef intUnitVal As Short) As String
        '言語対応
        Select Case intUnitVal
            ' Codes 0 to 6 map to the keys BASE+5651, 5652, 5688, 5689, 5690, 5693 and 5694; any
            ' other code uses BASE+5651. UNIT_FLAG plays no part.
            Case 0
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5651))
            Case 1
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5652))
            Case 2
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5688))
            Case 3
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5689))
            Case 4
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5690))
            Case 5
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5693))
            Case 6
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5694))
            Case Else
                getNSekisanUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5651))
        End Select
    End Function


    ' ***********************************************************
    '   機能        : エネルギー単位文字列を取得する
    '
    '   返り値      : 文字列
    '
    '   機能説明    : パラメータから、エネルギー単位文字列を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Function getEnergyUnitString(ByRef intUnitVal As Short) As String

        ' Only codes 0 and 1 have their own keys; every other code reuses the key for 0.
        Select Case intUnitVal
            Case 0
                getEnergyUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5653))
            Case 1
                getEnergyUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5654))
            Case Else
                getEnergyUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5653))
        End Select

    End Function


    ' ***********************************************************
    '   機能        : 温度単位文字列を取得する
    '
    '   返り値      : 文字列
    '
    '               :
    '
    '   機能説明    : パラメータから、温度単位文字列を取得する。
    '
    '   備考        : なし
    ' ***********************************************************
    Public Function getTempUnitString(ByRef intUnitVal As Short) As String

        ' For code 0, SI uses key BASE+5644 and flag 1 uses BASE+5646. Code 1 uses BASE+5645 in
        ' both systems, and flags other than 0 and 1 get the SI keys.
        If UNIT_FLAG = 0 Then
            '单位系SIの場合
            Select Case intUnitVal
                Case 0
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
                Case 1
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
                Case Else
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
            End Select

        ElseIf UNIT_FLAG = 1 Then
            '单位系USSの場合
            Select Case intUnitVal
                Case 0
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5646))
                Case 1
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
                Case Else
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5646))
            End Select
        Else
            '言語対応
            Select Case intUnitVal
                Case 0
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
                Case 1
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
                Case Else
                    getTempUnitString = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
            End Select
        End If

    End Function

    'レンジキンドの取得
    Public Function getRangeKind() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 1    'アドレス上位
        ' Address 1,12 gives register 268.
        mbytRequestMsg(3) = 12    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            getRangeKind = intTemp
            ' gintRangeKind is only updated on success; the same value is also returned.
            gintRangeKind = intTemp

        Else
            Return -1

        End If

    End Function

    '計測方法の取得
    Public Function getSekisanKind() As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 0    'アドレス上位
        ' Address 0,130 gives register 130.
        mbytRequestMsg(3) = 130    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            getSekisanKind = intTemp
            ' gintSekisanKind is also written by getMeasMethod from register 298, so whichever
            ' method ran last decides its value.
            gintSekisanKind = intTemp

        Else
            Return -1

        End If

    End Function

    ''' <summary>
    ''' Reads six consecutive registers in one request, starting at register 736 like getRyuryoUnit.
    ''' It updates six unit globals at once and returns the six codes in an array.
    ''' </summary>
    Public Function get6Unit() As Integer()

        ' Upper bound 5 gives six slots. On failure only slot 0 is set to -1 and the others stay
        ' 0.
        Dim arrUnit(5) As Integer

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 2    'アドレス上位
        mbytRequestMsg(3) = 224    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        ' A count of 6 registers needs 12 data bytes after the 3 leading response bytes, which the
        ' 16 below leaves room for.
        mbytRequestMsg(5) = 6    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 16

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        Dim blnRet As Boolean

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            ' Register pairs are read in order but not stored in matching array order. Bytes 3–4,
            ' 5–6, 7–8, 9–10, 11–12 and 13–14 go to arrUnit slots 0, 1, 5, 2, 3 and 4. They also
            ' go to the flow, totals, temperature, heat-flow, heat-total and energy globals in
            ' that order. Example: the third register lands in gintTempUnit and arrUnit(5).
            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            gintRyuryoUnit = intTemp
            arrUnit(0) = intTemp
            intTemp = ByteToInt16(mbytResponseMsg(5), mbytResponseMsg(6))
            ' Unlike getSekisanUnit, this stores the raw value without folding 8 to 0 under SI.
            gintSekisanUnit = intTemp
            arrUnit(1) = intTemp
            intTemp = ByteToInt16(mbytResponseMsg(7), mbytResponseMsg(8))
            gintTempUnit = intTemp
            arrUnit(5) = intTemp
            intTemp = ByteToInt16(mbytResponseMsg(9), mbytResponseMsg(10))
            gintNRyuryoUnit = intTemp
            arrUnit(2) = intTemp
            intTemp = ByteToInt16(mbytResponseMsg(11), mbytResponseMsg(12))
            gintNSekisanUnit = intTemp
            arrUnit(3) = intTemp
            intTemp = ByteToInt16(mbytResponseMsg(13), mbytResponseMsg(14))
            gintEnergyUnit = intTemp
            arrUnit(4) = intTemp

        Else
            ' On failure none of the six globals is touched, so callers should test arrUnit(0) for
            ' -1.
            arrUnit(0) = -1

        End If


        ' VB6.CopyArray hands back a copy of the local array rather than the array itself.
        get6Unit = VB6.CopyArray(arrUnit)

    End Function
    '計測方法の取得
    Public Function getMeasMethod() As Integer
        Dim blnRet As Boolean

        '通信デバイスをオープンする
        blnRet = Device_Open()
        ' Unlike the other reads, this one opens the device itself. It returns 0, not -1, when
        ' opening or reading fails, so a real register value of 0 cannot be told apart from a
        ' failure.
        If blnRet = False Then
            getMeasMethod = 0
            Exit Function
        End If

        '送信メッセージ長の設定
        mintReqMsgSize = 7

        '送信配列の動的宣言
        ReDim mbytRequestMsg(mintReqMsgSize)

        '送信メッセージの設定
        mbytRequestMsg(0) = CShort(gstrCommStaitionNo)    'ノード番号
        mbytRequestMsg(1) = 3    'ファンクションコード
        mbytRequestMsg(2) = 1    'アドレス上位
        ' Address 1,42 gives register 298.
        mbytRequestMsg(3) = 42    'アドレス下位
        mbytRequestMsg(4) = 0    'データ数上位
        mbytRequestMsg(5) = 1    'データ数下位

        '受信メッセージ長の設定
        mintResMsgSize = 6

        '受信配列の動的宣言
        ReDim mbytResponseMsg(mintResMsgSize)

        blnRet = execProcess(mbytRequestMsg, mintReqMsgSize, mbytResponseMsg, mintResMsgSize, 0)

        If blnRet = True Then
            Dim intTemp As Integer

            intTemp = ByteToInt16(mbytResponseMsg(3), mbytResponseMsg(4))
            getMeasMethod = intTemp
            ' Stored in gintSekisanKind, the same global that getSekisanKind fills from register
            ' 130.
            gintSekisanKind = intTemp

        Else
            ' After a failed read the device is still closed below. Only an open failure skips
            ' Device_Close.
            getMeasMethod = 0
        End If

        '通信デバイスをクローズする
        Device_Close()

    End Function

End Module

' Builds the rows of a data grid on the form and fills a parallel table, g_tDopKado, with item
' labels and unit text. It also lets one master check box set or clear a group of item check
' boxes. SubGetUnitForm10 chooses the velocity, length, temperature and angle unit strings and
' stores them in mUnitForm10 from two flags. SubGrid_Init and SubKadoJoho_Init read mUnitForm10
' when they build unit text, so the units they show are whatever SubGetUnitForm10 last stored.
' Labels come from string resources whose key is "str" followed by a numeric id offset by BASE.
' Grid rows are zero-based, 0 to 31, while g_tDopKado uses indexes 1 to 32 for the same items in
' the same order, so grid row n matches g_tDopKado(1, n + 1).
Option Strict Off
Option Explicit On
Partial Friend Class form10
    Inherits System.Windows.Forms.Form
    '-------------------------------------------------------------------------------
    '         プロック名        各種情報画面　定数定義
    '
    '-------------------------------------------------------------------------------
    '        修正日     改訂NO.
    '        97/07/26   Ver. 1
    '
    '-------------------------------------------------------------------------------
    '           変       数　　宣       言
    '-------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------
    '　　　プロジェクト名　：　DORVALIN
    '
    '　　　機能　：　各種データを表示する
    '
    '　　　返り値　：　なし
    '
    '-------------------------------------------------------------------------------
    '　　　履歴　：　97/07/26   Ver. 1
    '                98/08/21   Ver. 1.1    (バグ対応 No.18)
    '
    '-------------------------------------------------------------------------------

    Private Sub SubGrid_Init()

        ' Used only as the counter for the loop that adds rows.
        Dim i As Integer

        With DataGridView1
            ' Fixed column widths in pixels. This method fills columns 0 and 1, and sets only the
            ' width of column 2.
            .Columns(0).Width = 250
            .Columns(1).Width = 100
            .Columns(2).Width = 150

            DataGridView1.Rows.Clear()
            ' Rows.Clear runs first so that a repeated call rebuilds the list instead of appending
            ' a second set of rows. The loop adds rows 0 to 31, and the cells below are then
            ' filled by fixed row index.
            For i = 0 To 31
                .Rows.Add()
            Next i

            ' The + binds tighter than &, so 1430 + BASE is added as numbers first and then
            ' appended to "str". With BASE = 0 the key would be "str1430".
            ' ResourceManager.GetString returns Nothing when no resource has that key, and the
            ' header is then left blank.
            .Columns(0).HeaderText = My.Resources.ResourceManager.GetString("str" & 1430 + BASE)

            ' Column 0 holds the item labels. The order of rows 0 to 31 must stay the same as
            ' items 1 to 32 in SubKadoJoho_Init, because the two lists are matched by position.
            DataGridView1(0, 0).Value = My.Resources.ResourceManager.GetString("str" & 600 + BASE)   '機種
            DataGridView1(0, 1).Value = My.Resources.ResourceManager.GetString("str" & 3550 + BASE)  'PIPET    
            DataGridView1(0, 2).Value = My.Resources.ResourceManager.GetString("str" & 2050 + BASE)  'WEDGEVEL 
            DataGridView1(0, 3).Value = My.Resources.ResourceManager.GetString("str" & 3560 + BASE)  'WEDGEANG
            DataGridView1(0, 4).Value = My.Resources.ResourceManager.GetString("str" & 1100 + BASE)  'LININGVEL
            DataGridView1(0, 5).Value = My.Resources.ResourceManager.GetString("str" & 3570 + BASE)  'LININGPA   
            DataGridView1(0, 6).Value = My.Resources.ResourceManager.GetString("str" & 2200 + BASE)  'PIPEVEL  
            DataGridView1(0, 7).Value = My.Resources.ResourceManager.GetString("str" & 590 + BASE)  '流体温
            DataGridView1(0, 8).Value = My.Resources.ResourceManager.GetString("str" & 3640 + BASE)  '流体密度
            DataGridView1(0, 9).Value = My.Resources.ResourceManager.GetString("str" & 1760 + BASE)   '流速
            DataGridView1(0, 10).Value = My.Resources.ResourceManager.GetString("str" & 620 + BASE)  'レンジ
            DataGridView1(0, 11).Value = My.Resources.ResourceManager.GetString("str" & 1400 + BASE)  '音速
            DataGridView1(0, 12).Value = My.Resources.ResourceManager.GetString("str" & 1300 + BASE)  '測定精度
            DataGridView1(0, 13).Value = My.Resources.ResourceManager.GetString("str" & 1740 + BASE) 'PRF
            DataGridView1(0, 14).Value = My.Resources.ResourceManager.GetString("str" & 3720 + BASE)  'サンプル周波数
            DataGridView1(0, 15).Value = My.Resources.ResourceManager.GetString("str" & 840 + BASE)  '送信周波数
            DataGridView1(0, 16).Value = My.Resources.ResourceManager.GetString("str" & 1330 + BASE)  '送信波数
            DataGridView1(0, 17).Value = My.Resources.ResourceManager.GetString("str" & 1180 + BASE)  '繰り返しPRF
            DataGridView1(0, 18).Value = My.Resources.ResourceManager.GetString("str" & 3790 + BASE)   'ch
            DataGridView1(0, 19).Value = My.Resources.ResourceManager.GetString("str" & 3800 + BASE)  '成功率
            DataGridView1(0, 20).Value = My.Resources.ResourceManager.GetString("str" & 3820 + BASE)  'パワー
            DataGridView1(0, 21).Value = My.Resources.ResourceManager.GetString("str" & 3830 + BASE)  '標準偏差
            DataGridView1(0, 22).Value = My.Resources.ResourceManager.GetString("str" & 3840 + BASE)  'ゲイン
            DataGridView1(0, 23).Value = My.Resources.ResourceManager.GetString("str" & 3850 + BASE)  '位相
            DataGridView1(0, 24).Value = My.Resources.ResourceManager.GetString("str" & 3860 + BASE)  'インテグラル
            ' Rows 25 to 30 join two resource strings with ":". They repeat the same three
            ' attribute ids (970, 2130, 1550) under two prefixes, 6601 and 6602.
            DataGridView1(0, 25).Value = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 970 + BASE) 'センサーモード
            DataGridView1(0, 26).Value = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 2130 + BASE) 'データ長
            DataGridView1(0, 27).Value = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 1550 + BASE) 'サンプル数
            DataGridView1(0, 28).Value = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 970 + BASE) 'センサーモード
            DataGridView1(0, 29).Value = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 2130 + BASE) 'データ長
            DataGridView1(0, 30).Value = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 1550 + BASE) 'サンプル数
            DataGridView1(0, 31).Value = My.Resources.ResourceManager.GetString("str" & 6606 + BASE) 'レンジ種別

            ' Column 1 holds the unit text for each row.
            .Columns(1).HeaderText = My.Resources.ResourceManager.GetString("str" & 1901 + BASE)

            ' mUnitForm10(0) is "m/s" or "ft/s", and mUnitForm10(3) is "°" or "deg", both chosen
            ' by SubGetUnitForm10. Each is wrapped in brackets, for example "[m/s]".
            DataGridView1(1, 0).Value = "[" & mUnitForm10(0) & "]"
            DataGridView1(1, 1).Value = "[" & mUnitForm10(3) & "]"
            DataGridView1(1, 2).Value = "[" & mUnitForm10(0) & "]"
            DataGridView1(1, 3).Value = "[" & mUnitForm10(3) & "]"
            DataGridView1(1, 4).Value = "[" & mUnitForm10(0) & "]"
            DataGridView1(1, 5).Value = "[" & mUnitForm10(3) & "]"
            DataGridView1(1, 6).Value = "[" & mUnitForm10(0) & "]"
            ' The temperature row calls getTempUnitString directly rather than reading
            ' mUnitForm10(2). It therefore follows gintTempUnit even if SubGetUnitForm10 has not
            ' run since that unit changed.
            DataGridView1(1, 7).Value = "[" & getTempUnitString(gintTempUnit) & "]"
            DataGridView1(1, 8).Value = "[" & mUnitForm10(3) & "]"
            ' Rows 9 to 12 use resource text without brackets instead of mUnitForm10, so the unit
            ' flags do not change these rows.
            DataGridView1(1, 9).Value = My.Resources.ResourceManager.GetString("str" & 5006 + BASE)
            DataGridView1(1, 10).Value = My.Resources.ResourceManager.GetString("str" & 5005 + BASE)
            DataGridView1(1, 11).Value = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
            DataGridView1(1, 12).Value = My.Resources.ResourceManager.GetString("str" & 40 + BASE)
            ' Rows 13 to 19 show no unit. An empty string is stored so the cell holds a string
            ' rather than Nothing.
            DataGridView1(1, 13).Value = ""
            DataGridView1(1, 14).Value = ""
            DataGridView1(1, 15).Value = ""
            DataGridView1(1, 16).Value = ""
            DataGridView1(1, 17).Value = ""
            DataGridView1(1, 18).Value = ""
            DataGridView1(1, 19).Value = ""
            ' Rows 20 and 21 use mUnitForm10(1), which is "mm" or "inch".
            DataGridView1(1, 20).Value = "[" & mUnitForm10(1) & "]"
            DataGridView1(1, 21).Value = "[" & mUnitForm10(1) & "]"
            DataGridView1(1, 22).Value = ""
            DataGridView1(1, 23).Value = ""
            DataGridView1(1, 24).Value = ""
            ' Rows 25 and 28 share one resource for their unit, as do rows 27 and 30. This matches
            ' the repeated attribute ids in column 0.
            DataGridView1(1, 25).Value = My.Resources.ResourceManager.GetString("str" & 5004 + BASE)
            DataGridView1(1, 26).Value = ""
            DataGridView1(1, 27).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
            DataGridView1(1, 28).Value = My.Resources.ResourceManager.GetString("str" & 5004 + BASE)
            DataGridView1(1, 29).Value = ""
            DataGridView1(1, 30).Value = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
            ' The unit for the last row comes from getRangeKindUnit using the current
            ' gintRangeKind. It is evaluated each time the grid is built.
            DataGridView1(1, 31).Value = "[" & getRangeKindUnit(gintRangeKind) & "]"

        End With

    End Sub
    '-------------------------------------------------------------------------------
    '　　　プロジェクト名　：　DORVALIN
    '
    '　　　機能　：　各種データ設定の登録をする
    '
    '　　　返り値　：　なし
    '
    '-------------------------------------------------------------------------------
    '　　　履歴　：　97/07/26   Ver. 1
    '
    '-------------------------------------------------------------------------------

    Private Sub SubKadoJoho_Init()

        ' Fills only the first index of g_tDopKado, set to 1, for items 1 to 32. Each item gets
        ' the same resource ids and unit sources as grid row item-1. For example, item 8 pairs
        ' with grid row 7 and gets the temperature unit.
        g_tDopKado(1, 1).sKomoku = My.Resources.ResourceManager.GetString("str" & 600 + BASE)   '機種
        g_tDopKado(1, 1).sUnit = "[" & mUnitForm10(0) & "]"
        g_tDopKado(1, 2).sKomoku = My.Resources.ResourceManager.GetString("str" & 3550 + BASE)  'PIPET    
        g_tDopKado(1, 2).sUnit = "[" & mUnitForm10(3) & "]"
        g_tDopKado(1, 3).sKomoku = My.Resources.ResourceManager.GetString("str" & 2050 + BASE)  'WEDGEVEL 
        g_tDopKado(1, 3).sUnit = "[" & mUnitForm10(0) & "]"
        g_tDopKado(1, 4).sKomoku = My.Resources.ResourceManager.GetString("str" & 3560 + BASE)  'WEDGEANG
        g_tDopKado(1, 4).sUnit = "[" & mUnitForm10(3) & "]"
        g_tDopKado(1, 5).sKomoku = My.Resources.ResourceManager.GetString("str" & 1100 + BASE)  'LININGVEL
        g_tDopKado(1, 5).sUnit = "[" & mUnitForm10(0) & "]"
        g_tDopKado(1, 6).sKomoku = My.Resources.ResourceManager.GetString("str" & 3570 + BASE)  'LININGPA   
        g_tDopKado(1, 6).sUnit = "[" & mUnitForm10(3) & "]"
        g_tDopKado(1, 7).sKomoku = My.Resources.ResourceManager.GetString("str" & 2200 + BASE)  'PIPEVEL  
        g_tDopKado(1, 7).sUnit = "[" & mUnitForm10(0) & "]"
        g_tDopKado(1, 8).sKomoku = My.Resources.ResourceManager.GetString("str" & 590 + BASE)  '流体温
        ' As in the grid, the temperature unit is taken from getTempUnitString(gintTempUnit)
        ' rather than from mUnitForm10(2).
        g_tDopKado(1, 8).sUnit = "[" & getTempUnitString(gintTempUnit) & "]"
        g_tDopKado(1, 9).sKomoku = My.Resources.ResourceManager.GetString("str" & 3640 + BASE)  '流体密度
        g_tDopKado(1, 9).sUnit = "[" & mUnitForm10(3) & "]"
        ' Items 10 to 13 take their unit straight from resource text without brackets, the same as
        ' grid rows 9 to 12.
        g_tDopKado(1, 10).sKomoku = My.Resources.ResourceManager.GetString("str" & 1760 + BASE)
        g_tDopKado(1, 10).sUnit = My.Resources.ResourceManager.GetString("str" & 5006 + BASE)
        g_tDopKado(1, 11).sKomoku = My.Resources.ResourceManager.GetString("str" & 620 + BASE)
        g_tDopKado(1, 11).sUnit = My.Resources.ResourceManager.GetString("str" & 5005 + BASE)
        g_tDopKado(1, 12).sKomoku = My.Resources.ResourceManager.GetString("str" & 1400 + BASE)
        g_tDopKado(1, 12).sUnit = My.Resources.ResourceManager.GetString("str" & 110 + BASE)
        g_tDopKado(1, 13).sKomoku = My.Resources.ResourceManager.GetString("str" & 1300 + BASE)
        g_tDopKado(1, 13).sUnit = My.Resources.ResourceManager.GetString("str" & 40 + BASE)
        ' sUnit is not assigned for items 14 to 20, 27 and 30, so those entries keep whatever
        ' sUnit held before. The grid instead sets its matching rows to "".
        g_tDopKado(1, 14).sKomoku = My.Resources.ResourceManager.GetString("str" & 1740 + BASE)
        g_tDopKado(1, 15).sKomoku = My.Resources.ResourceManager.GetString("str" & 3720 + BASE)
        g_tDopKado(1, 16).sKomoku = My.Resources.ResourceManager.GetString("str" & 840 + BASE)
        g_tDopKado(1, 17).sKomoku = My.Resources.ResourceManager.GetString("str" & 1330 + BASE)
        g_tDopKado(1, 18).sKomoku = My.Resources.ResourceManager.GetString("str" & 1180 + BASE)
        g_tDopKado(1, 19).sKomoku = My.Resources.ResourceManager.GetString("str" & 3790 + BASE)
        g_tDopKado(1, 20).sKomoku = My.Resources.ResourceManager.GetString("str" & 3800 + BASE)
        g_tDopKado(1, 21).sKomoku = My.Resources.ResourceManager.GetString("str" & 3820 + BASE)
        ' Items 21 and 22 use the length unit, mm or inch, from mUnitForm10(1).
        g_tDopKado(1, 21).sUnit = "[" & mUnitForm10(1) & "]"
        g_tDopKado(1, 22).sKomoku = My.Resources.ResourceManager.GetString("str" & 3830 + BASE)
        g_tDopKado(1, 22).sUnit = "[" & mUnitForm10(1) & "]"
        g_tDopKado(1, 23).sKomoku = My.Resources.ResourceManager.GetString("str" & 3840 + BASE)
        ' Items 23 to 25 are set to an empty unit explicitly.
        g_tDopKado(1, 23).sUnit = ""
        g_tDopKado(1, 24).sKomoku = My.Resources.ResourceManager.GetString("str" & 3850 + BASE)
        g_tDopKado(1, 24).sUnit = ""
        g_tDopKado(1, 25).sKomoku = My.Resources.ResourceManager.GetString("str" & 3860 + BASE)
        g_tDopKado(1, 25).sUnit = ""
        ' The labels for items 26 to 31 are built the same way as grid rows 25 to 30: a 6601 or
        ' 6602 prefix, ":", and an attribute string.
        g_tDopKado(1, 26).sKomoku = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 970 + BASE) 'センサーモード
        g_tDopKado(1, 26).sUnit = My.Resources.ResourceManager.GetString("str" & 5004 + BASE)
        g_tDopKado(1, 27).sKomoku = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 2130 + BASE)  'データ長
        g_tDopKado(1, 28).sKomoku = My.Resources.ResourceManager.GetString("str" & 6601 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 1550 + BASE)  'サンプル数
        g_tDopKado(1, 28).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
        g_tDopKado(1, 29).sKomoku = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 970 + BASE) 'センサーモード
        g_tDopKado(1, 29).sUnit = My.Resources.ResourceManager.GetString("str" & 5004 + BASE)
        g_tDopKado(1, 30).sKomoku = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 2130 + BASE)  'データ長
        g_tDopKado(1, 31).sKomoku = My.Resources.ResourceManager.GetString("str" & 6602 + BASE) & ":" & My.Resources.ResourceManager.GetString("str" & 1550 + BASE)  'サンプル数
        g_tDopKado(1, 31).sUnit = My.Resources.ResourceManager.GetString("str" & 10 + BASE)
        g_tDopKado(1, 32).sKomoku = My.Resources.ResourceManager.GetString("str" & 6606 + BASE)
        ' get6Unit is called after the label of item 32 is set and before getRangeKindUnit is read
        ' for its unit. SubGrid_Init does not make this call before filling its matching row 31.
        Call get6Unit()
        g_tDopKado(1, 32).sUnit = "[" & getRangeKindUnit(gintRangeKind) & "]"

    End Sub

    '-------------------------------------------------------------------------------
    '　　　プロジェクト名　：　DORVALIN
    '
    '　　　機能　：　全てチェック時Itemのチェックを全てONにする。
    '　　　　　　　　　　全てチェック解除時Itemのチェックを全て解除する。
    '
    '　　　返り値　：　なし
    '
    '-------------------------------------------------------------------------------
    '　　　履歴　：　97/07/26   Ver. 1
    '
    '-------------------------------------------------------------------------------

    Private Sub chkCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCheck.CheckStateChanged

        ' Only Checked and Unchecked are handled. If chkCheck is Indeterminate, the item boxes are
        ' left as they are.
        Select Case chkCheck.CheckState
            Case System.Windows.Forms.CheckState.Checked
                ' Twenty-one item boxes are set here. The Unchecked branch below lists the same
                ' boxes, so a new item box must be added to both branches to keep them in step.
                Me.WedgeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.PipeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.SensorSendFCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.SampleFCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.SdCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.PrfCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.ChannelCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.RepeatPRFCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.chkJudgment.CheckState = System.Windows.Forms.CheckState.Checked
                Me.SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.PowerCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.LiningVelCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.FldVelCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.SensorCyclePulseCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.IntegralCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.PhaseCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.GainCheck.CheckState = System.Windows.Forms.CheckState.Checked
                Me.chkSensorMode.CheckState = System.Windows.Forms.CheckState.Checked
                Me.chkFluidTemp.CheckState = System.Windows.Forms.CheckState.Checked
                Me.chkSensorKind.CheckState = System.Windows.Forms.CheckState.Checked
            Case System.Windows.Forms.CheckState.Unchecked
                ' Same boxes in the same order as the Checked branch, all cleared.
                Me.WedgeVelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.PipeVelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.SensorSendFCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.SampleFCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.SdCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.PrfCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.ChannelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.RepeatPRFCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.chkJudgment.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.PowerCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.LiningVelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.FldVelCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.SensorCyclePulseCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.IntegralCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.PhaseCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.GainCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.chkSensorMode.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.chkFluidTemp.CheckState = System.Windows.Forms.CheckState.Unchecked
                Me.chkSensorKind.CheckState = System.Windows.Forms.CheckState.Unchecked
        End Select
    End Sub

    '-------------------------------------------------------------------------------
    '　　　プロジェクト名　：　DORVALIN
    '
    '　　　機能　：　単位を取得する
    '
    '　　　返り値　：　なし
    '
    '-------------------------------------------------------------------------------
    '　　　履歴　：　97/07/26   Ver. 1
    '
    '-------------------------------------------------------------------------------
    Private Sub SubGetUnitForm10(ByRef iFlag As Short, ByRef lFlag As Short)

        ' iFlag picks the velocity and length units: 0 gives m/s and mm, 1 gives ft/s and inch.
        ' lFlag picks the angle notation: 0 gives "°", 1 gives "deg". Both parameters are ByRef,
        ' but neither is changed here.
        If iFlag = 0 And lFlag = 0 Then
            mUnitForm10(0) = "m/s"
            mUnitForm10(1) = "mm"
            ' Index 2, the temperature unit, is set from gintTempUnit in every branch, whatever
            ' the flags are.
            mUnitForm10(2) = getTempUnitString(gintTempUnit)
            mUnitForm10(3) = "°"

        ElseIf iFlag = 0 And lFlag = 1 Then
            mUnitForm10(0) = "m/s"
            mUnitForm10(1) = "mm"
            mUnitForm10(2) = getTempUnitString(gintTempUnit)
            mUnitForm10(3) = "deg"

        ElseIf iFlag = 1 And lFlag = 0 Then
            ' With iFlag = 1 and lFlag = 0, the array becomes ft/s, inch, the temperature unit and
            ' "°".
            mUnitForm10(0) = "ft/s"
            mUnitForm10(1) = "inch"
            mUnitForm10(2) = getTempUnitString(gintTempUnit)
            mUnitForm10(3) = "°"

        ElseIf iFlag = 1 And lFlag = 1 Then
            mUnitForm10(0) = "ft/s"
            mUnitForm10(1) = "inch"
            mUnitForm10(2) = getTempUnitString(gintTempUnit)
            mUnitForm10(3) = "deg"

        Else
            'デフォルトはm/s⇒mm
            mUnitForm10(0) = "m/s"
            mUnitForm10(1) = "mm"
            mUnitForm10(2) = getTempUnitString(gintTempUnit)
            ' Any other pair of flag values falls back to metric units with "deg". For example,
            ' iFlag = 0 and lFlag = 2 gives m/s, mm and deg. That is the same as the (0, 1) case,
            ' not the (0, 0) case.
            mUnitForm10(3) = "deg"
        End If

    End Sub
End Class

' Prepares the site settings form when it loads. It reads the unit setting, then fills
' module-level tables in which slot 0 holds an entry count and the other slots hold resource
' strings. Each table is copied into its combo box, and every combo is left empty and disabled. It
' then writes the status-bar panels, builds two 16-row grids beside 32 option buttons, and selects
' the grid row of the stored site number. Control then passes in order to SetteiHannei,
' Set_Site_Change and C03_SITESET_FrmInit, and fonts are applied last.
Option Strict Off
Option Explicit On
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form
#Region "frmSiteSetting_Load"
    ''' <summary>
    ''' Runs on the form's Load event. Every list, status panel and grid row below is built here, so
    ''' the later calls at the end of this method find them already in place.
    ''' </summary>
    Private Sub frmSiteSetting_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        '------------------------------------------------------------------------------
        '   フォームの読み込み処理
        '------------------------------------------------------------------------------
        Dim Index As Integer

        '単位系ﾌﾗｸﾞの取得(SI or 重量SI)
        Call SubGetUnit(UNIT_FLAG)

        '-----読み込み設定テーブルの表示データをメモリへ設定
        '配管材質
        fm1_Vel_Tab(0) = "13"
        ' Slot 0 of each table holds its entry count as text, and slots 1 to that count hold the
        ' display strings. The fill loops further down take slot 0 as their upper bound, so adding
        ' or removing an entry means changing both the count and the slots. Each string is looked
        ' up under the key "str" followed by BASE plus a fixed number, so BASE shifts every lookup
        ' below to another block of keys.
        fm1_Vel_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2760))
        fm1_Vel_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2770))
        fm1_Vel_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2780))
        fm1_Vel_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2790))
        fm1_Vel_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2800))
        fm1_Vel_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2810))
        fm1_Vel_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2820))
        fm1_Vel_Tab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2830))
        fm1_Vel_Tab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2840))
        fm1_Vel_Tab(10) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2850))
        fm1_Vel_Tab(11) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2860))
        ' Key 2861 breaks the step of 10 used above it. The order of this listing, not the key
        ' order, decides where each item lands in the combo.
        fm1_Vel_Tab(12) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2861))
        ' The last piping slot shares key BASE + 5200 with the last slots of the lining and fluid
        ' tables below, so that one resource appears at the end of all three lists.
        fm1_Vel_Tab(13) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200))

        'ライニング材質
        fm1_Rng_Tab(0) = "8"
        fm1_Rng_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2890))
        fm1_Rng_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2900))
        fm1_Rng_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2910))
        fm1_Rng_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2920))
        fm1_Rng_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2930))
        fm1_Rng_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2940))
        ' Key 4460 sits outside the 2890 to 2940 run, yet slot 7 still shows as combo index 6,
        ' because combo positions follow table slots.
        fm1_Rng_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 4460))
        fm1_Rng_Tab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200))

        '流体種類
        fm1_Hdr_Tab(0) = "17"
        fm1_Hdr_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2950))
        fm1_Hdr_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2960))
        fm1_Hdr_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2970))
        fm1_Hdr_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2980))
        fm1_Hdr_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2990))
        fm1_Hdr_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3000))
        fm1_Hdr_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3010))
        fm1_Hdr_Tab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3020))
        fm1_Hdr_Tab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3030))
        fm1_Hdr_Tab(10) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3040))
        fm1_Hdr_Tab(11) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3050))
        fm1_Hdr_Tab(12) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3060))
        fm1_Hdr_Tab(13) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3070))
        fm1_Hdr_Tab(14) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3080))
        fm1_Hdr_Tab(15) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3090))
        fm1_Hdr_Tab(16) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3100))
        fm1_Hdr_Tab(17) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5200))

        'センサーマウント
        fm1_Set_Tab(0) = "2"
        ' Only two mount entries, matching the count "2" in slot 0.
        fm1_Set_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3140))
        fm1_Set_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3150))

        '変換器供給電圧
        fm1_Vlt_Tab(0) = "4"
        ' Voltage entries are literal text rather than resource lookups, so they read the same
        ' whatever BASE is.
        fm1_Vlt_Tab(1) = "20"
        fm1_Vlt_Tab(2) = "40"
        fm1_Vlt_Tab(3) = "80"
        fm1_Vlt_Tab(4) = "160"

        'センサ種類
        ''The sensor kind
        fm1_Ssr_Tab(0) = "17"
        ' When g_strUF equals "D219", the sensor entries come from keys 8000 to 8160 in steps of
        ' 10 with no BASE added, so this branch reads the same keys for any BASE. Both branches
        ' fill slots 1 to 17, matching the count of 17 set just before.
        If g_strUF = "D219" Then
            'D219のセンサノズル指定対応用
            fm1_Ssr_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(8000))
            fm1_Ssr_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(8010))
            fm1_Ssr_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(8020))
            fm1_Ssr_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(8030))
            fm1_Ssr_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(8040))
            fm1_Ssr_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(8050))
            fm1_Ssr_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(8060))
            fm1_Ssr_Tab(8) = My.Resources.ResourceManager.GetString("str" & CStr(8070))
            fm1_Ssr_Tab(9) = My.Resources.ResourceManager.GetString("str" & CStr(8080))
            fm1_Ssr_Tab(10) = My.Resources.ResourceManager.GetString("str" & CStr(8090))
            fm1_Ssr_Tab(11) = My.Resources.ResourceManager.GetString("str" & CStr(8100))
            fm1_Ssr_Tab(12) = My.Resources.ResourceManager.GetString("str" & CStr(8110))
            fm1_Ssr_Tab(13) = My.Resources.ResourceManager.GetString("str" & CStr(8120))
            fm1_Ssr_Tab(14) = My.Resources.ResourceManager.GetString("str" & CStr(8130))
            fm1_Ssr_Tab(15) = My.Resources.ResourceManager.GetString("str" & CStr(8140))
            fm1_Ssr_Tab(16) = My.Resources.ResourceManager.GetString("str" & CStr(8150))
            fm1_Ssr_Tab(17) = My.Resources.ResourceManager.GetString("str" & CStr(8160))
        Else
            ' Keys here are not in ascending order (5201, 5202, 5215, 5216, ...), so combo
            ' position follows this listing. For example, combo item 2 is slot 3, key BASE + 5215.
            fm1_Ssr_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5201))
            fm1_Ssr_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5202))
            fm1_Ssr_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5215))
            fm1_Ssr_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5216))
            fm1_Ssr_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5217))
            fm1_Ssr_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5206))
            fm1_Ssr_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5207))
            fm1_Ssr_Tab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5218))
            fm1_Ssr_Tab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5221))
            fm1_Ssr_Tab(10) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5222))
            fm1_Ssr_Tab(11) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5208))
            fm1_Ssr_Tab(12) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5219))
            fm1_Ssr_Tab(13) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5220))
            fm1_Ssr_Tab(14) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5209))
            fm1_Ssr_Tab(15) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5210))
            fm1_Ssr_Tab(16) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5211))
            fm1_Ssr_Tab(17) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5212))
        End If

        '-----流量単位
        ''The flow rate unit
        fm6_RyuUnit_MTab(0) = "18"
        ' The M flow-rate table takes keys BASE + 5600 to 5617, one per slot, for its 18 entries.
        fm6_RyuUnit_MTab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5600))
        fm6_RyuUnit_MTab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5601))
        fm6_RyuUnit_MTab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5602))
        fm6_RyuUnit_MTab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5603))
        fm6_RyuUnit_MTab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5604))
        fm6_RyuUnit_MTab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5605))
        fm6_RyuUnit_MTab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5606))
        fm6_RyuUnit_MTab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5607))
        fm6_RyuUnit_MTab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5608))
        fm6_RyuUnit_MTab(10) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5609))
        fm6_RyuUnit_MTab(11) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5610))
        fm6_RyuUnit_MTab(12) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5611))
        fm6_RyuUnit_MTab(13) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5612))
        fm6_RyuUnit_MTab(14) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5613))
        fm6_RyuUnit_MTab(15) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5614))
        fm6_RyuUnit_MTab(16) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5615))
        fm6_RyuUnit_MTab(17) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5616))
        fm6_RyuUnit_MTab(18) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5617))

        ''The flow rate unit
        fm6_RyuUnit_ITab(0) = "18"
        fm6_RyuUnit_ITab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5624))
        fm6_RyuUnit_ITab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5625))
        fm6_RyuUnit_ITab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5626))
        fm6_RyuUnit_ITab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5627))
        fm6_RyuUnit_ITab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5628))
        fm6_RyuUnit_ITab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5629))
        fm6_RyuUnit_ITab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5618))
        fm6_RyuUnit_ITab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5619))
        fm6_RyuUnit_ITab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5620))
        fm6_RyuUnit_ITab(10) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5621))
        fm6_RyuUnit_ITab(11) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5622))
        fm6_RyuUnit_ITab(12) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5623))
        fm6_RyuUnit_ITab(13) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5612))
        fm6_RyuUnit_ITab(14) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5613))
        fm6_RyuUnit_ITab(15) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5614))
        fm6_RyuUnit_ITab(16) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5615))
        fm6_RyuUnit_ITab(17) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5616))
        fm6_RyuUnit_ITab(18) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5617))
        ' -----流量積算単位
        '      The flow integrating unit
        fm6_RyuSeki_MTab(0) = "8"
        ' The M integrating-unit table has 8 entries on keys BASE + 5630 to 5637.
        fm6_RyuSeki_MTab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5630))
        fm6_RyuSeki_MTab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5631))
        fm6_RyuSeki_MTab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5632))
        fm6_RyuSeki_MTab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5633))
        fm6_RyuSeki_MTab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5634))
        fm6_RyuSeki_MTab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5635))
        fm6_RyuSeki_MTab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5636))
        fm6_RyuSeki_MTab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5637))
        ' This table counts 9 entries, one more than the M table, so the integrating-unit combo's
        ' length depends on UNIT_FLAG. Its slots 6 to 8 reuse keys 5635 to 5637 from the M table.
        fm6_RyuSeki_ITab(0) = "9"
        '   The flow integrating unit
        fm6_RyuSeki_ITab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5641))
        fm6_RyuSeki_ITab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5642))
        fm6_RyuSeki_ITab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5638))
        fm6_RyuSeki_ITab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5639))
        fm6_RyuSeki_ITab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5640))
        fm6_RyuSeki_ITab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5635))
        fm6_RyuSeki_ITab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5636))
        fm6_RyuSeki_ITab(8) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5637))
        fm6_RyuSeki_ITab(9) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5643))


        ' -----温度単位
        ''The temp unit
        fm6_Temp_MTab(0) = "2"
        fm6_Temp_MTab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5644))
        fm6_Temp_MTab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
        fm6_Temp_ITab(0) = "2"

        '  The temp unit
        fm6_Temp_ITab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5646))
        fm6_Temp_ITab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5645))
        ' -----熱量単位
        ''The calorie unit
        fm6_Netsuryo_Tab(0) = "7"
        ' The heat-unit and heat-integrating tables have no M/I split, so one table serves either
        ' unit setting. Each holds seven entries.
        fm6_Netsuryo_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5647))
        fm6_Netsuryo_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5648))
        fm6_Netsuryo_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5685))
        fm6_Netsuryo_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5686))
        fm6_Netsuryo_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5687))
        fm6_Netsuryo_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5691))
        fm6_Netsuryo_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5692))

        ' -----熱量積算単位
        ''The calorie unit
        fm6_NetsuSeki_Tab(0) = "7"
        fm6_NetsuSeki_Tab(1) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5651))
        fm6_NetsuSeki_Tab(2) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5652))
        fm6_NetsuSeki_Tab(3) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5688))
        fm6_NetsuSeki_Tab(4) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5689))
        fm6_NetsuSeki_Tab(5) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5690))
        fm6_NetsuSeki_Tab(6) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5693))
        fm6_NetsuSeki_Tab(7) = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5694))

        ' ----- 配管材質 -----
        '(The piping material)
        PIPE_MATERIALCombo.Items.Clear()
        ' Assigning the text count to fmSite_max_Cnt relies on Option Strict Off to turn "13" into
        ' a number. The loop then adds slots 1 to 13, so combo index i shows table slot i + 1; for
        ' example, index 0 shows fm1_Vel_Tab(1).
        fmSite_max_Cnt = fm1_Vel_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            PIPE_MATERIALCombo.Items.Add((fm1_Vel_Tab(fmSite_Num)))
        Next fmSite_Num
        ' SelectedIndex -1 leaves the box with no choice, and Enabled False blocks input. Every
        ' list below ends with the same two steps.
        PIPE_MATERIALCombo.SelectedIndex = -1
        PIPE_MATERIALCombo.Enabled = False
        ' TRANS_FREQUENCY is disabled together with the piping list, as LINING_S_V is with the
        ' lining list and FLUID_S_V with the fluid list.
        TRANS_FREQUENCY.Enabled = False

        ' ----- ライニング材質 -----
        '(The lining material)
        LINING_MATERIALCombo.Items.Clear()
        fmSite_max_Cnt = fm1_Rng_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            LINING_MATERIALCombo.Items.Add((fm1_Rng_Tab(fmSite_Num)))
        Next fmSite_Num
        LINING_MATERIALCombo.SelectedIndex = -1
        LINING_MATERIALCombo.Enabled = False
        LINING_S_V.Enabled = False

        ' ----- 流体種類 -----
        '(The fluid type)
        KIND_OF_FLUIDCombo.Items.Clear()
        fmSite_max_Cnt = fm1_Hdr_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            KIND_OF_FLUIDCombo.Items.Add((fm1_Hdr_Tab(fmSite_Num)))
        Next fmSite_Num
        KIND_OF_FLUIDCombo.SelectedIndex = -1
        KIND_OF_FLUIDCombo.Enabled = False
        FLUID_S_V.Enabled = False

        ' ----- センサーマウント -----
        '(The sensor mount)
        SENSOR_MOUNTCombo.Items.Clear()
        fmSite_max_Cnt = fm1_Set_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            SENSOR_MOUNTCombo.Items.Add((fm1_Set_Tab(fmSite_Num)))
        Next fmSite_Num
        SENSOR_MOUNTCombo.SelectedIndex = -1
        SENSOR_MOUNTCombo.Enabled = False
        '----- 変換器供給電圧 -----
        '(The trans supply voltage)
        TRANS_VOLTAGECombo.Items.Clear()
        fmSite_max_Cnt = fm1_Vlt_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            TRANS_VOLTAGECombo.Items.Add((fm1_Vlt_Tab(fmSite_Num)))
        Next fmSite_Num
        TRANS_VOLTAGECombo.SelectedIndex = -1
        TRANS_VOLTAGECombo.Enabled = False

        ''(1)センサ種類
        ''The sensor kind
        SENSOR_TYPECombo.Items.Clear()
        ' The count read here is 17 in either branch above, so the sensor combo always gets 17
        ' items.
        fmSite_max_Cnt = fm1_Ssr_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            SENSOR_TYPECombo.Items.Add((fm1_Ssr_Tab(fmSite_Num)))
        Next fmSite_Num
        SENSOR_TYPECombo.SelectedIndex = -1
        SENSOR_TYPECombo.Enabled = False


        '----- 流量計算単位 -----
        '(The flow rate unit)
        cmbRyuryoUnit.Items.Clear()
        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_RyuUnit_MTab(0)
        Else
            fmSite_max_Cnt = fm6_RyuUnit_ITab(0)
        End If

        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then    'SI単位系
                cmbRyuryoUnit.Items.Add((fm6_RyuUnit_MTab(fmSite_Num)))
            Else
                cmbRyuryoUnit.Items.Add((fm6_RyuUnit_ITab(fmSite_Num)))
            End If
        Next fmSite_Num
        cmbRyuryoUnit.SelectedIndex = -1
        cmbRyuryoUnit.Enabled = False
        '    3.3.2   流量計算単位積算
        cmbRyuryoSekisan.Items.Clear()
        ' With flag 0 this list gets 8 items, and otherwise 9.
        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_RyuSeki_MTab(0)
        Else
            fmSite_max_Cnt = fm6_RyuSeki_ITab(0)
        End If
        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then
                cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_MTab(fmSite_Num)))
            Else
                cmbRyuryoSekisan.Items.Add((fm6_RyuSeki_ITab(fmSite_Num)))
            End If
        Next fmSite_Num
        cmbRyuryoSekisan.SelectedIndex = -1
        cmbRyuryoSekisan.Enabled = False

        ' ----- 温度単位 -----
        '(The temp unit)
        cmbTemp.Items.Clear()

        If UNIT_FLAG = 0 Then
            fmSite_max_Cnt = fm6_Temp_MTab(0)
        Else
            fmSite_max_Cnt = fm6_Temp_ITab(0)
        End If
        For fmSite_Num = 1 To fmSite_max_Cnt
            If UNIT_FLAG = 0 Then
                cmbTemp.Items.Add((fm6_Temp_MTab(fmSite_Num)))
            Else
                cmbTemp.Items.Add((fm6_Temp_ITab(fmSite_Num)))
            End If
        Next fmSite_Num
        cmbTemp.SelectedIndex = -1
        cmbTemp.Enabled = False

        ' ----- 熱量単位 -----
        '(The calorie unit)
        cmbNetsuRyuryo.Items.Clear()
        ' The heat lists are filled without testing UNIT_FLAG.
        fmSite_max_Cnt = fm6_Netsuryo_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            cmbNetsuRyuryo.Items.Add((fm6_Netsuryo_Tab(fmSite_Num)))
        Next fmSite_Num
        cmbNetsuRyuryo.SelectedIndex = -1
        cmbNetsuRyuryo.Enabled = False

        '3.8.2     熱量積算単位
        cmbNetsuSekisan.Items.Clear()
        fmSite_max_Cnt = fm6_NetsuSeki_Tab(0)
        For fmSite_Num = 1 To fmSite_max_Cnt
            cmbNetsuSekisan.Items.Add((fm6_NetsuSeki_Tab(fmSite_Num)))
        Next fmSite_Num
        cmbNetsuSekisan.SelectedIndex = -1
        cmbNetsuSekisan.Enabled = False


        '------------------------------------------------------------------------------
        '   ステータスバーのパネルへセットする
        '------------------------------------------------------------------------------
        ''Require the mode display to the "under input"

        StatusBar2.Items.Item(1).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 7500))

        ' Panel 2 text is picked by LANG_FLAG 0 to 5. Any other value matches no case and leaves
        ' the panel's text as it was.
        Select Case (LANG_FLAG)
            Case 0     '日本語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2280))
            Case 1     'アメリカ英語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 3890))
            Case 2      '中国語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2290))
            Case 3      'ドイツ語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2300))
            Case 4       'フランス語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2310))
            Case 5       'イタリア語
                StatusBar2.Items.Item(2).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2285))
        End Select

        ''To the panel of the status bar

        If (UNIT_FLAG = 0) Then
            ' Panel 3 follows the same 0 / non-zero test of UNIT_FLAG that chose the unit tables
            ' above.
            StatusBar2.Items.Item(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2260))
        Else
            StatusBar2.Items.Item(3).Text = My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2270))
        End If

        ' Panel 4 shows gstrTime as stored, with no formatting here.
        StatusBar2.Items.Item(4).Text = gstrTime

        ' dg is a second name for DataGridView1, so rows added through either name land in the
        ' same grid.
        Dim dg As DataGridView = DataGridView1

        'クリア
        dg.Rows.Clear()
        ' After Clear, this Add and the 15 that follow give exactly 16 rows, indexed 0 to 15. The
        ' selection loop and the site-number mapping further down rely on that count.
        dg.Rows.Add()

        'ラジオボタンの位置を変更する
        Option1.Location = New System.Drawing.Point(40, 56)
        DataGridView1.Rows.Add()

        'ラジオボタンの位置を変更する
        Option2.Location = New System.Drawing.Point(40, 72)
        DataGridView1.Rows.Add()

        'ラジオボタンの位置を変更する
        Option3.Location = New System.Drawing.Point(40, 88)
        DataGridView1.Rows.Add()

        'ラジオボタンの位置を変更する
        Option4.Location = New System.Drawing.Point(40, 104)
        DataGridView1.Rows.Add()

        'ラジオボタンの位置を変更する
        Option5.Location = New System.Drawing.Point(40, 120)
        DataGridView1.Rows.Add()

        ' Each option button sits 16 px below the previous one, from y 56 to y 296. Option1 sits
        ' beside row 0 and Option16 beside row 15.
        Option6.Location = New System.Drawing.Point(40, 136)
        DataGridView1.Rows.Add()
        Option7.Location = New System.Drawing.Point(40, 152)
        DataGridView1.Rows.Add()
        Option8.Location = New System.Drawing.Point(40, 168)
        DataGridView1.Rows.Add()
        Option9.Location = New System.Drawing.Point(40, 184)
        DataGridView1.Rows.Add()
        Option10.Location = New System.Drawing.Point(40, 200)
        DataGridView1.Rows.Add()
        Option11.Location = New System.Drawing.Point(40, 216)
        DataGridView1.Rows.Add()
        Option12.Location = New System.Drawing.Point(40, 232)
        DataGridView1.Rows.Add()
        Option13.Location = New System.Drawing.Point(40, 248)
        DataGridView1.Rows.Add()
        Option14.Location = New System.Drawing.Point(40, 264)
        DataGridView1.Rows.Add()
        Option15.Location = New System.Drawing.Point(40, 280)
        ' Row 15 of each grid is added after Option16 and Option32 (the grids keep no new-row line
        ' at the end, whose cells do not hold a value under Mono).
        Option16.Location = New System.Drawing.Point(40, 296)
        DataGridView1.Rows.Add()

        '    １桁目のセルの幅を設定
        dg.Columns(0).Width = 120
        '    ２桁目のセルの幅を設定
        dg.Columns(1).Width = 130

        ' Setting dg to Nothing drops only this local name; DataGridView1 keeps its rows.
        dg = Nothing

        '----- 左欄 -----
        ''The left column

        dg = DataGridView2

        'クリア
        dg.Rows.Clear()

        ' The second grid repeats the pattern at x 325 for Option17 to Option32. Its 16 Adds in
        ' all give rows 0 to 15, one beside each button.
        dg.Rows.Add()
        Option17.Location = New System.Drawing.Point(325, 56)
        DataGridView2.Rows.Add()
        Option18.Location = New System.Drawing.Point(325, 72)
        DataGridView2.Rows.Add()
        Option19.Location = New System.Drawing.Point(325, 88)
        DataGridView2.Rows.Add()
        Option20.Location = New System.Drawing.Point(325, 104)
        DataGridView2.Rows.Add()
        Option21.Location = New System.Drawing.Point(325, 120)
        DataGridView2.Rows.Add()
        Option22.Location = New System.Drawing.Point(325, 136)
        DataGridView2.Rows.Add()
        Option23.Location = New System.Drawing.Point(325, 152)
        DataGridView2.Rows.Add()
        Option24.Location = New System.Drawing.Point(325, 168)
        DataGridView2.Rows.Add()
        Option25.Location = New System.Drawing.Point(325, 184)
        DataGridView2.Rows.Add()
        Option26.Location = New System.Drawing.Point(325, 200)
        DataGridView2.Rows.Add()
        Option27.Location = New System.Drawing.Point(325, 216)
        DataGridView2.Rows.Add()
        Option28.Location = New System.Drawing.Point(325, 232)
        DataGridView2.Rows.Add()
        Option29.Location = New System.Drawing.Point(325, 248)
        DataGridView2.Rows.Add()
        Option30.Location = New System.Drawing.Point(325, 264)
        DataGridView2.Rows.Add()
        Option31.Location = New System.Drawing.Point(325, 280)
        Option32.Location = New System.Drawing.Point(325, 296)
        DataGridView2.Rows.Add()

        '１桁目のセルの幅を設定
        ''Set width of cell of 1 column
        dg.Columns(0).Width = 120
        '２桁目のセルの幅を設定
        ''Set width of cell of 2 column
        dg.Columns(1).Width = 130

        ' Setting dg to Nothing again drops only the local name; DataGridView2 keeps its rows.
        dg = Nothing
        ' Called only after every unit list above has been filled, so any of them it reads already
        ' holds its items.
        SetteiHannei()    '流量単位を選択した単位に設定する()
        '----- 情報の設定 -----
        SSTab1.SelectedIndex = 0

        ' w_Temp only decides between the two branches below: empty text means no site number is
        ' stored.
        Dim w_Temp As String = IIf(gtSiteSetting.Site_Number.sData = "", "", gtSiteSetting.Site_Number.sData)

        If w_Temp = "" Then
            ' With no stored number the site defaults to 1. Here only row 0 of DataGridView2 is
            ' deselected, and the other rows keep whatever selection the grids already had.
            G_Site_Num = 1
            DataGridView2.Rows(0).Selected = False      'リスト初期化
        Else
            ' CInt turns the stored text into the site number. Empty text was already excluded by
            ' the test above, so the 0 inside IIf is not reached here. Text that is not a number
            ' makes CInt throw.
            G_Site_Num = CInt(IIf(gtSiteSetting.Site_Number.sData = "", 0, gtSiteSetting.Site_Number.sData))
            '左エリアの初期化
            For Index = 0 To 15
                ' Both grids are deselected first, so after this branch exactly one row is
                ' selected across the two lists. The bound of 15 needs the 16 rows added above.
                DataGridView1.Rows(Index).Selected = False
                DataGridView2.Rows(Index).Selected = False
            Next Index


            ' Sites 1 to 16 map to the first grid as row = number - 1. Any other number is taken
            ' as 17 to 32 in the second grid as row = number - 17, so site 20 selects row 3 of
            ' DataGridView2.
            If G_Site_Num > 0 And G_Site_Num <= 16 Then
                DataGridView1.Rows(G_Site_Num - 1).Selected = True
            Else
                DataGridView2.Rows(G_Site_Num - 17).Selected = True
            End If
        End If

        ' Called only after G_Site_Num and the row selection are set, so it sees the site chosen
        ' above.
        Call Set_Site_Change()

        ' Continue_Read is set to False before the display is initialized by the next call.
        Continue_Read = False

        'コメント:データの表示をイニシャライズし、マスク操作を行う
        Call C03_SITESET_FrmInit()

        '---------- フォントの設定 ----------
        Font_Set(Me.Controls)
        ' The site lists keep their 16 px rows beside the option buttons, so their cells take a 7 pt font: a line of
        ' text is only drawn (under Mono) where it fits whole.
        DataGridView1.DefaultCellStyle.Font = New Font(DataGridView1.DefaultCellStyle.Font.FontFamily, 7.0!)
        ' These lines come after Font_Set, so whatever font Font_Set gives the grids, their cells
        ' end at 7 pt. Moving them above Font_Set could let it replace that size.
        DataGridView2.DefaultCellStyle.Font = New Font(DataGridView2.DefaultCellStyle.Font.FontFamily, 7.0!)

        'コントロールボックス消去
        Me.ControlBox = False
    End Sub
#End Region
End Class

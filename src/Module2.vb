' Holds the program-wide display state for the settings and status screens, and maps a small index
' to a localized resource string. Nearly every screen structure is a set of DATA_UNIT value/unit
' string pairs, sometimes nested several levels deep. Each screen gets one Public module-level
' instance, so any form can read or write the same data. The arrays inside TYPE_RAS_SYUSYU_KOMOKU
' and TYPE_SITESETTING_DISP, and the fonts in TYPE_FONT_SET_DISP, stay Nothing until that
' instance's Initialize is called. Their Initialize calls must therefore come before any element
' or font is used.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic

''' <summary>
''' Module members are implicitly Shared, so every global below has exactly one instance for the
''' whole program and can be used without qualifying it by Module2.
''' </summary>
Module Module2
    Public Structure TYPE_RAS_SYUSYU_KOMOKU '-EQO100-EQO1030
        ''' <summary>
        ''' VBFixedArray(20) only records the bounds 0 to 20 (21 elements) for the VB file I/O
        ''' functions. It does not allocate anything, so sKomoku is Nothing until Initialize runs.
        ''' </summary>
        <VBFixedArray(20)> Public sKomoku() As String

        Public Sub Initialize()
            ' A structure cannot give an array field an initializer, so this ReDim is what
            ' allocates the 21 slots. Every slot starts as Nothing, and calling Initialize again
            ' discards any strings already stored.
            ReDim sKomoku(20)
        End Sub
    End Structure

    ''' <summary>
    ''' Groups one Font per kind of control or UI area, so a form can apply a whole font set from
    ''' the single Font_Set_Disp global.
    ''' </summary>
    Public Structure TYPE_FONT_SET_DISP 'EQO1030
        Public Fnt_CommandButton As Font
        Public Fnt_Frame As Font
        Public Fnt_CheckBox As Font
        Public Fnt_CheckBox2 As Font
        Public Fnt_Label As Font
        Public Fnt_Label_l As Font
        Public Fnt_Label_l2 As Font
        Public Fnt_OptionButton As Font
        Public Fnt_SSTab As Font
        Public Fnt_TextBox As Font
        Public Fnt_ComboBox As Font
        Public Fnt_ListBox As Font
        Public Fnt_MSFlexGrid As Font
        Public Fnt_Menu As Font
        Public Fnt_Status As Font

        ''' <summary>
        ''' Gives each field its own clone of Control.DefaultFont, so all fifteen start identical
        ''' but are separate objects. Disposing or replacing one leaves DefaultFont and the others
        ''' untouched. Font objects are immutable, so changing a size or style means assigning a new
        ''' Font to the field.
        ''' </summary>
        Public Sub Initialize()
            'EQO1030    ADD_START
            Fnt_CommandButton = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Frame = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_CheckBox = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_CheckBox2 = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Label = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Label_l = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Label_l2 = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_OptionButton = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_SSTab = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_TextBox = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_ComboBox = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_ListBox = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_MSFlexGrid = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Menu = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            Fnt_Status = CType(System.Windows.Forms.Control.DefaultFont.Clone(), System.Drawing.Font)
            'EQO1030    ADD_END
        End Sub
    End Structure

    ''' <summary>
    ''' Same shape as DATA_UNIT with an extra sAuto_Manual string. It is used only for the items in
    ''' TYPE_DOP_SYOSAI_DISP and for Trigger_Level in TYPE_DPN_SYOSAI.
    ''' </summary>
    Structure AT_DATA_UNIT 'EQO1030
        Dim sAuto_Manual As String
        Dim sData As String
        Dim sUnit As String
    End Structure

    'EQO1030    ADD_START
    Structure DATA_UNIT
        ''' <summary>
        ''' The building block of every screen structure: a displayed value and its unit, both plain
        ''' strings. In a freshly declared structure both are Nothing, not "". The VB = operator
        ''' treats Nothing and "" as equal, but .Length or other String methods on an unset field
        ''' will throw.
        ''' </summary>
        Dim sData As String
        Dim sUnit As String
    End Structure

    ''' <summary>
    ''' A pair of strings, embedded as g_sAnalog in the system settings and as tDenryuKouseiValue in
    ''' the maintenance display.
    ''' </summary>
    Structure TYPE_ANALOG
        Dim s04mA As String
        Dim s20mA As String
    End Structure
    'EQO1030    ADD_END

    Structure TYPE_GAIN
        ''' <summary>
        ''' Three strings, reused for Gain on the Doppler detail screen and for Win_Time and
        ''' AGC_Gain in TYPE_DPN_SYOSAI.
        ''' </summary>
        Dim sAuto_Manual As String
        Dim sStart As String
        Dim sEnd As String
    End Structure

    Structure TYPE_KADO
        Dim sKomoku As String
        Dim sData As String
        Dim sUnit As String
    End Structure

    ''' <summary>
    ''' Embedded in both TYPE_SECHI_SETTEI_DISP and TYPE_SITESETTING_DISP. Because structures are
    ''' value types, assigning one Haikan_Siyo to the other copies all twelve pairs rather than
    ''' linking them, so later edits to one are not seen in the other.
    ''' </summary>
    Structure TYPE_HIKAN
        Dim Toritsuke_Sunpou As DATA_UNIT
        Dim Toritsuke_Sunpou2 As DATA_UNIT
        Dim Gaikei_Sunpou As DATA_UNIT
        Dim Haikan_Zaisitsu As DATA_UNIT
        Dim Haikan_Atsusa As DATA_UNIT
        Dim Haikan_Onsoku As DATA_UNIT
        Dim Raining_Zaisitsu As DATA_UNIT
        Dim Raining_Atsusa As DATA_UNIT
        Dim Raining_Onsoku As DATA_UNIT
        Dim Ryutai_Syurui As DATA_UNIT
        Dim Ryutai_Onsoku As DATA_UNIT
        Dim Donensei_Keisu As DATA_UNIT
    End Structure

    Structure TYPE_H_SYSTEM
        Dim Sokutei_Hosiki As DATA_UNIT
        Dim Sensor_Toritsuke As DATA_UNIT
        Dim Sokusen As DATA_UNIT
        Dim Analog As DATA_UNIT
        Dim Sosin_Denatsu As DATA_UNIT
    End Structure

    Structure TYPE_SENSOR
        Dim Sensor_Syurui As DATA_UNIT
        Dim Plate As DATA_UNIT
        Dim Sokusen_1F As DATA_UNIT
        Dim Sokusen_1R As DATA_UNIT
        Dim Sokusen_2F As DATA_UNIT
        Dim Sokusen_2R As DATA_UNIT
        Dim Sokusen_1P As DATA_UNIT
        Dim Sokusen_2P As DATA_UNIT
        Dim Sokusen_1F_PL As DATA_UNIT
        Dim Sokusen_1R_PL As DATA_UNIT
        Dim Sokusen_2F_PL As DATA_UNIT
        Dim Sokusen_2R_PL As DATA_UNIT
    End Structure

    ''' <summary>
    ''' Composite of three nested structures. A chained write such as
    ''' gtSechi_Settei_Disp.Haikan_Siyo.Haikan_Zaisitsu.sData = x updates the global in place.
    ''' Passing a nested part ByVal, or taking it into a local variable, edits only a copy.
    ''' </summary>
    Structure TYPE_SECHI_SETTEI_DISP
        Dim Haikan_Siyo As TYPE_HIKAN
        Dim System_Siyo As TYPE_H_SYSTEM
        Dim Sensor_Siyo As TYPE_SENSOR
    End Structure

    Structure TYPE_RENJI
        Dim Unit As DATA_UNIT
        Dim Type As DATA_UNIT
        Dim FullScale As DATA_UNIT
        Dim FullScale1 As DATA_UNIT
        Dim FullScale2 As DATA_UNIT
        Dim Hiterisisu As DATA_UNIT
        Dim Syutsu_Jogen As DATA_UNIT
        Dim Syutsu_Kagen As DATA_UNIT
        Dim Burnout As DATA_UNIT
        Dim BURNOUT_TIMER As DATA_UNIT
        Dim RateLimit As DATA_UNIT
        Dim RateLimit_Timer As DATA_UNIT
        Dim Spec As DATA_UNIT
    End Structure

    Structure TYPE_SWITCH
        Dim Jogen_Ryuryo As DATA_UNIT
        Dim Kagen_Ryuryo As DATA_UNIT
        Dim Hisuterisisu As DATA_UNIT
    End Structure

    Structure TYPE_INPUT_RANGE
        Dim CH1_BaseScale As DATA_UNIT
        Dim CH1_FullScale As DATA_UNIT
        Dim CH2_BaseScale As DATA_UNIT
        Dim CH2_FullScale As DATA_UNIT
    End Structure

    ''' <summary>
    ''' Composite of the range, switch and input-range groups. As with the other composites, nested
    ''' fields must be written through the global variable for the change to stick.
    ''' </summary>
    Structure TYPE_RENGE_SETTEI_DISP
        Dim Renji As TYPE_RENJI
        Dim JK_Switch As TYPE_SWITCH
        Dim InputRange As TYPE_INPUT_RANGE
    End Structure

    Structure TYPE_SEKISAN_SETTEI_DISP
        Dim Mode As DATA_UNIT
        Dim Unit As DATA_UNIT
        Dim Teisu As DATA_UNIT
        Dim F_Priset As DATA_UNIT
        Dim F_Switch As DATA_UNIT
        Dim R_Priset As DATA_UNIT
        Dim R_Switch As DATA_UNIT
        Dim Burnout As DATA_UNIT
        Dim BURNOUT_TIMER As DATA_UNIT
        Dim Palse_Haba1 As DATA_UNIT
        Dim Palse_Haba2 As DATA_UNIT
        Dim Quick_Time As DATA_UNIT
        Dim Start_Time As DATA_UNIT
        Dim End_Time As DATA_UNIT
        Dim Kaisi_Teisi As DATA_UNIT
    End Structure

    Structure TYPE_STATUS_SETTEI_DISP
        ''' <summary>
        ''' The three digital outputs each repeat the same set of fields (Out, Mode, Alarm, FlowSW,
        ''' FlowSWHigh, FlowSWLow, TotalSW). Code handling one output usually has two sibling paths
        ''' to keep in step.
        ''' </summary>
        Dim DO1_Out As DATA_UNIT
        Dim DO2_Out As DATA_UNIT
        Dim DO3_Out As DATA_UNIT
        Dim DO1_Mode As DATA_UNIT
        Dim DO2_Mode As DATA_UNIT
        Dim DO3_Mode As DATA_UNIT
        Dim DO1_Alarm As DATA_UNIT
        Dim DO1_FlowSW As DATA_UNIT
        Dim DO1_FlowSWHigh As DATA_UNIT
        Dim DO1_FlowSWLow As DATA_UNIT
        Dim DO1_TotalSW As DATA_UNIT
        Dim DO2_Alarm As DATA_UNIT
        Dim DO2_FlowSW As DATA_UNIT
        Dim DO2_FlowSWHigh As DATA_UNIT
        Dim DO2_FlowSWLow As DATA_UNIT
        Dim DO2_TotalSW As DATA_UNIT
        Dim DO3_Alarm As DATA_UNIT
        Dim DO3_FlowSW As DATA_UNIT
        Dim DO3_FlowSWHigh As DATA_UNIT
        Dim DO3_FlowSWLow As DATA_UNIT
        Dim DO3_TotalSW As DATA_UNIT
        Dim DI1_In As DATA_UNIT
        Dim DI1_Mode As DATA_UNIT
    End Structure

    Structure TYPE_HYOJI_SETTEI_DISP
        Dim Hyoji1 As DATA_UNIT
        Dim Hyoji2 As DATA_UNIT
        Dim Hyoji3 As DATA_UNIT
        Dim Spec1 As DATA_UNIT
        Dim Spec2 As DATA_UNIT
        Dim Spec3 As DATA_UNIT
        Dim RyuRyo1 As DATA_UNIT
        Dim RyuRyo2 As DATA_UNIT
        Dim RyuRyo3 As DATA_UNIT
        Dim DecPoint1 As DATA_UNIT
        Dim DecPoint2 As DATA_UNIT
        Dim DecPoint3 As DATA_UNIT
        Dim Keisiki1 As DATA_UNIT
        Dim Keisiki2 As DATA_UNIT
        Dim Keisiki3 As DATA_UNIT
        Dim Status As DATA_UNIT
    End Structure

    Structure TYPE_SYSTEM_SETTEI_DISP
        Dim Time_Hyoji As DATA_UNIT
        Dim Unit As DATA_UNIT
        Dim Time As DATA_UNIT
        Dim MeasMethod As DATA_UNIT
        Dim PrintKey As DATA_UNIT
        Dim OffLight As DATA_UNIT
        Dim AIInOut As DATA_UNIT
        Dim AI1 As DATA_UNIT
        Dim AI2 As DATA_UNIT
        Dim Mode As DATA_UNIT
        Dim Operate As DATA_UNIT
        Dim NetsuKeisuu As DATA_UNIT
        Dim MeasRyuryo As DATA_UNIT
        Dim SendTemp As DATA_UNIT
        Dim ConfTemp1 As DATA_UNIT
        Dim ReturnTemp As DATA_UNIT
        Dim ConfTemp2 As DATA_UNIT
        ''' <summary>
        ''' The only non-DATA_UNIT member here: a TYPE_ANALOG pair whose fields are reached as
        ''' g_sAnalog.s04mA and g_sAnalog.s20mA.
        ''' </summary>
        Dim g_sAnalog As TYPE_ANALOG
        Dim Data_Clear As DATA_UNIT
        Dim D_Output_Kosei4 As DATA_UNIT
        Dim D_Output_Kosei20 As DATA_UNIT
    End Structure

    Structure TYPE_RAS_SYOSAI_DISP
        Dim E1_Kiki_Ijyo As DATA_UNIT
        Dim E1_OndoSnsr_Ijyo As DATA_UNIT
        Dim E2_Data_Ijyo As DATA_UNIT
        Dim E2_WINDOW_SCAN As DATA_UNIT
        Dim E2_Rcv_Nashi As DATA_UNIT
        Dim E2_Rcv_Singo_Ijyo As DATA_UNIT
        Dim E2_Rcv_Over As DATA_UNIT
        Dim E2_Enzan_Ijyo As DATA_UNIT
        Dim E3_Data_Ijyo As DATA_UNIT
        Dim E3_RCV_Singo_Ijyo As DATA_UNIT
        Dim E3_Syuhasu_Ijyo As DATA_UNIT
        Dim E3_SeikoRitu As DATA_UNIT
        Dim E4_Range_Over As DATA_UNIT
        Dim E4_Ondo_Over As DATA_UNIT
    End Structure

    Structure TYPE_SOKUSEN
        Dim Seiko As DATA_UNIT
        Dim Pawer As DATA_UNIT
        Dim Hyojun As DATA_UNIT
    End Structure

    ''' <summary>
    ''' Mixes AT_DATA_UNIT items, which carry sAuto_Manual, with plain DATA_UNIT items. Sokusen_U
    ''' and Sokusen_D are independent copies of TYPE_SOKUSEN.
    ''' </summary>
    Structure TYPE_DOP_SYOSAI_DISP
        Dim Kusabi As AT_DATA_UNIT
        Dim Haikan_Onsoku As AT_DATA_UNIT
        Dim Send_Syuhasu As AT_DATA_UNIT
        Dim Samp_Syuhasu As AT_DATA_UNIT
        Dim Rcv_WaitTime As AT_DATA_UNIT
        Dim Kuri_Syuhasu As AT_DATA_UNIT
        Dim Channel_Su As AT_DATA_UNIT
        Dim Lining_Onsoku As AT_DATA_UNIT
        Dim Ryutai_Onsoku As AT_DATA_UNIT
        Dim Torikomi_Kaisu As DATA_UNIT
        Dim Send_Palse As DATA_UNIT
        Dim Keisoku_Hani As DATA_UNIT
        Dim Isokaku_Shift As DATA_UNIT
        Dim Gain As TYPE_GAIN
        Dim Sokusen_U As TYPE_SOKUSEN
        Dim Sokusen_D As TYPE_SOKUSEN
        Dim SokusenSelect As DATA_UNIT
        Dim SensorMode As DATA_UNIT
        Dim Source As DATA_UNIT
        Dim Sensor_Spec As DATA_UNIT
        Dim Sensor_Connect As DATA_UNIT
        Dim Hyouji_Select As DATA_UNIT
        Dim Ryutai_Temp As DATA_UNIT
    End Structure

    Structure TYPE_DPN_SYOSAI
        Dim Send_Patern As DATA_UNIT
        Dim Send_Kaisu As DATA_UNIT
        Dim Sokutei_Hosiki As DATA_UNIT
        Dim Houwa_Level As DATA_UNIT
        Dim Rcv_Balance As DATA_UNIT
        Dim Jyuha_Peek As DATA_UNIT
        ''' <summary>
        ''' Trigger_Level is the only AT_DATA_UNIT in this structure. Win_Time and AGC_Gain use the
        ''' three-string TYPE_GAIN, while AGC_Gain_Single, U_AGC_Gain and D_AGC_Gain are plain
        ''' pairs.
        ''' </summary>
        Dim Trigger_Level As AT_DATA_UNIT
        Dim Trigger_Cont As DATA_UNIT
        Dim Win_Time As TYPE_GAIN
        Dim AGC_Gain As TYPE_GAIN
        Dim Send_Wait_Time As DATA_UNIT
        Dim U_Open_Time As DATA_UNIT
        Dim D_Open_Time As DATA_UNIT
        Dim U_AGC_Gain As DATA_UNIT
        Dim D_AGC_Gain As DATA_UNIT
        Dim RAS As DATA_UNIT
        Dim Source As DATA_UNIT
        Dim ZoomX As DATA_UNIT
        Dim ZoomY As DATA_UNIT
        Dim Cursor As DATA_UNIT
        Dim Scroll As DATA_UNIT
        Dim Win_Cont As DATA_UNIT
        Dim AGC_Gain_Single As DATA_UNIT
    End Structure

    Structure TYPE_DPN_PLUS
        Dim CH1I_Check As DATA_UNIT
        Dim CH2I_Check As DATA_UNIT
        Dim CH1V_Check As DATA_UNIT
        Dim I_Out_Check As DATA_UNIT
        Dim Version As DATA_UNIT
        Dim Test_Mode As DATA_UNIT
        Dim In_Data As DATA_UNIT
        Dim Trac_Data As DATA_UNIT
        Dim Flow_Option As DATA_UNIT
        Dim All_File As DATA_UNIT
    End Structure

    Structure TYPE_DEN_SYOSAI_DISP
        Dim Den_Sokusen As DATA_UNIT
        ''' <summary>
        ''' Den_Sokusen1 and Den_Sokusen2 are two full, separate TYPE_DPN_SYOSAI copies, one set of
        ''' detail fields for each of two entries.
        ''' </summary>
        Dim Den_Sokusen1 As TYPE_DPN_SYOSAI
        Dim Den_Sokusen2 As TYPE_DPN_SYOSAI
        Dim Den_Plus As TYPE_DPN_PLUS
    End Structure

    Structure TYPE_DMP_CUT
        Dim Dumping As DATA_UNIT
        Dim Ryuryo_Cut As DATA_UNIT
    End Structure

    Structure TYPE_Hosei
        Dim ZERO As DATA_UNIT
        Dim SPAN As DATA_UNIT
    End Structure

    '設置ページディスプレイ用
    Public Structure TYPE_SITESETTING_DISP
        Dim Site_Number As DATA_UNIT
        Dim Site_Name_Now As DATA_UNIT
        ''' <summary>
        ''' Declared without bounds, so it is Nothing until Initialize is called on this particular
        ''' instance.
        ''' </summary>
        Dim Site_Name() As DATA_UNIT
        Dim Site_Name_One As DATA_UNIT
        Dim Haikan_Siyo As TYPE_HIKAN
        Dim Sensor_Toritsuke As DATA_UNIT
        Dim Sosin_Denatsu As DATA_UNIT
        Dim Sensor_Syurui As DATA_UNIT
        Dim RyuUnit As DATA_UNIT
        Dim RyuSeki As DATA_UNIT
        Dim Temp As DATA_UNIT
        Dim Energy As DATA_UNIT
        Dim NetsuRyu As DATA_UNIT
        Dim NetsuSeki As DATA_UNIT
        Dim DmpCut As TYPE_DMP_CUT
        Dim Hosei As TYPE_Hosei
        Dim ZeroVal As DATA_UNIT
        Dim Sekisan As TYPE_SEKISAN_SETTEI_DISP
        ''' <summary>
        ''' ReDim Site_Name(32) creates 33 elements, indices 0 to 32, and discards any names already
        ''' held. The loop then sets sData to "" for indices 1 to 32 only. Index 0 keeps sData as
        ''' Nothing, and every sUnit stays Nothing.
        ''' </summary>
        Sub Initialize()
            ReDim Site_Name(32)
            ' The counter is the module's Private LoopNum, not a local variable. A structure
            ' inside the module can use it, and after the loop it is left at 33.
            For LoopNum = 1 To 32
                Site_Name(LoopNum).sData = ""
            Next
        End Sub

    End Structure

    '（変更処理仕様変更により追加）
    Structure TYPE_MAKER_DISP 'EQO1030
        ''' <summary>
        ''' Two pairs behind the maker-mode screen, system mode and sensor mode, held in the single
        ''' global gtMaker_Disp.
        ''' </summary>
        Dim System_Mode As DATA_UNIT                          'メーカーモード
        Dim Sensor_Mode As DATA_UNIT                          'センサーモード
    End Structure

    Structure TYPE_KEISOKU_DISP
        ''' <summary>
        ''' Two Y-axis pairs and two X-axis pairs, held in the single global gtKeisoku_Disp.
        ''' </summary>
        Dim YScaleMax As DATA_UNIT
        Dim YScaleMin As DATA_UNIT
        Dim XScaleCycle As DATA_UNIT
        Dim XScalePoint As DATA_UNIT
    End Structure

    Structure TYPE_MAINTENANCE_DISP
        Dim DenryuKousei As DATA_UNIT
        Dim tDenryuKouseiValue As TYPE_ANALOG
        Dim DenryuCheck As DATA_UNIT
        Dim DOCheck As DATA_UNIT
        Dim SekisanPulse As DATA_UNIT
        Dim InputData As DATA_UNIT
        Dim TrackingTime As DATA_UNIT
        Dim CH1AI As DATA_UNIT
        Dim CH1DI As DATA_UNIT
        Dim CH2AI As DATA_UNIT
        Dim Specification As DATA_UNIT
        Dim Flow_Option As DATA_UNIT
    End Structure

    Structure TYPE_THICKNESS_DISP
        Dim MeasView As DATA_UNIT
        Dim StatusView As DATA_UNIT
        Dim Sound As DATA_UNIT
        Dim Sample As DATA_UNIT
        Dim MeasMode As DATA_UNIT
        Dim MeasMet As DATA_UNIT
        Dim PIPE_MATERIAL As DATA_UNIT
        Dim TRANS_FREQUENCY As DATA_UNIT
        Dim Signal As DATA_UNIT
        Dim Sensor As DATA_UNIT
        Dim Signal_Rev As DATA_UNIT
        Dim Noise As DATA_UNIT
        Dim Detection As DATA_UNIT
        Dim Send_Pat As DATA_UNIT
        Dim Sensor_Spec As DATA_UNIT
        Dim Zero_Ajust As DATA_UNIT
    End Structure

    Structure TYPE_TIME_DISP
        ''' <summary>
        ''' Plain strings rather than DATA_UNIT pairs, one each for hour, minute and second, so
        ''' there is no unit text to keep alongside them.
        ''' </summary>
        Dim T_Hour As String
        Dim T_Minute As String
        Dim T_Sec As String
    End Structure

    Structure TYPE_LOGING_DISP
        Dim Mode As DATA_UNIT
        Dim Source As DATA_UNIT
        Dim ZoomX As DATA_UNIT
        Dim ZoomY As DATA_UNIT
        Dim Cursol As DATA_UNIT
        Dim Scroll As DATA_UNIT
        Dim Start_Stop As DATA_UNIT
        Dim Start_Place As DATA_UNIT
        Dim End_Place As DATA_UNIT
        Dim Syuki As DATA_UNIT
        Dim Start_Stop2 As DATA_UNIT
    End Structure

    Structure TYPE_PRINT_LOGGER
        Dim Logger_Name As DATA_UNIT
        Dim Logger_Spec As DATA_UNIT
        Dim Logger_len_SDay As DATA_UNIT
        Dim Logger_len_EDay As DATA_UNIT
        Dim Logger_len_Syuki As DATA_UNIT
        Dim Logger_len_Start_End As DATA_UNIT
        Dim Logger_Start_Day As DATA_UNIT
        Dim Logger_End_Day As DATA_UNIT
        Dim Logger_Start_Time As DATA_UNIT
        Dim Logger_End_Time As DATA_UNIT
        Dim Logger_syuki As DATA_UNIT
        Dim Logger_Start_End As DATA_UNIT
    End Structure

    Structure TYPE_LOGGER_DISP
        Dim Logger_Number As DATA_UNIT
        Dim Set_Logger_Number As DATA_UNIT
        Dim Logger_Number2 As DATA_UNIT
        Dim Save_File As DATA_UNIT
        Dim SD_Path As DATA_UNIT
        ''' <summary>
        ''' Nothing in this module allocates Log_Name. It stays Nothing until some caller ReDims the
        ''' array on gtLogger_Disp.
        ''' </summary>
        Dim Log_Name() As DATA_UNIT
        Dim Loging_Disp As TYPE_LOGING_DISP
        Dim Print_Disp As TYPE_PRINT_LOGGER
    End Structure

    '（変更処理仕様変更により追加）
    Structure TYPE_PRINTER_DISP 'EQO1030
        Dim Spec As DATA_UNIT         'プリンタ仕様
        Dim Mode As DATA_UNIT         'モード/周期
        Dim Quick_Time As DATA_UNIT   'クイック周期時間
        Dim Start_Time As DATA_UNIT   'スタート周期時間
        Dim End_Time As DATA_UNIT     'エンド周期時間
        Dim Syuki As DATA_UNIT        '周期
        Dim Start_End As DATA_UNIT    'スタート/エンド
        Dim G_Spec As DATA_UNIT       'プリンタ仕様[グラフ]
        Dim Scale_Big As DATA_UNIT    'スケール大
        Dim Scale_Small As DATA_UNIT  'スケール小
        Dim G_Mode As DATA_UNIT       'モード/周期[グラフ]
        Dim G_Quick_Time As DATA_UNIT 'クイック周期時間[グラフ]
        Dim G_Start_Time As DATA_UNIT 'スタート周期時間[グラフ]
        Dim G_End_Time As DATA_UNIT   'エンド周期時間[グラフ]
        Dim G_Syuki As DATA_UNIT      '周期[グラフ]
        Dim G_Start_End As DATA_UNIT  'スタート/エンド[グラフ]
        Dim Status As DATA_UNIT       'ステータス
    End Structure 'EQO1030

    ''' <summary>
    ''' One global per screen structure. Each starts default-initialized, with every string Nothing
    ''' and every array Nothing, until code fills it in.
    ''' </summary>
    Public gtSechi_Settei_Disp As TYPE_SECHI_SETTEI_DISP
    Public gtRenge_Settei_Disp As TYPE_RENGE_SETTEI_DISP
    Public gtSekisan_Settei_Disp As TYPE_SEKISAN_SETTEI_DISP
    Public gtStatus_Settei_Disp As TYPE_STATUS_SETTEI_DISP
    Public gtHyoji_Settei_Disp As TYPE_HYOJI_SETTEI_DISP
    Public gtSystem_Settei_Disp As TYPE_SYSTEM_SETTEI_DISP
    Public gtRas_Syosai_Disp As TYPE_RAS_SYOSAI_DISP
    Public gtDop_Syosai_Disp As TYPE_DOP_SYOSAI_DISP
    Public gtDen_Syosai_Disp As TYPE_DEN_SYOSAI_DISP
    Public gtMaker_Disp As TYPE_MAKER_DISP '（変更処理仕様変更により追加）
    Public gtKeisoku_Disp As TYPE_KEISOKU_DISP '（増設）
    Public gtMaintenance_Disp As TYPE_MAINTENANCE_DISP '（変更処理仕様変更により追加）
    Public gtThickness_Disp As TYPE_THICKNESS_DISP 'EQO1030
    Public gtTime_Disp As TYPE_TIME_DISP 'EQO1030
    ''' <summary>
    ''' The fonts here are Nothing until Font_Set_Disp.Initialize() has been called once.
    ''' </summary>
    Public Font_Set_Disp As TYPE_FONT_SET_DISP 'EQO1030
    Public gtLogger_Disp As TYPE_LOGGER_DISP 'EQO1030
    ''' <summary>
    ''' gtSiteSetting holds a single site's display data, while gtSiteSettingFull further down holds
    ''' a separate set for each of 32 indices. The two are distinct values, so copying between them
    ''' is an explicit structure assignment.
    ''' </summary>
    Public gtSiteSetting As TYPE_SITESETTING_DISP
    Public grPrinter As TYPE_PRINTER_DISP
    Public gtLangage As DATA_UNIT
    ''' <summary>
    ''' Used only as the loop counter in TYPE_SITESETTING_DISP.Initialize.
    ''' </summary>
    Private LoopNum As Integer
    ''' <summary>
    ''' Bound 31 gives 32 elements, indices 0 to 31. Each element's Site_Name is Nothing until
    ''' gtSiteSettingFull(i).Initialize() is called. Calling through the indexed element runs
    ''' Initialize on the element itself, not on a copy.
    ''' </summary>
    Public gtSiteSettingFull(31) As TYPE_SITESETTING_DISP

    Structure TYPE_OPE_MODE
        ''' <summary>
        ''' Wraps a single DATA_UNIT. No global of this type is declared in this module.
        ''' </summary>
        Dim OpeMode As DATA_UNIT
    End Structure

    '表示データstructure
    '***SS_700***
    Public Function gtHyoji_Settei_Spec(ByVal Num As Integer) As String
        ' Each Num from 0 to 13 picks a fixed offset, and the resource key is "str" followed by
        ' the digits of BASE plus that offset. For example, Num 2 with BASE 1000 looks up
        ' "str3230", and Num 10 with the same BASE looks up "str6404". The offsets are not in
        ' ascending order by Num, so the list order is not the offset order.
        Select Case Num
            Case 0 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2180)))
            Case 1 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2220)))
            Case 2 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2230)))
            ' Cases 3, 4, 12 and 13 put a single apostrophe in front of the resource text. Callers
            ' comparing these results against the raw resource string must allow for that leading
            ' character.
            Case 3 : Return "'" + CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2360)))
            Case 4 : Return "'" + CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 2370)))
            Case 5 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5664)))
            Case 6 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5666)))
            Case 7 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5681)))
            Case 8 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5683)))
            Case 9 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6202)))
            Case 10 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 5404)))
            Case 11 : Return CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6203)))
            Case 12 : Return "'" + CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6204)))
            Case 13 : Return "'" + CStr(My.Resources.ResourceManager.GetString("str" & CStr(BASE + 6205)))
            ' Any other Num, including negatives and values above 13, returns an empty string
            ' instead of raising an error.
            Case Else : Return ""
        End Select
    End Function

End Module

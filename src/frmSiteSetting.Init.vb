' Sets the site setting form's captions and input length limits, and copies what the form shows
' into the global gtSiteSetting structure when it closes. C03_SITESET_FrmInit fills each caption
' from a resource string keyed "str" plus BASE plus a fixed offset, so BASE picks which block of
' strings is shown. It then calls SubGetUnitForm1 with UNIT_FLAG and puts the resulting gUnitForm1
' entries into bracketed unit labels. UNIT_FLAG also chooses the MaxLength of each numeric text
' box. The FormClosing handler calls Taihi_Site, which reads the two site grids, text boxes, combo
' selections and unit labels into gtSiteSetting.
Option Strict Off
Option Explicit On
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
#End Region
    ''' <summary>
    ''' Every key is "str" joined to the sum BASE + offset; for example, with BASE 0 and offset 7500
    ''' the key is "str7500", and with BASE 10000 it would be "str17500". Offsets stay fixed, so
    ''' changing BASE moves all captions to another block of resource strings at once.
    ''' </summary>
    Private Sub C03_SITESET_FrmInit()

        '----------------------------------------------------------------------
        '[名称] C03_SITESET_FrmInit
        '[型式] Private Sub 
        '[戻値] なし
        '[引数] なし
        '[機能] サイト設定画面の初期表示
        '[備考] 
        '--------------------------------------------
        '  2007/02/02
        '----------------------------------------------------------------------


        Me.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7500)
        ' The three SetParameter buttons share offset 1650, the three ReadParameter buttons share
        ' 2030 and the three SaveParameter buttons share 2140, so each set always carries the same
        ' caption.
        Me.SetParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
        Me.SetParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
        Me.SetParameter3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
        Me.ReadParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
        Me.ReadParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
        Me.ReadParameter3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
        Me.SaveParameter.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
        Me.SaveParameter2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
        Me.SaveParameter3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
        Me.SSTab1.TabPages(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7501)
        Me.SSTab1.TabPages(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7609)
        Me.SSTab1.TabPages(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7520)
        ' The group caption joins offsets 7501 and 1650. When BASE is 0 the two strings are joined
        ' with no separator, and any other BASE puts a single space between them.
        If BASE = 0 Then
            Me.grpSiteSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7501) + _
                            My.Resources.ResourceManager.GetString("str" & BASE + 1650)
        Else
            Me.grpSiteSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7501) + " " + _
                            My.Resources.ResourceManager.GetString("str" & BASE + 1650)
        End If
        Me.lbSiteName.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7521)
        Me.CmdSiteChange.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7577)
        Me.CmdAdd.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7523)
        Me.CmdDel.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7524)
        ' Both grids get the same two headers: offset 7525 for column 0 and offset 7521 for column
        ' 1. The same 7521 string also labels the site name and the site number captions.
        Me.DataGridView1.Columns(0).HeaderText = My.Resources.ResourceManager.GetString("str" & BASE + 7525)
        Me.DataGridView1.Columns(1).HeaderText = My.Resources.ResourceManager.GetString("str" & BASE + 7521)
        Me.DataGridView2.Columns(0).HeaderText = My.Resources.ResourceManager.GetString("str" & BASE + 7525)
        Me.DataGridView2.Columns(1).HeaderText = My.Resources.ResourceManager.GetString("str" & BASE + 7521)
        Me.SENSOR_SPACINGCheck.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1380)
        ' The second spacing check box reuses offset 1380 with a literal "2" appended, so it shows
        ' the first caption followed by 2.
        Me.SENSOR_SPACINGCheck2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1380) & "2"
        Me.OUTER_DIAMETER.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1240)
        Me.PIPE_MATERIAL.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2060)
        Me.TRANS_FREQUENCY.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2050)
        Me.WALL_THICKNESS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2880)
        Me.LINING_MATERIAL.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1120)
        Me.LINING_S_V.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1100)
        Me.LINING_THICKNESS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1110)
        Me.KIND_OF_FLUID.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2210)
        Me.FLUID_S_V.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2200)
        Me.VISCOSITY.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2020)
        Me.SENSOR_MOUNT.Text = My.Resources.ResourceManager.GetString("str" & BASE + 790)
        Me.TRANS_VOLTAGE.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1770)
        Me.SENSOR_TYPE.Text = My.Resources.ResourceManager.GetString("str" & BASE + 800)
        Me.Frame8(3).Text = My.Resources.ResourceManager.GetString("str" & BASE + 760)
        Me.CmdBtnClear.Text = My.Resources.ResourceManager.GetString("str" & BASE + 3880)
        Me.CmdBtnAdjust.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1911)
        Me.grpOutUnit.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7526)
        Me.chkRyuryoUnit.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5668)
        Me.chkRyuryoSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5669)
        Me.chkTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5670)
        Me.chkNetsuRyuryo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5671)
        Me.chkNetsuSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5672)
        Me.grpOutControl.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7527)
        Me.Frame8(9).Text = My.Resources.ResourceManager.GetString("str" & BASE + 1960)
        Me.LOW_FLOW_OUTPUT_CUT.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1960)
        Me.Frame8(8).Text = My.Resources.ResourceManager.GetString("str" & BASE + 830)
        Me.DAMPING.Text = My.Resources.ResourceManager.GetString("str" & BASE + 830)
        Me.Frame8(10).Text = My.Resources.ResourceManager.GetString("str" & BASE + 1490)
        Me.ZERO.Text = My.Resources.ResourceManager.GetString("str" & BASE + 750)
        Me.SPAN.Text = My.Resources.ResourceManager.GetString("str" & BASE + 740)
        Me.lbSiteNum.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7521)
        Me.lbSiteNum2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7521)
        _Frame8_0.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2070)
        fraSensor.Text = My.Resources.ResourceManager.GetString("str" & BASE + 780)
        ' This call has to come before the label lines below, because they read gUnitForm1(0), (1)
        ' and (2). It takes UNIT_FLAG, the same flag that chooses the MaxLength set further down.
        SubGetUnitForm1(UNIT_FLAG)
        Label8(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 120)
        ' Each unit label wraps one gUnitForm1 entry in square brackets, so an entry X is shown as
        ' "[X]". Entry 0 goes to the Label8, Label5, Label2(0) labels, entry 1 to the Label1,
        ' Label12 and cut-off/zero labels, and entry 2 to Label3(0).
        Label8(0).Text = "[" & gUnitForm1(0) & "]"
        Label8(1).Text = "[" & gUnitForm1(0) & "]"
        Label5(0).Text = "[" & gUnitForm1(0) & "]"
        Label3(0).Text = "[" & gUnitForm1(2) & "]"
        Label2(0).Text = "[" & gUnitForm1(0) & "]"
        Label1(0).Text = "[" & gUnitForm1(1) & "]"
        Label1(1).Text = "[" & gUnitForm1(1) & "]"
        Label12(0).Text = "[" & gUnitForm1(1) & "]"
        _Label2_9.Text = "[" & gUnitForm1(1) & "]"
        _Label2_12.Text = "[" & gUnitForm1(1) & "]"
        Label2(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
        Label3(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 100)
        ' A UNIT_FLAG of 0 gives the shorter limits. Any other value lets outer diameter,
        ' frequency, both sound-velocity fields and zero take one more character, viscosity two
        ' more (8 to 10) and cut-off one more (5 to 6). Site name, wall and lining thickness,
        ' damping and span keep the same limits in both cases. MaxLength only limits what the user
        ' types, not text set from code.
        If UNIT_FLAG = 0 Then
            Me.txtSiteName.MaxLength = 10
            OUTER_DIAMETERText.MaxLength = 7
            TRANS_FREQUENCYText.MaxLength = 4
            WALL_THICKNESSText.MaxLength = 6
            FLUID_S_VText.MaxLength = 4
            LINING_S_VText.MaxLength = 4
            LINING_THICKNESSText.MaxLength = 6
            VISCOSITYText.MaxLength = 8
            DAMPINGText.MaxLength = 5
            LOW_FLOW_OUTPUT_CUTText.MaxLength = 5
            ZEROText.MaxLength = 6
            SPANText.MaxLength = 6
        Else
            Me.txtSiteName.MaxLength = 10
            OUTER_DIAMETERText.MaxLength = 8
            TRANS_FREQUENCYText.MaxLength = 5
            WALL_THICKNESSText.MaxLength = 6
            FLUID_S_VText.MaxLength = 5
            LINING_S_VText.MaxLength = 5
            LINING_THICKNESSText.MaxLength = 6
            VISCOSITYText.MaxLength = 10
            DAMPINGText.MaxLength = 5
            LOW_FLOW_OUTPUT_CUTText.MaxLength = 6
            ZEROText.MaxLength = 7
            SPANText.MaxLength = 6
        End If

    End Sub
    ''' <summary>
    ''' Runs on every FormClosing, before the form closes. Because this handler never cancels the
    ''' close, the form's values are copied into gtSiteSetting each time the user asks to close it.
    ''' </summary>
    Private Sub frmSiteSetting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Taihi_Site()
    End Sub
    ''' <summary>
    ''' Copies the current form contents into gtSiteSetting. Text fields are trimmed, and combo
    ''' boxes are stored as their SelectedIndex, which is -1 when nothing is selected. Only some
    ''' values also get a unit string taken from a label. Since the Sub has no access modifier it is
    ''' Public, so other code can call it to take a snapshot without closing the form.
    ''' </summary>
    Sub Taihi_Site()

        '----------------------------------------------------------------------
        '[名称] Taihi_Site
        '[型式] Sub
        '[戻値] 
        '[引数] 
        '[機能] パラメーターの退避処理
        '[備考] 
        '  2007/02/02  
        '----------------------------------------------------------------------
        Dim i As Integer

        With Me
            'サイト番号
            gtSiteSetting.Site_Number.sData = G_Site_Num

            'サイト名
            For i = 0 To 31
                ' The 32 site names are split across two grids. Indexes 0 to 15 read column 1 of
                ' DataGridView1 row i, and 16 to 31 read DataGridView2 row i - 16. For example, i
                ' = 20 reads row 4 of the second grid. Each grid therefore needs at least 16 rows,
                ' or the indexer throws. Cell values are stored as they are, without trimming.
                If ((i >= 0) And (i <= 15)) Then
                    gtSiteSetting.Site_Name(i).sData = Me.DataGridView1(1, i).Value
                Else
                    gtSiteSetting.Site_Name(i).sData = Me.DataGridView2(1, i - 16).Value
                End If
            Next

            'サイト名
            gtSiteSetting.Site_Name_One.sData = Trim(Me.txtSiteName.Text)

            'トランスミッタ設定
            gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sData = Trim(Me.SENSOR_SPACINGText.Text)
            ' Each unit comes from a label's text. Trim removes only leading and trailing spaces,
            ' so any brackets in that text are kept in sUnit.
            gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sUnit = Trim(Me._Label5_0.Text)
            ' The second sensor spacing is saved without a unit, unlike the first.
            gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou2.sData = Trim(Me.SENSOR_SPACINGText2.Text)
            gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sData = Trim(Me.OUTER_DIAMETERText.Text)
            gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sUnit = Trim(Me._Label8_0.Text)
            ' Materials and fluid type are saved as list positions, not text, so reordering a
            ' combo box's items changes what a stored index means.
            gtSiteSetting.Haikan_Siyo.Haikan_Zaisitsu.sData = Me.PIPE_MATERIALCombo.SelectedIndex
            gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sData = Trim(Me.TRANS_FREQUENCYText.Text)
            gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sUnit = Trim(Me._Label12_0.Text)
            gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sData = Trim(Me.WALL_THICKNESSText.Text)
            gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sUnit = Trim(Me._Label8_1.Text)
            gtSiteSetting.Haikan_Siyo.Raining_Zaisitsu.sData = Me.LINING_MATERIALCombo.SelectedIndex
            gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sData = Trim(Me.LINING_S_VText.Text)
            gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sUnit = Trim(Me._Label1_0.Text)
            gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sData = Trim(Me.LINING_THICKNESSText.Text)
            gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sUnit = Trim(Me._Label2_0.Text)
            gtSiteSetting.Haikan_Siyo.Ryutai_Syurui.sData = Me.KIND_OF_FLUIDCombo.SelectedIndex
            gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sData = Trim(Me.FLUID_S_VText.Text)
            gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sUnit = Trim(Me._Label1_1.Text)
            gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sData = Trim(Me.VISCOSITYText.Text)
            gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sUnit = Trim(Me._Label3_0.Text)

            'センサー設定
            gtSiteSetting.Sensor_Toritsuke.sData = Me.SENSOR_MOUNTCombo.SelectedIndex
            ' The mount, voltage and sensor type selections are also stored as indexes, with -1
            ' when nothing is selected.
            gtSiteSetting.Sosin_Denatsu.sData = Me.TRANS_VOLTAGECombo.SelectedIndex
            gtSiteSetting.Sensor_Syurui.sData = Me.SENSOR_TYPECombo.SelectedIndex

            'Display Screen 表示単位設定
            gtSiteSetting.RyuUnit.sData = Me.cmbRyuryoUnit.SelectedIndex
            ' Each display unit choice is saved as the SelectedIndex of its combo box. The check
            ' boxes captioned in the init routine are not read here.
            gtSiteSetting.RyuSeki.sData = Me.cmbRyuryoSekisan.SelectedIndex
            gtSiteSetting.Temp.sData = Me.cmbTemp.SelectedIndex
            gtSiteSetting.NetsuRyu.sData = Me.cmbNetsuRyuryo.SelectedIndex
            gtSiteSetting.NetsuSeki.sData = Me.cmbNetsuSekisan.SelectedIndex

            'ダンピング、カットオフ
            gtSiteSetting.DmpCut.Dumping.sData = Trim(Me.DAMPINGText.Text)
            ' The cut-off value keeps its unit from _Label2_9, while damping above is saved with
            ' no unit.
            gtSiteSetting.DmpCut.Ryuryo_Cut.sData = Trim(Me.LOW_FLOW_OUTPUT_CUTText.Text)
            gtSiteSetting.DmpCut.Ryuryo_Cut.sUnit = Trim(Me._Label2_9.Text)

            'ゼロ点調整
            gtSiteSetting.Hosei.ZERO.sData = Trim(Me.ZEROText.Text)
            ' Zero is saved with a unit taken from _Label2_12.
            gtSiteSetting.Hosei.ZERO.sUnit = Trim(Me._Label2_12.Text)
            ' Span is saved as trimmed text only, with no unit.
            gtSiteSetting.Hosei.SPAN.sData = Trim(Me.SPANText.Text)

        End With
    End Sub
    Private Sub SENSOR_TYPECombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SENSOR_TYPECombo.SelectedIndexChanged

    End Sub
End Class

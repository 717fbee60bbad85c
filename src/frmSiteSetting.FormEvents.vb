' Loads the stored site settings in gtSiteSetting into this form's grids, text boxes, combo boxes
' and unit labels, and manages the form's life as an MDI child. On activation it enables or
' disables all of its parameter and site-editing controls together, based on gblnUnderComm and
' CheckDenso. It also highlights the site-setup button on MDIForm1 and calls Combo_Change with
' UNIT_FLAG. On deactivation it restores that button's colour, calls Taihi_Site, and posts a Close
' for a visible form, so deactivating a visible instance closes it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmSiteSetting
Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every gtSiteSetting field into its control. Text values are shown as stored, while
    ''' combo selections go through CInt, so a non-empty sData that is not numeric raises
    ''' InvalidCastException at that line and the remaining controls are not filled.
    ''' </summary>
    Public Sub SetteiHannei()
        Dim iNum As Integer

        With Me
            ' An empty site number becomes 0 before Set_Opt is called; a stored "3" passes 3.
            iNum = CInt(IIf(gtSiteSetting.Site_Number.sData = "", 0, gtSiteSetting.Site_Number.sData))
            Set_Opt(iNum)

            ' The 32 names are split across two 16-row grids, with column 0 showing the 1-based
            ' number. For example, index 20 lands in DataGridView2 row 4, labelled 21. Each grid
            ' must already have 16 rows or Item throws.
            For i As Integer = 0 To 31
                If (i >= 0) And (i <= 15) Then
                    DataGridView1.Item(0, i).Value = i + 1
                    DataGridView1.Item(1, i).Value = gtSiteSetting.Site_Name(i).sData
                Else
                    DataGridView2.Item(0, i - 16).Value = i + 1
                    DataGridView2.Item(1, i - 16).Value = gtSiteSetting.Site_Name(i).sData
                End If

            Next

            .txtSiteName.Text = gtSiteSetting.Site_Name_One.sData
            ' The same single-site name is written to all three text boxes.
            txtSiteNum.Text = gtSiteSetting.Site_Name_One.sData
            txtSiteNum2.Text = gtSiteSetting.Site_Name_One.sData

            .SENSOR_SPACINGText.Text = gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sData
            ' A value without its own unit falls back to a bracketed default from gUnitForm1.
            ' Index 0 is used for the spacing, diameter, wall and lining thickness labels, 1 for
            ' the sound-speed, low-flow cut and zero labels, and 2 for the viscosity label. IIf
            ' returns Object, which Option Strict Off lets go straight into Text.
            _Label5_0.Text = IIf(gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sUnit = "", "[" & gUnitForm1(0) & "]", gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou.sUnit)

            .SENSOR_SPACINGText2.Text = gtSiteSetting.Haikan_Siyo.Toritsuke_Sunpou2.sData

            .OUTER_DIAMETERText.Text = gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sData
            _Label8_0.Text = IIf(gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sUnit = "", "[" & gUnitForm1(0) & "]", gtSiteSetting.Haikan_Siyo.Gaikei_Sunpou.sUnit)

            ' Combo indexes are stored as text; empty maps to -1, which leaves the combo with
            ' nothing selected.
            .PIPE_MATERIALCombo.SelectedIndex = CInt(IIf(gtSiteSetting.Haikan_Siyo.Haikan_Zaisitsu.sData = "", -1, gtSiteSetting.Haikan_Siyo.Haikan_Zaisitsu.sData))
            .TRANS_FREQUENCYText.Text = gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sData
            _Label12_0.Text = IIf(gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sUnit = "", "[" & gUnitForm1(1) & "]", gtSiteSetting.Haikan_Siyo.Haikan_Onsoku.sUnit)

            .WALL_THICKNESSText.Text = gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sData
            _Label8_1.Text = IIf(gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sUnit = "", "[" & gUnitForm1(0) & "]", gtSiteSetting.Haikan_Siyo.Haikan_Atsusa.sUnit)


            .LINING_MATERIALCombo.SelectedIndex = CInt(IIf(gtSiteSetting.Haikan_Siyo.Raining_Zaisitsu.sData = "", -1, gtSiteSetting.Haikan_Siyo.Raining_Zaisitsu.sData))
            .LINING_S_VText.Text = gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sData
            _Label1_0.Text = IIf(gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sUnit = "", "[" & gUnitForm1(1) & "]", gtSiteSetting.Haikan_Siyo.Raining_Onsoku.sUnit)

            .LINING_THICKNESSText.Text = gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sData
            _Label2_0.Text = IIf(gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sUnit = "", "[" & gUnitForm1(0) & "]", gtSiteSetting.Haikan_Siyo.Raining_Atsusa.sUnit)

            .KIND_OF_FLUIDCombo.SelectedIndex = CInt(IIf(gtSiteSetting.Haikan_Siyo.Ryutai_Syurui.sData = "", -1, gtSiteSetting.Haikan_Siyo.Ryutai_Syurui.sData))
            .FLUID_S_VText.Text = gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sData
            .Label1(1).Text = IIf(gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sUnit = "", "[" & gUnitForm1(1) & "]", gtSiteSetting.Haikan_Siyo.Ryutai_Onsoku.sUnit)

            .VISCOSITYText.Text = gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sData
            .Label3(0).Text = IIf(gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sUnit = "", "[" & gUnitForm1(2) & "]", gtSiteSetting.Haikan_Siyo.Donensei_Keisu.sUnit)

            .SENSOR_MOUNTCombo.SelectedIndex = CInt(IIf(gtSiteSetting.Sensor_Toritsuke.sData = "", -1, gtSiteSetting.Sensor_Toritsuke.sData))
            .TRANS_VOLTAGECombo.SelectedIndex = CInt(IIf(gtSiteSetting.Sosin_Denatsu.sData = "", -1, gtSiteSetting.Sosin_Denatsu.sData))
            .SENSOR_TYPECombo.SelectedIndex = CInt(IIf(gtSiteSetting.Sensor_Syurui.sData = "", -1, gtSiteSetting.Sensor_Syurui.sData))
            .cmbRyuryoUnit.SelectedIndex = CInt(IIf(gtSiteSetting.RyuUnit.sData = "", -1, gtSiteSetting.RyuUnit.sData))
            ' Parsed once here only to pick the branch below; the assignments reparse sData.
            Dim RyuSekiIndex As Integer = CInt(IIf(gtSiteSetting.RyuSeki.sData = "", -1, gtSiteSetting.RyuSeki.sData))

            ' A stored RyuSeki index of 8 is kept only when UNIT_FLAG is non-zero; with UNIT_FLAG
            ' 0 the combo falls back to index 0. Any other value, including -1 for empty, is
            ' applied unchanged.
            If (RyuSekiIndex = 8) Then
                If UNIT_FLAG = 0 Then
                    .cmbRyuryoSekisan.SelectedIndex = 0
                Else
                    .cmbRyuryoSekisan.SelectedIndex = CInt(IIf(gtSiteSetting.RyuSeki.sData = "", -1, gtSiteSetting.RyuSeki.sData))
                End If
            Else
                .cmbRyuryoSekisan.SelectedIndex = CInt(IIf(gtSiteSetting.RyuSeki.sData = "", -1, gtSiteSetting.RyuSeki.sData))
            End If

            .cmbTemp.SelectedIndex = CInt(IIf(gtSiteSetting.Temp.sData = "", -1, gtSiteSetting.Temp.sData))
            .cmbNetsuRyuryo.SelectedIndex = CInt(IIf(gtSiteSetting.NetsuRyu.sData = "", -1, gtSiteSetting.NetsuRyu.sData))
            .cmbNetsuSekisan.SelectedIndex = CInt(IIf(gtSiteSetting.NetsuSeki.sData = "", -1, gtSiteSetting.NetsuSeki.sData))
            .DAMPINGText.Text = gtSiteSetting.DmpCut.Dumping.sData
            .LOW_FLOW_OUTPUT_CUTText.Text = gtSiteSetting.DmpCut.Ryuryo_Cut.sData
            _Label2_9.Text = IIf(gtSiteSetting.DmpCut.Ryuryo_Cut.sUnit = "", "[" & gUnitForm1(1) & "]", gtSiteSetting.DmpCut.Ryuryo_Cut.sUnit)

            .ZEROText.Text = gtSiteSetting.Hosei.ZERO.sData
            _Label2_12.Text = IIf(gtSiteSetting.Hosei.ZERO.sUnit = "", "[" & gUnitForm1(1) & "]", gtSiteSetting.Hosei.ZERO.sUnit)

            .SPANText.Text = gtSiteSetting.Hosei.SPAN.sData
        End With
    End Sub

    Private Sub frmSiteSetting_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Dim blnDenso As Boolean

        ' While gblnUnderComm is set, CheckDenso is not called at all and every control below is
        ' disabled.
        If gblnUnderComm Then
            blnDenso = False
        Else
            blnDenso = CheckDenso(Me)
        End If

        With Me
            ' These fourteen buttons and two check boxes always share one enabled state,
            ' recomputed on every activation.
            If Not blnDenso Then
                .SetParameter.Enabled = False
                .SetParameter2.Enabled = False
                .SetParameter3.Enabled = False
                .ReadParameter.Enabled = False
                .ReadParameter2.Enabled = False
                .ReadParameter3.Enabled = False
                .SaveParameter.Enabled = False
                .SaveParameter2.Enabled = False
                .SaveParameter3.Enabled = False
                .CmdSiteChange.Enabled = False
                .CmdAdd.Enabled = False
                .CmdDel.Enabled = False
                .CmdBtnClear.Enabled = False
                .CmdBtnAdjust.Enabled = False
                .chkCheck2.Enabled = False
                .chkCheck3.Enabled = False
            Else
                .SetParameter.Enabled = True
                .SetParameter2.Enabled = True
                .SetParameter3.Enabled = True
                .ReadParameter.Enabled = True
                .ReadParameter2.Enabled = True
                .ReadParameter3.Enabled = True
                .SaveParameter.Enabled = True
                .SaveParameter2.Enabled = True
                .SaveParameter3.Enabled = True
                .CmdSiteChange.Enabled = True
                .CmdAdd.Enabled = True
                .CmdDel.Enabled = True
                .CmdBtnClear.Enabled = True
                .CmdBtnAdjust.Enabled = True
                .chkCheck2.Enabled = True
                .chkCheck3.Enabled = True
            End If
        End With

        ' Highlights the site-setup button on the MDI parent while this form is active; Deactivate
        ' restores bf_btn_color.
        MDIForm1.CmdSiteSetUp.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
        ' Reapplied on each activation so the combos follow the current UNIT_FLAG.
        Combo_Change(UNIT_FLAG)
    End Sub
	
	
	''' <summary>
	''' Deactivation ends this form's life. The button colour is restored and Taihi_Site runs first,
	''' then a visible form posts its Close through BeginInvoke, which runs from the message loop
	''' after this handler returns.
	''' </summary>
	Private Sub frmSiteSetting_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        MDIForm1.CmdSiteSetUp.BackColor = bf_btn_color
	    ' Runs on every deactivation, whether or not the form is still visible.
	    Call Taihi_Site()

        ' Under Mono an MDI child that closes inside another's activation, or again while closing, breaks the MDI client:
        ' close once that activation is over, and not when the form is already closing (hidden).
        If Me.Visible Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))

	End Sub
	
	
End Class

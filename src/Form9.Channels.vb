' Builds the chart series captions chosen in two combo boxes, looks up the free space on the drive
' that holds the data file, widens the combo drop-downs and fills the measurement form's captions
' from resources. Each combo handler joins the selected item's text with the text of one unit
' label and writes the result to its own chart series and to the shared gfSeries_Disp. Because
' both handlers write gfSeries_Disp, it always carries the label of whichever combo changed last.
' The caption initializer reads the resource strings first and then calls the unit loaders.
Option Strict Off
Option Explicit On 
Imports VB = Microsoft.VisualBasic


Partial Friend Class Form9
    Inherits System.Windows.Forms.Form

    '==============================================================================
    Private Sub _cmbSelect_0_SelectedValueChanged(sender As Object, e As EventArgs) Handles _cmbSelect_0.SelectedValueChanged
        ' The selected index picks which unit label is appended. The index is -1 when nothing is
        ' selected, which falls through to the final Else.
        Dim gcmbTmpData As Integer

        gcmbTmpData = _cmbSelect_0.SelectedIndex

        ' The text and the unit are joined with no separator. For example, combo text "A" and unit
        ' text "B" give the label "AB".
        If gcmbTmpData = 0 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblRyuryoUnit.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & lblRyuryoUnit.Text
        ElseIf gcmbTmpData = 1 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblPerUnit_0.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & _lblPerUnit_0.Text
        ElseIf gcmbTmpData = 2 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblRyusokuUnit.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & lblRyusokuUnit.Text
        ElseIf gcmbTmpData = 3 Then
            ' Indices 3 and 4 take the combo text alone, with no unit appended.
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text
        ElseIf gcmbTmpData = 4 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text
        ElseIf gcmbTmpData = 5 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_0.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_0.Text
        ElseIf gcmbTmpData = 6 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_1.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_1.Text
        ElseIf gcmbTmpData = 7 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblTempUnit_2.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & _lblTempUnit_2.Text
        ElseIf gcmbTmpData = 8 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & lblNetsuRyuryoUnit.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & lblNetsuRyuryoUnit.Text
        ElseIf gcmbTmpData = 9 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(0).Label = _cmbSelect_0.Text & _lblPerUnit_1.Text
            gfSeries_Disp.Label = _cmbSelect_0.Text & _lblPerUnit_1.Text
        Else
            ' An index outside 0 to 9 sets only gfSeries_Disp. The chart series keeps whatever
            ' label it had before.
            gfSeries_Disp.Label = "No Select"
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the handler above but targets series 1 instead of series 0, using the same
    ''' index-to-unit table. Any change to one table must be made in both handlers, or the two
    ''' series will show different units for the same item.
    ''' </summary>
    Private Sub _cmbSelect_1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles _cmbSelect_1.SelectedIndexChanged
        Dim gcmbTmpData As Integer

        gcmbTmpData = _cmbSelect_1.SelectedIndex

        ' As above, an index of -1 or above 9 reaches the Else and leaves SeriesList(1).Label
        ' unchanged.
        If gcmbTmpData = 0 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblRyuryoUnit.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & lblRyuryoUnit.Text
        ElseIf gcmbTmpData = 1 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblPerUnit_0.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & _lblPerUnit_0.Text
        ElseIf gcmbTmpData = 2 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblRyusokuUnit.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & lblRyusokuUnit.Text
        ElseIf gcmbTmpData = 3 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text
        ElseIf gcmbTmpData = 4 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text
        ElseIf gcmbTmpData = 5 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_0.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_0.Text
        ElseIf gcmbTmpData = 6 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_1.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_1.Text
        ElseIf gcmbTmpData = 7 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblTempUnit_2.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & _lblTempUnit_2.Text
        ElseIf gcmbTmpData = 8 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & lblNetsuRyuryoUnit.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & lblNetsuRyuryoUnit.Text
        ElseIf gcmbTmpData = 9 Then
            C1Chart1.ChartGroups(0).ChartData.SeriesList(1).Label = _cmbSelect_1.Text & _lblPerUnit_1.Text
            gfSeries_Disp.Label = _cmbSelect_1.Text & _lblPerUnit_1.Text
        Else
            gfSeries_Disp.Label = "No Select"
        End If
    End Sub
    '==============================================================================
    Private Function Check_DiskSize() As ULong
        ' Returns the free bytes of the drive named by the first two characters of
        ' fm9_gStrDataFile.
        Dim strDriveName As String
        Dim DiskBytes As ULong
        Dim WmiDisk As Management.ManagementObject

        ' Taking the first two characters assumes a path that starts with a drive letter. For
        ' example, "C:\data\log.csv" gives "C:", and the query path becomes
        ' Win32_LogicalDisk="C:". A string shorter than two characters makes Substring throw.
        strDriveName = fm9_gStrDataFile.Substring(0, 2)
        '指定ドライブの空き容量 -- strDriveName にはドライブのパスを入れる "A:" など
        WmiDisk = New Management.ManagementObject("Win32_LogicalDisk=" & Chr(34) & strDriveName & Chr(34))
        ' FreeSpace is read through WMI as a boxed value. With Option Strict Off it is converted
        ' implicitly to ULong when it is assigned.
        DiskBytes = WmiDisk.Properties("FreeSpace").Value
        ' Dispose runs only on the normal path. An exception from the constructor or the property
        ' read skips it and leaves the function.
        WmiDisk.Dispose()

        Return DiskBytes
    End Function

    '==============================================================================
    '=== ｺﾝﾎﾞﾎﾞｯｸｽ ｻｲｽﾞ処理 (Form9) ================================================
    Private Sub _cmbSelect_0_DropDown(sender As Object, e As EventArgs) Handles _cmbSelect_0.DropDown
        ' Both drop-down handlers pass the sending combo box, typed as Control, to the same
        ' DropDownReSize routine.
        Call DropDownReSize(CType(sender, Control))
    End Sub
    Private Sub _cmbSelect_1_DropDown(sender As Object, e As EventArgs) Handles _cmbSelect_1.DropDown
        Call DropDownReSize(CType(sender, Control))
    End Sub
    '==============================================================================
    ' <機能>
    '   Form9 のステータスフレームを初期化する
    ' <機能説明>
    '   Form9 のステータスフレーム各コントロールに初期値を設定する
    ' <引数説明>
    '   入力    : なし
    '   出力    : なし
    '   入力／出力 : なし
    ' <備考>
    '   なし
    '==============================================================================
    Private Sub C01_KEISOKU_FrmInit()
        ' frmTmp is only an alias for this form instance. Setting it to Nothing at the end clears
        ' the local variable and does not affect the form.
        Dim frmTmp As Form9 = Me

        '＜計測＞フォーム

        '== 操作ボタン ============================================================
        frmTmp.Stop_Renamed.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1970)
        ' In VB, + binds tighter than &, so the offset is added to BASE before it is joined to
        ' "str". For example, if BASE were 10000, this key would be "str11230".
        ' ResourceManager.GetString returns Nothing when no resource has that key.
        frmTmp.Start.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1230)
        frmTmp.SaveCSV.Text = My.Resources.ResourceManager.GetString("str" & BASE + 180)
        frmTmp.cmdConfScale.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6206)

        '-- グループ --------------------------------------------------------------
        frmTmp.Frame6.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1510)

        '-- 単位ラベル ------------------------------------------------------------
        frmTmp.lblRyuryo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2220)
        frmTmp.lblRyuryoPer.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2230)
        frmTmp.lblRyusoku.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2180)
        frmTmp.lblRAS.Text = My.Resources.ResourceManager.GetString("str" & BASE + 450)
        frmTmp.lblPlusSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2360)
        frmTmp.lblMinusSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2370)
        frmTmp.lblPlusSekisanPulse.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5664)
        frmTmp.lblMinusSekisanPulse.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5666)

        frmTmp.lblNetsuRyuryo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5404)
        frmTmp.lblNetsuRyuryoPer.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6203)
        frmTmp.lblPNetsuSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6204)
        frmTmp.lblMNetsuSekisan.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6205)
        frmTmp.lblSTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5681)
        frmTmp.lblRTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5683)
        frmTmp.lblDiffTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 6202)

        '-- グラフ選択ラベル ------------------------------------------------------
        frmTmp.lblSelect(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2100)
        ' The two graph-selection captions use adjacent keys, BASE + 2100 and BASE + 2110, one for
        ' each combo box.
        frmTmp.lblSelect(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 2110)

        '-- フォームラベル --------------------------------------------------------
        frmTmp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1310)

        '== %単位の設定 ===========================================================
        frmTmp.lblPerUnit(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)
        ' Both percent unit labels take the same resource key. Their texts are what the combo
        ' handlers append for indices 1 and 9.
        frmTmp.lblPerUnit(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 10)

        ' The unit loaders run after the captions are set, so anything they write to these
        ' controls is not overwritten by the resource captions above.
        Call SubGetUnit(UNIT_FLAG)          '単位系指定の読込
        Call SubGetSekisanUnit(UNIT_FLAG)   '積算単位系指定の読込
        ' Dropping the alias is only local cleanup; the form and its controls stay as set.
        frmTmp = Nothing
    End Sub

End Class

' Handlers for the site settings form. Two master check boxes copy their state onto fixed groups
' of item check boxes, and Set_Opt turns a number from 1 to 32 into a checked option control, a
' site name and a highlighted grid row. Values 1 to 16 map to rows 0 to 15 of DataGridView1, and
' values 17 to 32 map to rows 0 to 15 of DataGridView2. Option Strict Off lets integers stand in
' for CheckState values and lets an Object cell value be assigned to Text.
Option Strict Off
Option Explicit On
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

    Public WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel

#Region "ｵﾌﾟｼｮﾝﾎﾞﾀﾝﾁｪｯｸ処理"

    ''' <summary>
    ''' When the master box is Checked (CheckState 1), all fifteen sensor, pipe, fluid and lining
    ''' items are checked. Any other state, including Indeterminate (2), clears them all.
    ''' </summary>
    Private Sub chkCheck2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCheck2.CheckedChanged
        If chkCheck2.CheckState = 1 Then
            SENSOR_SPACINGCheck.CheckState = 1
            SENSOR_SPACINGCheck2.CheckState = 1
            OUTER_DIAMETER.CheckState = 1
            PIPE_MATERIAL.CheckState = 1
            TRANS_FREQUENCY.CheckState = 1
            WALL_THICKNESS.CheckState = 1
            KIND_OF_FLUID.CheckState = 1
            FLUID_S_V.CheckState = 1
            LINING_MATERIAL.CheckState = 1
            LINING_S_V.CheckState = 1
            LINING_THICKNESS.CheckState = 1
            VISCOSITY.CheckState = 1
            SENSOR_MOUNT.CheckState = 1
            TRANS_VOLTAGE.CheckState = 1
            SENSOR_TYPE.CheckState = 1
        Else
            SENSOR_SPACINGCheck.CheckState = 0
            SENSOR_SPACINGCheck2.CheckState = 0
            OUTER_DIAMETER.CheckState = 0
            PIPE_MATERIAL.CheckState = 0
            TRANS_FREQUENCY.CheckState = 0
            WALL_THICKNESS.CheckState = 0
            KIND_OF_FLUID.CheckState = 0
            FLUID_S_V.CheckState = 0
            LINING_MATERIAL.CheckState = 0
            LINING_S_V.CheckState = 0
            LINING_THICKNESS.CheckState = 0
            VISCOSITY.CheckState = 0
            SENSOR_MOUNT.CheckState = 0
            TRANS_VOLTAGE.CheckState = 0
            SENSOR_TYPE.CheckState = 0
        End If
    End Sub

    ''' <summary>
    ''' Same cascade for the nine flow, totalizer, temperature, damping, cut-off, zero and span
    ''' items: Checked sets them all, and any other state clears them.
    ''' </summary>
    Private Sub chkCheck3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCheck3.CheckedChanged
        If chkCheck3.CheckState = 1 Then
            chkRyuryoUnit.CheckState = 1
            chkRyuryoSekisan.CheckState = 1
            chkTemp.CheckState = 1
            chkNetsuRyuryo.CheckState = 1
            chkNetsuSekisan.CheckState = 1
            DAMPING.CheckState = 1
            LOW_FLOW_OUTPUT_CUT.CheckState = 1
            ZERO.CheckState = 1
            SPAN.CheckState = 1
        Else
            chkRyuryoUnit.CheckState = 0
            chkRyuryoSekisan.CheckState = 0
            chkTemp.CheckState = 0
            chkNetsuRyuryo.CheckState = 0
            chkNetsuSekisan.CheckState = 0
            DAMPING.CheckState = 0
            LOW_FLOW_OUTPUT_CUT.CheckState = 0
            ZERO.CheckState = 0
            SPAN.CheckState = 0
        End If
    End Sub

    ''' <summary>
    ''' Opt must be 1 to 32 for a control to be checked. With 0 or a negative value no control is
    ''' checked, the site name is left as it was, and every row in both grids ends up deselected.
    ''' </summary>
    Private Sub Set_Opt(ByRef Opt As Integer)
        If Opt = 1 Then : Option1.Checked = True : End If
        If Opt = 2 Then : Option2.Checked = True : End If
        If Opt = 3 Then : Option3.Checked = True : End If
        If Opt = 4 Then : Option4.Checked = True : End If
        If Opt = 5 Then : Option5.Checked = True : End If
        If Opt = 6 Then : Option6.Checked = True : End If
        If Opt = 7 Then : Option7.Checked = True : End If
        If Opt = 8 Then : Option8.Checked = True : End If
        If Opt = 9 Then : Option9.Checked = True : End If
        If Opt = 10 Then : Option10.Checked = True : End If
        If Opt = 11 Then : Option11.Checked = True : End If
        If Opt = 12 Then : Option12.Checked = True : End If
        If Opt = 13 Then : Option13.Checked = True : End If
        If Opt = 14 Then : Option14.Checked = True : End If
        If Opt = 15 Then : Option15.Checked = True : End If
        If Opt = 16 Then : Option16.Checked = True : End If
        If Opt = 17 Then : Option17.Checked = True : End If
        If Opt = 18 Then : Option18.Checked = True : End If
        If Opt = 19 Then : Option19.Checked = True : End If
        If Opt = 20 Then : Option20.Checked = True : End If
        If Opt = 21 Then : Option21.Checked = True : End If
        If Opt = 22 Then : Option22.Checked = True : End If
        If Opt = 23 Then : Option23.Checked = True : End If
        If Opt = 24 Then : Option24.Checked = True : End If
        If Opt = 25 Then : Option25.Checked = True : End If
        If Opt = 26 Then : Option26.Checked = True : End If
        If Opt = 27 Then : Option27.Checked = True : End If
        If Opt = 28 Then : Option28.Checked = True : End If
        If Opt = 29 Then : Option29.Checked = True : End If
        If Opt = 30 Then : Option30.Checked = True : End If
        If Opt = 31 Then : Option31.Checked = True : End If
        If Opt = 32 Then : Option32.Checked = True : End If




        ' Column 1 of the matching grid row supplies the site name.
        If Opt > 0 Then
            'マニュアルのグリッドサイトNo.表示系統に置き換え
            If Opt > 0 And Opt <= 16 Then
                txtSiteName.Text = DataGridView1.Item(1, Opt - 1).Value
            Else
                txtSiteName.Text = DataGridView2.Item(1, Opt - 17).Value
            End If
        End If


        ' Clears any earlier highlight in both grids so that at most one row stays selected. This
        ' assumes each grid has at least 16 rows.
        For i As Integer = 0 To 15
            DataGridView1.Rows(i).Selected = False
            DataGridView2.Rows(i).Selected = False
        Next


        ' Runs after the clearing loop, so the row for Opt is the only one left selected. It uses
        ' the same index mapping as the site name lookup.
        If Opt > 0 Then
            If Opt > 0 And Opt <= 16 Then
                DataGridView1.Rows(Opt - 1).Selected = True
            Else
                DataGridView2.Rows(Opt - 17).Selected = True
            End If
        End If

    End Sub

#End Region

End Class

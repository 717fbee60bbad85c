' Keeps the optional inputs of this form consistent: each check box enables or disables the input
' it gates, and numeric text boxes are validated both when their box is ticked and when focus
' leaves them. Every numeric check passes the box text and its length to chkNumeric and stores the
' outcome in the shared rinf; a negative result selects the whole text, shows the resource message
' keyed by BASE + 3920 and returns focus to the box. Three combo boxes act as masters: particular
' selected indices decide whether dependent check boxes can be used at all. A dependent text box
' is enabled only while its check box is both enabled and checked. The unit combos copy their
' selected index into module-level gint values as soon as the selection changes.
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmSiteSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ticking the box enables the text box and re-checks any text already in it, so a value typed
    ''' earlier and left invalid is caught again; unticking only disables the box and keeps its
    ''' text.
    ''' </summary>
    Private Sub OUTER_DIAMETER_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OUTER_DIAMETER.CheckStateChanged
        If OUTER_DIAMETER.CheckState = System.Windows.Forms.CheckState.Checked Then
            OUTER_DIAMETERText.Enabled = True
            ' Empty text is skipped here, so ticking an empty box raises no message; the Leave
            ' handler below has no such guard and checks empty text as well.
            If OUTER_DIAMETERText.Text <> "" Then
                ' chkNumeric receives the text and its length; only the sign of its result is used
                ' here, with a negative value meaning the text is rejected, and rinf keeps that
                ' result after the handler returns.
                rinf = chkNumeric((OUTER_DIAMETERText.Text), Len(OUTER_DIAMETERText.Text))
                If rinf < 0 Then
                    ' Selecting from 0 to the text length highlights the whole entry, so the
                    ' user's next keystroke replaces the rejected value.
                    OUTER_DIAMETERText.SelectionStart = 0
                    OUTER_DIAMETERText.SelectionLength = Len(OUTER_DIAMETERText.Text)
                    ' The resource key is "str" followed by the sum, so the shown message moves
                    ' with BASE; for instance a BASE of 1000 would look up str4920. Every numeric
                    ' box in this form uses the same key.
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    ' Focus returns to the rejected box so the user corrects it in place.
                    OUTER_DIAMETERText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            ' Disabling keeps the text, so a later tick restores and re-validates the same value.
            OUTER_DIAMETERText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs whenever focus leaves the box, whatever the check box state. Because a rejected value
    ''' pulls focus back, Leave fires again on the next attempt to move away, and the user stays in
    ''' the box until chkNumeric returns zero or more.
    ''' </summary>
    Private Sub OUTER_DIAMETERText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OUTER_DIAMETERText.Leave
        ' Unlike the tick handler, this also checks empty text, so whether an empty box traps
        ' focus depends on what chkNumeric returns for a length of 0.
        rinf = chkNumeric((OUTER_DIAMETERText.Text), Len(OUTER_DIAMETERText.Text))
        If rinf < 0 Then
            OUTER_DIAMETERText.SelectionStart = 0
            OUTER_DIAMETERText.SelectionLength = Len(OUTER_DIAMETERText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            OUTER_DIAMETERText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Only enables the material list; the dependent frequency input keeps whatever state the last
    ''' selection change gave it, even while the list is disabled.
    ''' </summary>
    Private Sub PIPE_MATERIAL_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PIPE_MATERIAL.CheckStateChanged
        If PIPE_MATERIAL.CheckState = System.Windows.Forms.CheckState.Checked Then
            PIPE_MATERIALCombo.Enabled = True
        Else
            PIPE_MATERIALCombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Selecting index 12 makes the frequency check box usable, and its text box opens only if that
    ''' box is already ticked. Any other index, including -1 for no selection, disables both.
    ''' </summary>
    Private Sub PIPE_MATERIALCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIPE_MATERIALCombo.SelectedIndexChanged
        With Me
            ' The test is on the position in the list, so reordering or inserting items in
            ' PIPE_MATERIALCombo changes which entry opens the frequency input.
            If .PIPE_MATERIALCombo.SelectedIndex = 12 Then
                .TRANS_FREQUENCY.Enabled = True
                If .TRANS_FREQUENCY.CheckState = System.Windows.Forms.CheckState.Checked Then
                    .TRANS_FREQUENCYText.Enabled = True
                End If
            Else
                ' Both controls are disabled, but their check state and text stay as they were and
                ' come back if index 12 is selected again.
                .TRANS_FREQUENCY.Enabled = False
                .TRANS_FREQUENCYText.Enabled = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Frequency box whose enablement is also decided by the pipe material selection, so ticking it
    ''' is not enough on its own.
    ''' </summary>
    Private Sub TRANS_FREQUENCY_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRANS_FREQUENCY.CheckStateChanged
        If TRANS_FREQUENCY.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' The Enabled test stops a box that is ticked while disabled (for example when set
            ' from code) from opening its text box. The numeric check below still runs on existing
            ' text, so a message can appear for a box the user cannot edit.
            If TRANS_FREQUENCY.Enabled Then
                TRANS_FREQUENCYText.Enabled = True
            End If
            If TRANS_FREQUENCYText.Text <> "" Then
                rinf = chkNumeric((TRANS_FREQUENCYText.Text), Len(TRANS_FREQUENCYText.Text))
                If rinf < 0 Then
                    TRANS_FREQUENCYText.SelectionStart = 0
                    TRANS_FREQUENCYText.SelectionLength = Len(TRANS_FREQUENCYText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    TRANS_FREQUENCYText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            ' Unticking always disables the text box, whatever the material selection is.
            TRANS_FREQUENCYText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same focus-trapping check as the other Leave handlers; it only fires if the box could take
    ''' focus, which requires index 12 in the material list and a ticked box.
    ''' </summary>
    Private Sub TRANS_FREQUENCYText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRANS_FREQUENCYText.Leave
        rinf = chkNumeric((TRANS_FREQUENCYText.Text), Len(TRANS_FREQUENCYText.Text))
        If rinf < 0 Then
            TRANS_FREQUENCYText.SelectionStart = 0
            TRANS_FREQUENCYText.SelectionLength = Len(TRANS_FREQUENCYText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            TRANS_FREQUENCYText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Independent numeric input: no combo affects it, so ticking alone enables the text box.
    ''' </summary>
    Private Sub WALL_THICKNESS_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WALL_THICKNESS.CheckStateChanged
        If WALL_THICKNESS.CheckState = System.Windows.Forms.CheckState.Checked Then
            WALL_THICKNESSText.Enabled = True
            If WALL_THICKNESSText.Text <> "" Then
                rinf = chkNumeric((WALL_THICKNESSText.Text), Len(WALL_THICKNESSText.Text))
                If rinf < 0 Then
                    WALL_THICKNESSText.SelectionStart = 0
                    WALL_THICKNESSText.SelectionLength = Len(WALL_THICKNESSText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    WALL_THICKNESSText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            WALL_THICKNESSText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Validates on exit, including empty text, and pulls focus back on rejection.
    ''' </summary>
    Private Sub WALL_THICKNESSText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WALL_THICKNESSText.Leave
        rinf = chkNumeric((WALL_THICKNESSText.Text), Len(WALL_THICKNESSText.Text))
        If rinf < 0 Then
            WALL_THICKNESSText.SelectionStart = 0
            WALL_THICKNESSText.SelectionLength = Len(WALL_THICKNESSText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            WALL_THICKNESSText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Only gates the lining list; the thickness and S_V inputs follow the list's selection, not
    ''' this box.
    ''' </summary>
    Private Sub LINING_MATERIAL_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_MATERIAL.CheckStateChanged
        If LINING_MATERIAL.CheckState = System.Windows.Forms.CheckState.Checked Then
            LINING_MATERIALCombo.Enabled = True
        Else
            LINING_MATERIALCombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Two independent tests run on every selection change, so one index can affect both inputs.
    ''' Index 0 disables thickness and leaves S_V disabled. Index 7 enables the thickness box and
    ''' the S_V box. Index 3 enables only thickness. Index -1 (no selection) also enables thickness,
    ''' because it is not 0.
    ''' </summary>
    Private Sub LINING_MATERIALCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LINING_MATERIALCombo.SelectedIndexChanged
        With Me
            ' Index 0 is the only entry that turns thickness off; every other position, including
            ' -1, turns it on.
            If .LINING_MATERIALCombo.SelectedIndex = 0 Then
                .LINING_THICKNESS.Enabled = False
                .LINING_THICKNESSText.Enabled = False
            Else
                ' Making the check box usable does not tick it, so the text box opens only if the
                ' user had ticked it before.
                .LINING_THICKNESS.Enabled = True
                If .LINING_THICKNESS.CheckState = System.Windows.Forms.CheckState.Checked Then
                    .LINING_THICKNESSText.Enabled = True
                End If
            End If

            ' Index 7 is the only entry that enables S_V, and it does so independently of the
            ' thickness branch above.
            If .LINING_MATERIALCombo.SelectedIndex = 7 Then
                .LINING_S_V.Enabled = True
                If .LINING_S_V.CheckState = System.Windows.Forms.CheckState.Checked Then
                    .LINING_S_VText.Enabled = True
                End If
            Else
                ' Disabling leaves the S_V check state and text untouched, so they come back
                ' unchanged if index 7 is chosen again.
                .LINING_S_V.Enabled = False
                .LINING_S_VText.Enabled = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Follows the same pattern as the frequency box: the text box opens only if the lining list
    ''' has made this check box enabled.
    ''' </summary>
    Private Sub LINING_S_V_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_S_V.CheckStateChanged
        If LINING_S_V.CheckState = System.Windows.Forms.CheckState.Checked Then
            If LINING_S_V.Enabled Then
                LINING_S_VText.Enabled = True
            End If
            ' Existing text is checked even when the Enabled test above failed, so a disabled S_V
            ' box can still raise the message.
            If LINING_S_VText.Text <> "" Then
                rinf = chkNumeric((LINING_S_VText.Text), Len(LINING_S_VText.Text))
                If rinf < 0 Then
                    LINING_S_VText.SelectionStart = 0
                    LINING_S_VText.SelectionLength = Len(LINING_S_VText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    LINING_S_VText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            ' Unticking always disables the S_V text box, independent of the lining selection.
            LINING_S_VText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs only once the S_V text box has had focus, which requires index 7 in the lining list and
    ''' a ticked box.
    ''' </summary>
    Private Sub LINING_S_VText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LINING_S_VText.Leave
        rinf = chkNumeric((LINING_S_VText.Text), Len(LINING_S_VText.Text))
        If rinf < 0 Then
            LINING_S_VText.SelectionStart = 0
            LINING_S_VText.SelectionLength = Len(LINING_S_VText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            LINING_S_VText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Thickness is gated twice: the lining list must not be at index 0, and this box must be
    ''' ticked.
    ''' </summary>
    Private Sub LINING_THICKNESS_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LINING_THICKNESS.CheckStateChanged
        If LINING_THICKNESS.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' Without this test, ticking the box while lining index 0 is selected would enable a
            ' text box that the list meant to keep closed.
            If LINING_THICKNESS.Enabled Then
                LINING_THICKNESSText.Enabled = True
            End If
            If LINING_THICKNESSText.Text <> "" Then
                rinf = chkNumeric((LINING_THICKNESSText.Text), Len(LINING_THICKNESSText.Text))
                If rinf < 0 Then
                    LINING_THICKNESSText.SelectionStart = 0
                    LINING_THICKNESSText.SelectionLength = Len(LINING_THICKNESSText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    LINING_THICKNESSText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            LINING_THICKNESSText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The same on-exit check as the others; an empty value is still passed to chkNumeric.
    ''' </summary>
    Private Sub LINING_THICKNESSText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LINING_THICKNESSText.Leave
        rinf = chkNumeric((LINING_THICKNESSText.Text), Len(LINING_THICKNESSText.Text))
        If rinf < 0 Then
            LINING_THICKNESSText.SelectionStart = 0
            LINING_THICKNESSText.SelectionLength = Len(LINING_THICKNESSText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            LINING_THICKNESSText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Only gates the fluid list; the dependent S_V input is driven by the list's selection
    ''' handler.
    ''' </summary>
    Private Sub KIND_OF_FLUID_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KIND_OF_FLUID.CheckStateChanged
        If KIND_OF_FLUID.CheckState = System.Windows.Forms.CheckState.Checked Then
            KIND_OF_FLUIDCombo.Enabled = True
        Else
            KIND_OF_FLUIDCombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Index 16 is the only entry that makes the fluid S_V check box usable; any other index,
    ''' including -1, disables both the check box and its text box.
    ''' </summary>
    Private Sub KIND_OF_FLUIDCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KIND_OF_FLUIDCombo.SelectedIndexChanged
        With Me
            ' The comparison is by list position, so changing the order of KIND_OF_FLUIDCombo
            ' items changes which entry opens the S_V input.
            If .KIND_OF_FLUIDCombo.SelectedIndex = 16 Then
                .FLUID_S_V.Enabled = True
                If .FLUID_S_V.CheckState = System.Windows.Forms.CheckState.Checked Then
                    .FLUID_S_VText.Enabled = True
                End If
            Else
                .FLUID_S_V.Enabled = False
                .FLUID_S_VText.Enabled = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Mirrors the lining S_V handler: enablement needs both the tick and index 16 in the fluid
    ''' list.
    ''' </summary>
    Private Sub FLUID_S_V_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FLUID_S_V.CheckStateChanged
        If FLUID_S_V.CheckState = System.Windows.Forms.CheckState.Checked Then
            ' A tick made while the box is disabled leaves the text box closed, but the numeric
            ' check below still runs on any stored text.
            If FLUID_S_V.Enabled Then
                FLUID_S_VText.Enabled = True
            End If
            If FLUID_S_VText.Text <> "" Then
                rinf = chkNumeric((FLUID_S_VText.Text), Len(FLUID_S_VText.Text))
                If rinf < 0 Then
                    FLUID_S_VText.SelectionStart = 0
                    FLUID_S_VText.SelectionLength = Len(FLUID_S_VText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    FLUID_S_VText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            FLUID_S_VText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fires only after the box has had focus, so index 16 and a tick were in place when the user
    ''' edited it.
    ''' </summary>
    Private Sub FLUID_S_VText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FLUID_S_VText.Leave
        rinf = chkNumeric((FLUID_S_VText.Text), Len(FLUID_S_VText.Text))
        If rinf < 0 Then
            FLUID_S_VText.SelectionStart = 0
            FLUID_S_VText.SelectionLength = Len(FLUID_S_VText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            FLUID_S_VText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Independent numeric input with no master combo; ticking enables and re-validates the stored
    ''' text.
    ''' </summary>
    Private Sub VISCOSITY_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VISCOSITY.CheckStateChanged
        If VISCOSITY.CheckState = System.Windows.Forms.CheckState.Checked Then
            VISCOSITYText.Enabled = True
            If VISCOSITYText.Text <> "" Then
                rinf = chkNumeric((VISCOSITYText.Text), Len(VISCOSITYText.Text))
                If rinf < 0 Then
                    VISCOSITYText.SelectionStart = 0
                    VISCOSITYText.SelectionLength = Len(VISCOSITYText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    VISCOSITYText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            VISCOSITYText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Rejects on exit with the same shared message and keeps focus until chkNumeric stops
    ''' returning a negative value.
    ''' </summary>
    Private Sub VISCOSITYText_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VISCOSITYText.Leave
        rinf = chkNumeric((VISCOSITYText.Text), Len(VISCOSITYText.Text))
        If rinf < 0 Then
            VISCOSITYText.SelectionStart = 0
            VISCOSITYText.SelectionLength = Len(VISCOSITYText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            VISCOSITYText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Gates the mounting list only; nothing in this form reacts to its selection.
    ''' </summary>
    Private Sub SENSOR_MOUNT_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SENSOR_MOUNT.CheckStateChanged
        If SENSOR_MOUNT.CheckState = System.Windows.Forms.CheckState.Checked Then
            SENSOR_MOUNTCombo.Enabled = True
        Else
            SENSOR_MOUNTCombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Simple gate: the tick state alone decides whether the voltage list is editable.
    ''' </summary>
    Private Sub TRANS_VOLTAGE_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TRANS_VOLTAGE.CheckStateChanged
        If TRANS_VOLTAGE.CheckState = System.Windows.Forms.CheckState.Checked Then
            TRANS_VOLTAGECombo.Enabled = True
        Else
            TRANS_VOLTAGECombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Simple gate for the sensor type list; no other control depends on it here.
    ''' </summary>
    Private Sub SENSOR_TYPE_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SENSOR_TYPE.CheckStateChanged
        If SENSOR_TYPE.CheckState = System.Windows.Forms.CheckState.Checked Then
            SENSOR_TYPECombo.Enabled = True
        Else
            SENSOR_TYPECombo.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Ticking enables the unit list, but the stored unit index is not cleared or restored when the
    ''' box is unticked.
    ''' </summary>
    Private Sub chkRyuryoUnit_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRyuryoUnit.CheckStateChanged
        If chkRyuryoUnit.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbRyuryoUnit.Enabled = True
        Else
            cmbRyuryoUnit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the global on every selection change, including changes made from code while the list
    ''' is disabled, so gintRyuryoUnit follows the list even when chkRyuryoUnit is unticked.
    ''' </summary>
    Private Sub cmbRyuryoUnit_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRyuryoUnit.SelectedIndexChanged
        ' CShort narrows the Integer index to Short; clearing the selection stores -1.
        gintRyuryoUnit = CShort(cmbRyuryoUnit.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Gates the Sekisan list; as with the other unit lists, the global is not reset on untick.
    ''' </summary>
    Private Sub chkRyuryoSekisan_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRyuryoSekisan.CheckStateChanged
        If chkRyuryoSekisan.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbRyuryoSekisan.Enabled = True
        Else
            cmbRyuryoSekisan.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the position, not the item text, into gintSekisanUnit, so the list order defines the
    ''' stored code; no selection gives -1.
    ''' </summary>
    Private Sub cmbRyuryoSekisan_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbRyuryoSekisan.SelectedIndexChanged
        gintSekisanUnit = CShort(cmbRyuryoSekisan.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Enables the temperature unit list only while ticked.
    ''' </summary>
    Private Sub chkTemp_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTemp.CheckStateChanged
        If chkTemp.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbTemp.Enabled = True
        Else
            cmbTemp.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' gintTempUnit changes immediately, before the form is confirmed, so other code reading it
    ''' sees the new index at once.
    ''' </summary>
    Private Sub cmbTemp_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbTemp.SelectedIndexChanged
        gintTempUnit = CShort(cmbTemp.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Gates the NetsuRyuryo unit list without touching gintNRyuryoUnit.
    ''' </summary>
    Private Sub chkNetsuRyuryo_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNetsuRyuryo.CheckStateChanged
        If chkNetsuRyuryo.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbNetsuRyuryo.Enabled = True
        Else
            cmbNetsuRyuryo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Stores the raw position in gintNRyuryoUnit, so the first item gives 0 and a cleared
    ''' selection gives -1.
    ''' </summary>
    Private Sub cmbNetsuRyuryo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNetsuRyuryo.SelectedIndexChanged
        gintNRyuryoUnit = CShort(cmbNetsuRyuryo.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Last unit gate; the tick state only changes whether the list is editable.
    ''' </summary>
    Private Sub chkNetsuSekisan_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNetsuSekisan.CheckStateChanged
        If chkNetsuSekisan.CheckState = System.Windows.Forms.CheckState.Checked Then
            cmbNetsuSekisan.Enabled = True
        Else
            cmbNetsuSekisan.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Like the other unit handlers, this writes gintNSekisanUnit regardless of chkNetsuSekisan.
    ''' </summary>
    Private Sub cmbNetsuSekisan_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmbNetsuSekisan.SelectedIndexChanged
        gintNSekisanUnit = CShort(cmbNetsuSekisan.SelectedIndex)
    End Sub
    ''' <summary>
    ''' Independent numeric input; ticking enables the box and re-checks any non-empty value already
    ''' there.
    ''' </summary>
    Private Sub DAMPING_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DAMPING.CheckStateChanged
        If DAMPING.CheckState = System.Windows.Forms.CheckState.Checked Then
            DAMPINGText.Enabled = True
            If DAMPINGText.Text <> "" Then
                rinf = chkNumeric((DAMPINGText.Text), Len(DAMPINGText.Text))
                If rinf < 0 Then
                    DAMPINGText.SelectionStart = 0
                    DAMPINGText.SelectionLength = Len(DAMPINGText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    DAMPINGText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            DAMPINGText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' On-exit check that holds focus on rejection, including for empty text.
    ''' </summary>
    Private Sub DAMPINGText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DAMPINGText.Leave
        rinf = chkNumeric((DAMPINGText.Text), Len(DAMPINGText.Text))
        If rinf < 0 Then
            DAMPINGText.SelectionStart = 0
            DAMPINGText.SelectionLength = Len(DAMPINGText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            DAMPINGText.Focus()
            Exit Sub
        Else
        End If
    End Sub
    ''' <summary>
    ''' Another ungated numeric input: only its own check box decides enablement.
    ''' </summary>
    Private Sub LOW_FLOW_OUTPUT_CUT_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LOW_FLOW_OUTPUT_CUT.CheckStateChanged
        If LOW_FLOW_OUTPUT_CUT.CheckState = System.Windows.Forms.CheckState.Checked Then
            LOW_FLOW_OUTPUT_CUTText.Enabled = True
            If LOW_FLOW_OUTPUT_CUTText.Text <> "" Then
                rinf = chkNumeric((LOW_FLOW_OUTPUT_CUTText.Text), Len(LOW_FLOW_OUTPUT_CUTText.Text))
                If rinf < 0 Then
                    LOW_FLOW_OUTPUT_CUTText.SelectionStart = 0
                    LOW_FLOW_OUTPUT_CUTText.SelectionLength = Len(LOW_FLOW_OUTPUT_CUTText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    LOW_FLOW_OUTPUT_CUTText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            LOW_FLOW_OUTPUT_CUTText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Validates on exit and returns focus until the value passes chkNumeric.
    ''' </summary>
    Private Sub LOW_FLOW_OUTPUT_CUTText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LOW_FLOW_OUTPUT_CUTText.Leave
        rinf = chkNumeric((LOW_FLOW_OUTPUT_CUTText.Text), Len(LOW_FLOW_OUTPUT_CUTText.Text))
        If rinf < 0 Then
            LOW_FLOW_OUTPUT_CUTText.SelectionStart = 0
            LOW_FLOW_OUTPUT_CUTText.SelectionLength = Len(LOW_FLOW_OUTPUT_CUTText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            LOW_FLOW_OUTPUT_CUTText.Focus()
            Exit Sub
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same tick-then-validate pattern; unticking disables the box and keeps its text.
    ''' </summary>
    Private Sub ZERO_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZERO.CheckStateChanged
        If ZERO.CheckState = System.Windows.Forms.CheckState.Checked Then
            ZEROText.Enabled = True
            If ZEROText.Text <> "" Then
                rinf = chkNumeric((ZEROText.Text), Len(ZEROText.Text))
                If rinf < 0 Then
                    ZEROText.SelectionStart = 0
                    ZEROText.SelectionLength = Len(ZEROText.Text)
                    VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
                    ZEROText.Focus()
                    Exit Sub
                Else
                End If
            End If
        Else
            ZEROText.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Final on-exit check; like every Leave handler here, it overwrites rinf even when the value
    ''' passes.
    ''' </summary>
    Private Sub ZEROText_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ZEROText.Leave
        rinf = chkNumeric((ZEROText.Text), Len(ZEROText.Text))
        If rinf < 0 Then
            ZEROText.SelectionStart = 0
            ZEROText.SelectionLength = Len(ZEROText.Text)
            VB.MsgBox(My.Resources.ResourceManager.GetString("str" & (BASE + 3920)))
            ZEROText.Focus()
            Exit Sub
        Else
        End If
    End Sub
End Class

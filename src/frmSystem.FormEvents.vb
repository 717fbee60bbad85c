' Handles the system-settings form's events. Three master checkboxes each tick or clear a fixed
' group of item checkboxes, then call Text_Box_Enable when ticked or Text_Box_Able when cleared.
' On activation the form decides whether its set, read and save buttons, master checkboxes and
' frames can be used. That depends on gblnUnderComm and on CheckDenso(Me). Activation also
' recolors the MDI parent's CmdSystemSet button. Deactivation restores that color and schedules
' the form's own close, so each visit starts from the designer state.
Option Strict Off
Option Explicit On
Imports C1.Win.C1Chart
Partial Friend Class frmSystem
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' Off-light controls. chkOffLight is one of the items driven by the first master checkbox,
    ''' chkSystemONOFF.
    ''' </summary>
    Public WithEvents grpOffLight As System.Windows.Forms.GroupBox
    Public WithEvents chkOffLight As System.Windows.Forms.CheckBox
    Public WithEvents txtOffLight As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' Dispose follows ShowDialog because a form shown modally is only hidden, not disposed, when
    ''' the user closes it.
    ''' </summary>
    Private Sub CmdTimeSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdTimeSet.Click
        frmTimeSet.ShowDialog()
        frmTimeSet.Dispose()
    End Sub

    ''' <summary>
    ''' First master checkbox: drives the unit, time, measurement-method, print and off-light items
    ''' together. An item already in the target state raises no change event of its own when set
    ''' again.
    ''' </summary>
    Private Sub chkSystemONOFF_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSystemONOFF.CheckStateChanged
        ' Anything other than Checked, including Indeterminate, takes the clearing branch.
        If chkSystemONOFF.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.UNIT_SYSTEM.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkTime.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkMeasMethod.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkPrint.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkOffLight.CheckState = System.Windows.Forms.CheckState.Checked
            ' Runs only after all five items have been set, so it sees the final states.
            Text_Box_Enable()
        Else
            Me.UNIT_SYSTEM.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkTime.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkMeasMethod.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkPrint.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkOffLight.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text_Box_Able()
        End If
    End Sub

    ''' <summary>
    ''' Second master checkbox: drives the analog I/O, AI and channel items and the adjust item,
    ''' using the same tick-then-refresh order as the first.
    ''' </summary>
    Private Sub chkSystemONOFF2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSystemONOFF2.CheckStateChanged
        If chkSystemONOFF2.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.chkAnalogIO.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkAI1.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkAI2.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ChkCH1AI.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ChkCH1DI.CheckState = System.Windows.Forms.CheckState.Checked
            Me.ChkCH2AI.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkAdjust.CheckState = System.Windows.Forms.CheckState.Checked
            Text_Box_Enable()
        Else
            Me.chkAnalogIO.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkAI1.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkAI2.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.ChkCH1AI.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.ChkCH1DI.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.ChkCH2AI.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkAdjust.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text_Box_Able()
        End If
    End Sub

	''' <summary>
	''' Third master checkbox: drives the mode, operation, coefficient, flow and the four
	''' temperature items, again setting every item before refreshing the text boxes.
	''' </summary>
	Private Sub chkSystemONOFF3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSystemONOFF3.CheckStateChanged
		If chkSystemONOFF3.CheckState = System.Windows.Forms.CheckState.Checked Then
            Me.chkMode.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkOperate.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkMeasRyuryo.CheckState = System.Windows.Forms.CheckState.Checked
			Me.chkSendTemp.CheckState = System.Windows.Forms.CheckState.Checked
			Me.chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkReturnTemp.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Checked
            Text_Box_Enable()
		Else
            Me.chkMode.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkOperate.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkNetsuKeisuu.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkMeasRyuryo.CheckState = System.Windows.Forms.CheckState.Unchecked
			Me.chkSendTemp.CheckState = System.Windows.Forms.CheckState.Unchecked
			Me.chkConfTemp1.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkReturnTemp.CheckState = System.Windows.Forms.CheckState.Unchecked
            Me.chkConfTemp2.CheckState = System.Windows.Forms.CheckState.Unchecked
            Text_Box_Able()
		End If
	End Sub

	''' <summary>
	''' Runs each time the form gains focus, so the enabled state is re-evaluated on every return to
	''' it.
	''' </summary>
	Private Sub frmSystem_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Dim bRet As Boolean

		' While gblnUnderComm is True, CheckDenso is not called and the controls are disabled.
		If gblnUnderComm = True Then
			bRet = False
		Else
			' CheckDenso receives the form itself. Its Boolean result alone decides the branch
			' below.
			bRet = CheckDenso(Me)
		End If

		With Me
			' Both branches touch the same eighteen controls. A control added to one list must
			' also be added to the other, or it keeps a stale state.
			If bRet = False Then
				.CmdSystemSet.Enabled = False
				.CmdSystemRead.Enabled = False
				.CmdSystemSave.Enabled = False
				.chkSystemONOFF.Enabled = False
				.CmdSystemSet2.Enabled = False
				.CmdSystemRead2.Enabled = False
				.CmdSystemSave2.Enabled = False
				.chkSystemONOFF2.Enabled = False
				.CmdSystemSet3.Enabled = False
				.CmdSystemRead3.Enabled = False
				.CmdSystemSave3.Enabled = False
				.chkSystemONOFF3.Enabled = False
				.CmdMemClear.Enabled = False
				.CmdTestMode.Enabled = False
				.grpTime.Enabled = False
				.Frame4.Enabled = False
				.Frame5.Enabled = False
				.Frame6.Enabled = False
			Else
				.CmdSystemSet.Enabled = True
				.CmdSystemRead.Enabled = True
				.CmdSystemSave.Enabled = True
				.chkSystemONOFF.Enabled = True
				.CmdSystemSet2.Enabled = True
				.CmdSystemRead2.Enabled = True
				.CmdSystemSave2.Enabled = True
				.chkSystemONOFF2.Enabled = True
				.CmdSystemSet3.Enabled = True
				.CmdSystemRead3.Enabled = True
				.CmdSystemSave3.Enabled = True
				.chkSystemONOFF3.Enabled = True
				.CmdMemClear.Enabled = True
				.CmdTestMode.Enabled = True
				.grpTime.Enabled = True
				.Frame4.Enabled = True
				.Frame5.Enabled = True
				.Frame6.Enabled = True
			End If
		End With

        ' Highlights the parent's CmdSystemSet button while this form is active. Deactivate undoes
        ' this.
        MDIForm1.CmdSystemSet.BackColor = System.Drawing.ColorTranslator.FromOle(&H80C0FF)
	End Sub

	Private Sub frmSystem_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        ' Puts back the color held in bf_btn_color, which this file reads but never sets.
        MDIForm1.CmdSystemSet.BackColor = bf_btn_color
        ' The form closes as soon as it loses activation, so its checkbox choices are not kept
        ' between visits.
        ' Under Mono an MDI child that closes inside another's activation, or again while closing, breaks the MDI client:
        ' close once that activation is over, and not when the form is already closing (hidden).
        If Me.Visible Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
	End Sub

End Class

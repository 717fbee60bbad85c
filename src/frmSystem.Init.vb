' Sets the captions of a three-tab settings form from resource strings, opens a modal dialog from
' three channel buttons, and refreshes two temperature-unit labels whenever a tab is selected.
' Every caption key is "str" followed by BASE plus a fixed offset, so BASE chooses which block of
' strings is shown. Each channel button writes a code into frmAIDI.Status, shows that form
' modally, then re-runs three checkbox handlers. Tab selection first reloads the unit settings
' through getSystemUnit and get6Unit, because the label choice reads UNIT_FLAG and gintTempUnit.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class frmSystem
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' frmAIDI learns which button opened it through Status: 1 here, 2 and 3 in the next two
	''' handlers. The only value read back afterwards is -1.
	''' </summary>
	Private Sub CmdCH14mA20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCH14mA20.Click
		frmAIDI.Status = 1
		' Style 1 makes the form modal, so the lines below run only after the dialog is dismissed.
		Call VB6.ShowForm(frmAIDI, 1, MDIForm1)
		' The form is closed here only when it reports -1; any other returned status leaves the
		' form as it is.
		If frmAIDI.Status = -1 Then frmAIDI.Close()
		' The three CheckStateChanged handlers are called directly with a new EventArgs so that
		' whatever they derive from the checkbox states is applied again after the dialog. All
		' three button handlers use the same order: CH1AI, CH1DI, CH2AI.
		Call ChkCH1AI_CheckStateChanged(ChkCH1AI, New System.EventArgs())
		Call ChkCH1DI_CheckStateChanged(ChkCH1DI, New System.EventArgs())
		Call ChkCH2AI_CheckStateChanged(ChkCH2AI, New System.EventArgs())
	End Sub
	
	Private Sub CmdCH11V5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCH11V5.Click
		frmAIDI.Status = 2
		Call VB6.ShowForm(frmAIDI, 1, MDIForm1)
		If frmAIDI.Status = -1 Then frmAIDI.Close()
		Call ChkCH1AI_CheckStateChanged(ChkCH1AI, New System.EventArgs())
		Call ChkCH1DI_CheckStateChanged(ChkCH1DI, New System.EventArgs())
		Call ChkCH2AI_CheckStateChanged(ChkCH2AI, New System.EventArgs())
	End Sub
	
	Private Sub CmdCH24mA20_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdCH24mA20.Click
		frmAIDI.Status = 3
		Call VB6.ShowForm(frmAIDI, 1, MDIForm1)
		If frmAIDI.Status = -1 Then frmAIDI.Close()
		Call ChkCH1AI_CheckStateChanged(ChkCH1AI, New System.EventArgs())
		Call ChkCH1DI_CheckStateChanged(ChkCH1DI, New System.EventArgs())
		Call ChkCH2AI_CheckStateChanged(ChkCH2AI, New System.EventArgs())
	End Sub
	
	
	''' <summary>
	''' Only assigns captions and input limits; it reads no device or saved values.
	''' </summary>
	Private Sub C06_SYSTEM_FrmInit()
		With Me
			' The resource key is "str" followed by the sum. For example, with BASE = 0 the key is
			' "str650", so every offset in this method must exist in each string block that BASE
			' can select.
			.Text = My.Resources.ResourceManager.GetString("str" & BASE + 650)
			.SSTab1.TabPages.Item(0).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7534)
			.SSTab1.TabPages.Item(1).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7535)
			.SSTab1.TabPages.Item(2).Text = My.Resources.ResourceManager.GetString("str" & BASE + 7536)
			' Offset 2140 is reused for all three Save buttons. Read (2030) and Set (1650) are
			' shared by their three buttons in the same way.
			.CmdSystemSave.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
			.CmdSystemSave2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
			.CmdSystemSave3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2140)
			.CmdSystemRead.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
			.CmdSystemRead2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
			.CmdSystemRead3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 2030)
			.CmdSystemSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
			.CmdSystemSet2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
			.CmdSystemSet3.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1650)
			.CmdTimeSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7504)
			.CmdMemClear.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1685)
			.CmdCH14mA20.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7532)
			.CmdCH11V5.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7533)
			.CmdCH24mA20.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7532)
			.CmdTestMode.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1210)
			.grpBaseSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7534)
			.chkTime.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7537)
			.lbTimeSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7538)
			' When BASE is 0, the two parts are joined with no separator; for any other BASE, a
			' space is inserted. The same rule applies to CH1AI_DEFINITIONFrame below.
			If BASE = 0 Then
				.UNIT_SYSTEM.Text = My.Resources.ResourceManager.GetString("str" & BASE + 630) & My.Resources.ResourceManager.GetString("str" & BASE + 4680)
			Else
				.UNIT_SYSTEM.Text = My.Resources.ResourceManager.GetString("str" & BASE + 630) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 4680)
			End If
			.chkMeasMethod.Text = My.Resources.ResourceManager.GetString("str" & BASE + 811)
			.chkPrint.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7507)
			.chkOffLight.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7578)
			.grpIOSet.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7610)
			.chkAnalogIO.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7535)
			.chkAI1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5674)
			.chkAI2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5675)
			If BASE = 0 Then
				.CH1AI_DEFINITIONFrame.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1967) & My.Resources.ResourceManager.GetString("str" & BASE + 7006)
			Else
				.CH1AI_DEFINITIONFrame.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1967) & " " & My.Resources.ResourceManager.GetString("str" & BASE + 7006)
			End If
			.grpInCH1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7539)
			.ChkCH1AI.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7541)
			.ChkCH1DI.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7542)
			.CH2AI_DEFINITIONFrame.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7540)
			.ChkCH2AI.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7541)
			.chkAdjust.Text = My.Resources.ResourceManager.GetString("str" & BASE + 1910)
			' Only the unit comes from resources. The numbers 4 and 20 are literal text placed in
			' front of it.
			.Rdo4mA.Text = "4" & My.Resources.ResourceManager.GetString("str" & BASE + 7004)
			.Rdo20mA.Text = "20" & My.Resources.ResourceManager.GetString("str" & BASE + 7004)
			.Frame1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7536)
			.chkMode.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5677)
			.chkOperate.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5678)
			.chkNetsuKeisuu.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5679)
			.chkMeasRyuryo.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5680)
			.chkSendTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5681)
			.chkConfTemp1.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5682)
			.chkReturnTemp.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5683)
			.chkConfTemp2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 5682)
			.grpOutProof.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7585)
			' These bracketed units come from fm6_SubTemp_Tab indexed by gintTempUnit.
			' SSTab1_Selected later replaces them with resource strings.
			.Label1.Text = "[" & fm6_SubTemp_Tab(gintTempUnit) & "]"
			.Label2.Text = "[" & fm6_SubTemp_Tab(gintTempUnit) & "]"
			' Only the two ConfTemp boxes change with UNIT_FLAG: they allow 3 characters when it
			' is 0 and 5 otherwise. OffLight stays at 2 and NetsuKeisuu stays at 5 in both
			' branches.
			If UNIT_FLAG = 0 Then
				.txtOffLight.MaxLength = 2
				.txtNetsuKeisuu.MaxLength = 5
				.txtConfTemp1.MaxLength = 3
				.txtConfTemp2.MaxLength = 3
			Else
				.txtOffLight.MaxLength = 2
				.txtNetsuKeisuu.MaxLength = 5
				.txtConfTemp1.MaxLength = 5
				.txtConfTemp2.MaxLength = 5
			End If
		End With
	End Sub
	
	''' <summary>
	''' All three combo boxes pass themselves to the same DropDownReSize routine when their list
	''' opens.
	''' </summary>
	Private Sub cmbMeasMethod_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMeasMethod.DropDown
		DropDownReSize(sender)
	End Sub
	
	Private Sub cmbAI1_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAI1.DropDown
		DropDownReSize(sender)
	End Sub
	
	Private Sub cmbAI2_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbAI2.DropDown
		DropDownReSize(sender)
	End Sub
	
	Private Sub SSTab1_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles SSTab1.Selected
		' The unit globals are reloaded on every tab change, so the labels follow the latest
		' settings rather than the values seen when the form opened.
		Call getSystemUnit()
		Call get6Unit()
		' Key choice: with UNIT_FLAG 0, unit 0 gives 5644; with any other UNIT_FLAG, unit 0 gives
		' 5646. Any nonzero gintTempUnit gives 5645 under both flags.
		If UNIT_FLAG = 0 Then
			If gintTempUnit = 0 Then
				Label1.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5644) & "]"
				Label2.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5644) & "]"
			Else
				Label1.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5645) & "]"
				Label2.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5645) & "]"
			End If
		Else
			If gintTempUnit = 0 Then
				Label1.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5646) & "]"
				Label2.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5646) & "]"
			Else
				Label1.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5645) & "]"
				Label2.Text = "[" & My.Resources.ResourceManager.GetString("str" & BASE + 5645) & "]"
			End If
		End If
	End Sub
	
	
End Class

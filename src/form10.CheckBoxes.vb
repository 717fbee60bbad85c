' Keeps the enabled state of this form's input controls consistent with its check boxes and radio
' options. Most settings follow one pattern: a master check box enables a pair of Auto/Manual
' options, and the value input is enabled only while the master is checked and Manual is selected.
' The master handler and the Manual/Auto handlers each enforce that rule from their own side, so
' the state is right whichever control changes last. The display-data options set the shared
' gsDispData code and the profile controls. The stop button sets shared flags and calls
' setOpenFormCtrl(True).
Option Strict Off
Option Explicit On
Partial Friend Class form10
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Checking the master enables both options but enables the input only if Manual is already
	''' selected. For example, checking with Manual selected enables FldVelInput. Checking with Auto
	''' selected leaves the input disabled, as the last uncheck or the Auto handler left it.
	''' </summary>
	Private Sub FldVelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FldVelCheck.CheckStateChanged
		If FldVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			FldVelCtlAutoOption.Enabled = True
			FldVelCtlManualOption.Enabled = True
			' This nested test keeps the rule that the input is editable only when the master is
			' checked and Manual is chosen.
			If FldVelCtlManualOption.Checked = True Then
				FldVelInput.Enabled = True
			End If
		Else
			' Unchecking disables the input even when Manual is selected. The Manual option keeps
			' its Checked value, so checking the master again restores the input without the user
			' choosing Manual a second time.
			FldVelCtlAutoOption.Enabled = False
			FldVelCtlManualOption.Enabled = False
			FldVelInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern as FldVelCheck, applied to the SensorSendF option pair and
	''' SensorSendFInput.
	''' </summary>
	Private Sub SensorSendFCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorSendFCheck.CheckStateChanged
		If SensorSendFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			SensorSendFCtlAutoOption.Enabled = True
			SensorSendFCtlManualOption.Enabled = True
			If SensorSendFCtlManualOption.Checked = True Then
				SensorSendFInput.Enabled = True
			End If
		Else
			SensorSendFCtlAutoOption.Enabled = False
			SensorSendFCtlManualOption.Enabled = False
			SensorSendFInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern, applied to the SampleF controls.
	''' </summary>
	Private Sub SampleFCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SampleFCheck.CheckStateChanged
		If SampleFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			SampleFCtlAutoOption.Enabled = True
			SampleFCtlManualOption.Enabled = True
			If SampleFCtlManualOption.Checked = True Then
				SampleFInput.Enabled = True
			End If
		Else
			SampleFCtlAutoOption.Enabled = False
			SampleFCtlManualOption.Enabled = False
			SampleFInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern, applied to the Sd controls.
	''' </summary>
	Private Sub SdCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SdCheck.CheckStateChanged
		If SdCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			SdCtlAutoOption.Enabled = True
			SdCtlManualOption.Enabled = True
			If SdCtlManualOption.Checked = True Then
				SdInput.Enabled = True
			End If
		Else
			SdCtlAutoOption.Enabled = False
			SdCtlManualOption.Enabled = False
			SdInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern, applied to the Prf controls.
	''' </summary>
	Private Sub PrfCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrfCheck.CheckStateChanged
		If PrfCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			PrfCtlAutoOption.Enabled = True
			PrfCtlManualOption.Enabled = True
			If PrfCtlManualOption.Checked = True Then
				PrfInput.Enabled = True
			End If
		Else
			PrfCtlAutoOption.Enabled = False
			PrfCtlManualOption.Enabled = False
			PrfInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern, except that the value is chosen from ChannelCombo rather than typed
	''' into an input box.
	''' </summary>
	Private Sub ChannelCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChannelCheck.CheckStateChanged
		If ChannelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			ChannelCtlAutoOption.Enabled = True
			ChannelCtlManualOption.Enabled = True
			If ChannelCtlManualOption.Checked = True Then
				ChannelCombo.Enabled = True
			End If
		Else
			ChannelCtlAutoOption.Enabled = False
			ChannelCtlManualOption.Enabled = False
			ChannelCombo.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' A direct one-to-one toggle with no Auto/Manual pair: the input is enabled exactly while the
	''' box is checked.
	''' </summary>
	Private Sub repeatPRFCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RepeatPRFCheck.CheckStateChanged
		If RepeatPRFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			RepeatPRFInput.Enabled = True
		Else
			RepeatPRFInput.Enabled = False
		End If
	End Sub
	
	Private Sub SensorCyclePulseCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorCyclePulseCheck.CheckStateChanged
		If SensorCyclePulseCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			SensorCyclePulseCombo.Enabled = True
		Else
			SensorCyclePulseCombo.Enabled = False
		End If
	End Sub
	
	Private Sub IntegralCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IntegralCheck.CheckStateChanged
		If IntegralCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			IntegralCombo.Enabled = True
		Else
			IntegralCombo.Enabled = False
		End If
	End Sub
	
	Private Sub PhaseCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PhaseCheck.CheckStateChanged
		If PhaseCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			PhaseCombo.Enabled = True
		Else
			PhaseCombo.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same master pattern, but Manual governs two inputs, SgainInput and EgainInput, which are
	''' always enabled and disabled together.
	''' </summary>
	Private Sub GainCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GainCheck.CheckStateChanged
		If GainCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			GainCtlAutoOption.Enabled = True
			GainCtlManualOption.Enabled = True
			If GainCtlManualOption.Checked = True Then
				SgainInput.Enabled = True
				EgainInput.Enabled = True
			End If
		Else
			GainCtlAutoOption.Enabled = False
			GainCtlManualOption.Enabled = False
			SgainInput.Enabled = False
			EgainInput.Enabled = False
		End If
		
	End Sub
	
	''' <summary>
	''' SuccessRateCheck, PowerCheck and StandardDivCheck are also checked and unchecked by
	''' chkJudgment. Changing them there runs these handlers, so their inputs follow.
	''' </summary>
	Private Sub SuccessRateCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SuccessRateCheck.CheckStateChanged
		If SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			SuccessRateInput.Enabled = True
		Else
			SuccessRateInput.Enabled = False
		End If
	End Sub
	
	Private Sub PowerCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PowerCheck.CheckStateChanged
		If PowerCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			PowerInput.Enabled = True
		Else
			PowerInput.Enabled = False
		End If
	End Sub
	
	Private Sub StandardDivCheck_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StandardDivCheck.CheckStateChanged
		If StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
			StandardDivInput.Enabled = True
		Else
			StandardDivInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' CheckedChanged fires both when an option is selected and when it is deselected, so
	''' eventSender.Checked limits the work to selection. Reading Checked from an Object is
	''' late-bound and compiles only because Option Strict is Off. The input is enabled only if the
	''' matching master box is also checked.
	''' </summary>
	Private Sub WedgeVelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WedgeVelCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If WedgeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				WedgeVelInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Choosing Auto disables the input without testing the master, because disabled is the correct
	''' state whether the master is checked or not.
	''' </summary>
	Private Sub WedgeVelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WedgeVelCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			WedgeVelInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule as the wedge handler, for PipeVelInput under PipeVelCheck.
	''' </summary>
	Private Sub PipeVelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PipeVelCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If PipeVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				PipeVelInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for PipeVelInput.
	''' </summary>
	Private Sub PipeVelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PipeVelCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			PipeVelInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for LiningVelInput under LiningVelCheck.
	''' </summary>
	Private Sub LiningVelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LiningVelCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If LiningVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				LiningVelInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for LiningVelInput.
	''' </summary>
	Private Sub LiningVelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LiningVelCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			LiningVelInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' This mirrors the nested test in FldVelCheck_CheckStateChanged from the option side. If the
	''' master is checked and the user moves from Auto to Manual, the Auto handler's event is
	''' skipped because its Checked is False, and this handler enables the input.
	''' </summary>
	Private Sub FldVelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FldVelCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If FldVelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				FldVelInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for FldVelInput.
	''' </summary>
	Private Sub FldVelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FldVelCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			FldVelInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for SensorSendFInput under SensorSendFCheck.
	''' </summary>
	Private Sub SensorSendFCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorSendFCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If SensorSendFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				SensorSendFInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for SensorSendFInput.
	''' </summary>
	Private Sub SensorSendFCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorSendFCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			SensorSendFInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for SampleFInput under SampleFCheck.
	''' </summary>
	Private Sub SampleFCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SampleFCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If SampleFCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				SampleFInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for SampleFInput.
	''' </summary>
	Private Sub SampleFCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SampleFCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			SampleFInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for SdInput under SdCheck.
	''' </summary>
	Private Sub SdCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SdCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If SdCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				SdInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for SdInput.
	''' </summary>
	Private Sub SdCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SdCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			SdInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for PrfInput under PrfCheck.
	''' </summary>
	Private Sub PrfCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrfCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If PrfCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				PrfInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for PrfInput.
	''' </summary>
	Private Sub PrfCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrfCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			PrfInput.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Same Manual rule, for ChannelCombo under ChannelCheck.
	''' </summary>
	Private Sub ChannelCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChannelCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If ChannelCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				ChannelCombo.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same Auto rule, for ChannelCombo.
	''' </summary>
	Private Sub ChannelCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChannelCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			ChannelCombo.Enabled = False
		End If
	End Sub
	
	''' <summary>
	''' Enables both gain inputs together, and only while GainCheck is checked.
	''' </summary>
	Private Sub GainCtlManualOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GainCtlManualOption.CheckedChanged
		If eventSender.Checked Then
			If GainCheck.CheckState = System.Windows.Forms.CheckState.Checked Then
				SgainInput.Enabled = True
				EgainInput.Enabled = True
			End If
		End If
	End Sub
	
	''' <summary>
	''' Disables both gain inputs together when Auto is chosen.
	''' </summary>
	Private Sub GainCtlAutoOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GainCtlAutoOption.CheckedChanged
		If eventSender.Checked Then
			SgainInput.Enabled = False
			EgainInput.Enabled = False
		End If
	End Sub
	
	
	
	''' <summary>
	''' The flow display enables both the averaging and the spot controls and leaves whichever of
	''' the two is selected unchanged. It then stores code "1" in gsDispData.
	''' </summary>
	Private Sub DispdataFlowOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DispdataFlowOption.CheckedChanged
		If eventSender.Checked Then
			
			VProfileAverageOption.Enabled = True
			VProfileAverageCountText.Enabled = True
			VProfileSpotOption.Enabled = True
			VProfileSpotCountCombo.Enabled = True
			gsDispData = "1"
			
		End If
	End Sub
	
	''' <summary>
	''' The power display allows only the spot controls, disables averaging and stores code "3".
	''' </summary>
	Private Sub DispdataPowerOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DispdataPowerOption.CheckedChanged
		If eventSender.Checked Then
			
			VProfileAverageOption.Enabled = False
			VProfileAverageCountText.Enabled = False
			VProfileSpotOption.Enabled = True
			VProfileSpotCountCombo.Enabled = True
			' Forcing the spot option on makes an enabled choice the selected one. Without it, a
			' previously chosen averaging option could stay selected while disabled.
			VProfileSpotOption.Checked = True
			gsDispData = "3"
			
		End If
	End Sub
	
	''' <summary>
	''' The STD display behaves like the power display but stores code "2". The codes therefore run
	''' flow 1, STD 2, power 3, which is not the order of these handlers.
	''' </summary>
	Private Sub DispdataSTDOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DispdataSTDOption.CheckedChanged
		If eventSender.Checked Then
			
			VProfileAverageOption.Enabled = False
			VProfileAverageCountText.Enabled = False
			VProfileSpotOption.Enabled = True
			VProfileSpotCountCombo.Enabled = True
			VProfileSpotOption.Checked = True
			gsDispData = "2"
			
		End If
	End Sub
	
	''' <summary>
	''' The sensor-mode combo can be used only while its check box is checked.
	''' </summary>
	Private Sub chkSensorMode_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSensorMode.CheckStateChanged
		If chkSensorMode.CheckState = System.Windows.Forms.CheckState.Checked Then
			cmbSensorMode.Enabled = True
		Else
			cmbSensorMode.Enabled = False
		End If
	End Sub
	
	'à¿íËó¶É`ÉFÉbÉNÅiTEST)
	Private Sub chkJudgment_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkJudgment.CheckStateChanged
		' Checking judgment enables the measure-direction options and the three result check
		' boxes. Unchecking disables them again.
		If chkJudgment.CheckState = System.Windows.Forms.CheckState.Checked Then
			optMeasureU.Enabled = True
			optMeasureD.Enabled = True
			SuccessRateCheck.Enabled = True
			PowerCheck.Enabled = True
			StandardDivCheck.Enabled = True
			SuccessRateCheck.Enabled = True
			PowerCheck.Enabled = True
			StandardDivCheck.Enabled = True
			' Setting CheckState raises each box's CheckStateChanged handler when the value
			' changes. SuccessRateInput, PowerInput and StandardDivInput are therefore enabled
			' through those handlers as well.
			SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Checked
			PowerCheck.CheckState = System.Windows.Forms.CheckState.Checked
			StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			optMeasureU.Enabled = False
			optMeasureD.Enabled = False
			SuccessRateCheck.Enabled = False
			PowerCheck.Enabled = False
			StandardDivCheck.Enabled = False
			SuccessRateCheck.Enabled = False
			PowerCheck.Enabled = False
			StandardDivCheck.Enabled = False
			' Clearing the boxes runs their handlers, which disable the three inputs. Nothing
			' stays editable under a disabled check box.
			SuccessRateCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
			PowerCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
			StandardDivCheck.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
	End Sub
	
	'îgå`I²óÕÉÇÅ[ÉhÅ@ÉXÉgÉbÉvÉ{É^ÉìÉ_ÉEÉìëÄçÏ
	Private Sub VProfileStopButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VProfileStopButton.Click
		' Stopping sets the shared stop flag to 1, copies g_RTime into RecvTimedOut and clears
		' lstartFlag. It then disables this button and re-enables other form controls through
		' setOpenFormCtrl(True).
		g_iRcv_Stop_F = 1
		'ëóÇËégópÃﬂ∞ÀﬁÇÃë“çÆéûä‘ÇÇëﬁîÇÇ≥ÇπÇÈ
		RecvTimedOut = g_RTime
		
		'îgå`ï`âÊÉÇÅ[Éhí‚é~É{É^Éìñ≥å¯
		lstartFlag = 0
		' The button disables itself, so a second stop cannot be issued until other code enables
		' it again.
		Me.VProfileStopButton.Enabled = False
		
		'â‚à¯äOïîêßå‰ÉtÉâÉOâê
		Call setOpenFormCtrl(True)
		
	End Sub
	
	
End Class

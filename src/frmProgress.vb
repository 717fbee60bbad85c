Option Strict Off
Option Explicit On
''' <summary>
''' Shown modally while a background read runs (logger download: mintFormFunc 1; settings dump: 0).
''' Its owner's RunWorkerCompleted disposes it, which ends ShowDialog.
''' </summary>
Friend Class frmProgress
	Inherits System.Windows.Forms.Form

	''' <summary>1 = logger download, whose worker sets SizeOfReal (KB read so far).</summary>
	Public mintFormFunc As Short
	Public SizeOfReal As Long

	Private Sub frmProgress_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.Text = MSG_TITLE
	End Sub

	Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
		Label2.Text = My.Resources.ResourceManager.GetString("str" & BASE + 7720) & " : " & CStr(SizeOfReal)
	End Sub

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' The download stops after its current chunk, through Cancel_Read_Logger_File.
		cmdCancel.Enabled = False
		If mintFormFunc = 1 Then frmLogger.BackgroundWorker1.CancelAsync()
	End Sub
End Class

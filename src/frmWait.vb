' A form whose cancel button raises the shared g_iWait_Cancel_F flag.
Option Strict Off
Option Explicit On
Friend Class frmWait
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCan.Click
		' Only sets 1; this form never clears it.
		g_iWait_Cancel_F = 1
	End Sub
End Class

Partial Class frmSiteSetting
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _Frame8_10 As System.Windows.Forms.GroupBox
	Public WithEvents LOW_FLOW_OUTPUT_CUT As System.Windows.Forms.CheckBox
	Public WithEvents LOW_FLOW_OUTPUT_CUTText As System.Windows.Forms.TextBox
	Public WithEvents _Label2_9 As System.Windows.Forms.Label
	Public WithEvents _Frame8_9 As System.Windows.Forms.GroupBox
	Public WithEvents DAMPINGText As System.Windows.Forms.TextBox
	Public WithEvents DAMPING As System.Windows.Forms.CheckBox
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Frame8_8 As System.Windows.Forms.GroupBox
	Public WithEvents grpOutControl As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents _StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar2 As System.Windows.Forms.StatusStrip
	Public WithEvents Frame8 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label12 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region
End Class

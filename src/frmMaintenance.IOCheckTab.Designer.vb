Partial Friend Class frmMaintenance
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
	
	Public WithEvents cmbTestMode As System.Windows.Forms.ComboBox
	Public WithEvents chkTestMode As System.Windows.Forms.CheckBox
	Public WithEvents lbTrac As System.Windows.Forms.Label
	Public WithEvents lbTestData As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents txtIOutCheck As System.Windows.Forms.TextBox
	Public WithEvents chkIOutCheck As System.Windows.Forms.CheckBox
	Public WithEvents lbIOutCheck As System.Windows.Forms.Label
	Public WithEvents lbAdjust As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents grpAnalogOut As System.Windows.Forms.GroupBox
	Public WithEvents CmdSaveFileSet As System.Windows.Forms.Button
	Public WithEvents CmdReadGo As System.Windows.Forms.Button
	Public WithEvents txtAllReadFile As System.Windows.Forms.TextBox
	Public WithEvents chkAllRead As System.Windows.Forms.CheckBox
	Public WithEvents lbAllReadFile As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents txtVersion As System.Windows.Forms.TextBox
	Public WithEvents chkVersion As System.Windows.Forms.CheckBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _SSTab1_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents _StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel2 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar2 As System.Windows.Forms.StatusStrip
	Public WithEvents Combo1 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Frame8 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblGain As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region 
End Class

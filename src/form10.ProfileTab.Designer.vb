Partial Friend Class form10
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナによって生成されたコード "
	Public WithEvents VProfileAverageCountText As System.Windows.Forms.TextBox
	Public WithEvents VProfileSpotCountCombo As System.Windows.Forms.ComboBox
	Public WithEvents VProfileSpotOption As System.Windows.Forms.RadioButton
	Public WithEvents VProfileAverageOption As System.Windows.Forms.RadioButton
	Public WithEvents _Label2_3 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents Frame20 As System.Windows.Forms.GroupBox
	Public WithEvents DispCycleText As System.Windows.Forms.TextBox
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Frame18 As System.Windows.Forms.GroupBox
	Public WithEvents CycleTimer As System.Windows.Forms.Timer
	Public WithEvents VProfileSaveButton As System.Windows.Forms.Button
	Public WithEvents VProfileStartButton As System.Windows.Forms.Button
	Public WithEvents VProfileStopButton As System.Windows.Forms.Button
	Public WithEvents lblRAS As System.Windows.Forms.Label
	Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents SaveInfButton As System.Windows.Forms.Button
	Public WithEvents ReadInfButton As System.Windows.Forms.Button
	Public WithEvents _SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents _StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel3 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel4 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel5 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents _StatusBar2_Panel6 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar2 As System.Windows.Forms.StatusStrip
	Public WithEvents Combo1 As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents Frame8 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
	Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents optSyunji As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region
End Class

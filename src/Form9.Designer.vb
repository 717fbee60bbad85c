Partial Friend Class Form9
	Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "
	Public WithEvents _NetsuSekisanUnit_1 As System.Windows.Forms.Label
	Public WithEvents lblMNetsuSekisan As System.Windows.Forms.Label
	Public WithEvents lblPNetsuSekisan As System.Windows.Forms.Label
	Public WithEvents _NetsuSekisanUnit_0 As System.Windows.Forms.Label
	Public WithEvents lblNetsuRyuryo As System.Windows.Forms.Label
	Public WithEvents lblNetsuRyuryoUnit As System.Windows.Forms.Label
	Public WithEvents lblSTemp As System.Windows.Forms.Label
	Public WithEvents _lblTempUnit_0 As System.Windows.Forms.Label
	Public WithEvents lblMinusSekisanPulse As System.Windows.Forms.Label
	Public WithEvents _lblSekisanUnit_1 As System.Windows.Forms.Label
	Public WithEvents lblMinusSekisan As System.Windows.Forms.Label
	Public WithEvents lblPlusSekisanPulse As System.Windows.Forms.Label
	Public WithEvents _lblSekisanUnit_0 As System.Windows.Forms.Label
	Public WithEvents lblPlusSekisan As System.Windows.Forms.Label
	Public WithEvents lblRAS As System.Windows.Forms.Label
	Public WithEvents lblRyusokuUnit As System.Windows.Forms.Label
	Public WithEvents lblRyusoku As System.Windows.Forms.Label
	Public WithEvents _lblPerUnit_0 As System.Windows.Forms.Label
	Public WithEvents lblRyuryoUnit As System.Windows.Forms.Label
	Public WithEvents lblRyuryoPer As System.Windows.Forms.Label
	Public WithEvents lblRyuryo As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents lblPath As System.Windows.Forms.Label
	Public WithEvents NetsuSekisanUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents cmbSelect As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
	Public WithEvents lblPerUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblSekisanUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblSelect As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents lblTempUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
#End Region 
End Class

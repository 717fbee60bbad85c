Partial Friend Class form10
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents optMeasureU As System.Windows.Forms.RadioButton
	Public WithEvents StandardDivInput As System.Windows.Forms.TextBox
	Public WithEvents StandardDivCheck As System.Windows.Forms.CheckBox
	Public WithEvents PowerInput As System.Windows.Forms.TextBox
	Public WithEvents PowerCheck As System.Windows.Forms.CheckBox
	Public WithEvents SuccessRateInput As System.Windows.Forms.TextBox
	Public WithEvents SuccessRateCheck As System.Windows.Forms.CheckBox
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents Frame15 As System.Windows.Forms.GroupBox
	Public WithEvents GainCheck As System.Windows.Forms.CheckBox
	Public WithEvents GainCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents GainCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame13 As System.Windows.Forms.GroupBox
	Public WithEvents PhaseCombo As System.Windows.Forms.ComboBox
	Public WithEvents PhaseCheck As System.Windows.Forms.CheckBox
	Public WithEvents Frame12 As System.Windows.Forms.GroupBox
	Public WithEvents IntegralCheck As System.Windows.Forms.CheckBox
	Public WithEvents IntegralCombo As System.Windows.Forms.ComboBox
	Public WithEvents Frame11 As System.Windows.Forms.GroupBox
	Public WithEvents ChannelCombo As System.Windows.Forms.ComboBox
	Public WithEvents ChannelCheck As System.Windows.Forms.CheckBox
	Public WithEvents ChannelCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents ChannelCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents PrfInput As System.Windows.Forms.TextBox
	Public WithEvents PrfCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents PrfCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents PrfCheck As System.Windows.Forms.CheckBox
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Frame8_0 As System.Windows.Forms.GroupBox
	Public WithEvents SdCheck As System.Windows.Forms.CheckBox
	Public WithEvents SdCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents SdCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents SampleFCheck As System.Windows.Forms.CheckBox
	Public WithEvents SampleFCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents SampleFCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents SensorCyclePulseCheck As System.Windows.Forms.CheckBox
	Public WithEvents SensorCyclePulseCombo As System.Windows.Forms.ComboBox
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents SensorSendFInput As System.Windows.Forms.TextBox
	Public WithEvents SensorSendFCtlManualOption As System.Windows.Forms.RadioButton
	Public WithEvents SensorSendFCtlAutoOption As System.Windows.Forms.RadioButton
	Public WithEvents SensorSendFCheck As System.Windows.Forms.CheckBox
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents FldVelInput As System.Windows.Forms.TextBox
#End Region 
End Class
